' Client-side SOAP proxy calls for a remote service, each exposed as a blocking method, two
' asynchronous overloads and a private completion callback. The blocking method packs its
' arguments into an object array in signature order, sends it through Invoke, returns slot 0 of
' the reply, and copies each ByRef value back from the following slots. The asynchronous path
' creates one callback delegate per operation on first use, stores it in a field and passes it to
' InvokeAsync. When the call finishes, that callback wraps the framework's completion data in an
' operation-specific event args object and raises the matching Completed event, but only if a
' handler is attached.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action URI and namespaces here must match the service contract. With Literal
        ''' use and the Wrapped parameter style, the request element takes the operation name, and
        ''' each argument is sent as a child element named after its parameter. Renaming sBox, sCode
        ''' or iPer therefore changes the XML on the wire, not just the VB signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/lsd__extra_info_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The array order must follow the parameter list, because the serializer matches
            ' values to parameters by position. sBox is ByRef, so its current value is sent as
            ' input and a replacement is read back from the reply.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Invoke returns the method's return value in slot 0 and then each ByRef parameter in
            ' declaration order. sBox is the only ByRef parameter, so it sits in slot 1. For a
            ' reply of {"ok", "box2"}, the method returns "ok" and the caller's sBox becomes
            ' "box2".
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards with Nothing as userState, so a handler cannot tell
        ''' this call apart from other calls made the same way.
        ''' </summary>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.lsd__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and reused afterwards.
            ' Every call to this operation on this proxy instance completes through the same
            ' callback.
            If (Me.lsd__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_LoadOperationCompleted = AddressOf Me.Onlsd__extra_info_LoadOperationCompleted
            End If
            ' In the asynchronous form sBox is ByVal, so the caller's variable never changes. The
            ' value the service returns for it reaches the handler only inside the Results array
            ' of the event args, at the same slot 1 used by the blocking call.
            Me.InvokeAsync("lsd__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__extra_info_LoadOperationCompleted(ByVal arg As Object)
            ' This tests the compiler-generated backing field of the Completed event. With no
            ' subscriber the method does nothing, so the results, including any Error, are not
            ' passed on to anyone.
            If (Not (Me.lsd__extra_info_LoadCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so the cast
                ' matches the object this callback receives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is passed on together with Error, Cancelled and the
                ' caller's userState. When Error is set or the call was cancelled, Results may not
                ' hold the values a successful reply would.
                RaiseEvent lsd__extra_info_LoadCompleted(Me, New lsd__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_WU_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The string passed to Invoke must be the same name as the method the
            ' SoapDocumentMethodAttribute decorates. The proxy reads the attribute from that
            ' method to build the request.
            Dim results() As Object = Me.Invoke("per__adv_WU_Load", New Object() {sBox, sCode, iPer})
            ' sBox is this operation's only ByRef parameter, so slot 1 of the reply holds its new
            ' value. The return value in slot 0 is cast to String separately.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_WU_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' One cached delegate per operation keeps completions for this call from being routed
            ' to another operation's callback.
            If (Me.per__adv_WU_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_WU_LoadOperationCompleted = AddressOf Me.Onper__adv_WU_LoadOperationCompleted
            End If
            ' The argument array sent here must keep the same order as in the blocking
            ' per__adv_WU_Load, because both go through the same serialized method description.
            Me.InvokeAsync("per__adv_WU_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_WU_LoadOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so asynchronous callers must
            ' subscribe before starting the call to see the result.
            If (Not (Me.per__adv_WU_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_WU_LoadCompleted(Me, New per__adv_WU_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_WU_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Only slot 0 is read because no parameter is ByRef. Any extra slots the framework
            ' might supply are ignored.
            Dim results() As Object = Me.Invoke("per__adv_WU_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_WU_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate field is set once and shared by both asynchronous overloads of this
            ' operation.
            If (Me.per__adv_WU_UpdateOperationCompleted Is Nothing) Then
                Me.per__adv_WU_UpdateOperationCompleted = AddressOf Me.Onper__adv_WU_UpdateOperationCompleted
            End If
            Me.InvokeAsync("per__adv_WU_Update", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_WU_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_WU_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results will hold just the return value, since this operation has no ByRef
                ' parameters.
                RaiseEvent per__adv_WU_UpdateCompleted(Me, New per__adv_WU_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_Evaluations_Add", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Add(ByRef sBox As String, ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Add", New Object() {sBox, sCode})
            ' sBox is the only ByRef parameter, so it comes back in slot 1 even with one fewer
            ' input argument. For input sBox "a", a reply of {"r", "b"} leaves sBox as "b" and
            ' returns "r".
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String)
            Me.per__adv_Evaluations_AddAsync(sBox, sCode, Nothing)
        End Sub
        
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.per__adv_Evaluations_AddOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_AddOperationCompleted = AddressOf Me.Onper__adv_Evaluations_AddOperationCompleted
            End If
            ' Two-element argument array that matches the two-parameter blocking signature.
            Me.InvokeAsync("per__adv_Evaluations_Add", New Object() {sBox, sCode}, Me.per__adv_Evaluations_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_Evaluations_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_AddCompletedEvent) Is Nothing) Then
                ' The cast and event raise follow the same shape as the other callbacks. Only the
                ' operation-specific args type and event differ.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_Evaluations_AddCompleted(Me, New per__adv_Evaluations_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_Evaluations_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The array sends sBox, sCode and iPer in declaration order, the same layout as the
            ' other three-parameter Load calls.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_Evaluations_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__adv_Evaluations_LoadOperationCompleted Is Nothing) Then
                ' Caches this operation's completion delegate on the first asynchronous call.
                Me.per__adv_Evaluations_LoadOperationCompleted = AddressOf Me.Onper__adv_Evaluations_LoadOperationCompleted
            End If
            Me.InvokeAsync("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_Evaluations_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_Evaluations_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_Evaluations_LoadCompleted(Me, New per__adv_Evaluations_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Request_Report_per__adv_Evaluations", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' sCode goes first in the array because it is declared first. Swapping the two would
            ' send each value under the other's element name.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox})
            ' sBox is still slot 1, even though it is the second parameter, because slot numbering
            ' counts only the return value and then the ByRef parameters, not the position among
            ' all parameters.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Request_Report_per__adv_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_EvaluationsOperationCompleted
            End If
            ' The asynchronous overload keeps the sCode, sBox order of the blocking signature, so
            ' the two stay consistent.
            Me.InvokeAsync("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_EvaluationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequest_Report_per__adv_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Request_Report_per__adv_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Request_Report_per__adv_EvaluationsCompleted(Me, New Request_Report_per__adv_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Request_Report_per__adv_Group_Evaluations", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Group_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox})
            ' As in the individual report call, sBox is the single ByRef parameter and is read
            ' from slot 1.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_Group_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted
            End If
            ' Reuses the per-operation delegate cached just above, then starts the call.
            Me.InvokeAsync("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Request_Report_per__adv_Group_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Request_Report_per__adv_Group_EvaluationsCompleted(Me, New Request_Report_per__adv_Group_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Call_Report_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Report_Totals(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String) As String
            ' The Date value is boxed into the object array and serialized as an XML date-time
            ' element. The array order Er, Data, sCode, Per_Loc, Loc must match the signature.
            Dim results() As Object = Me.Invoke("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc})
            ' Er is the only ByRef parameter, so slot 1 holds its returned value. A reply of
            ' {"rows", ""} returns "rows" and sets Er to an empty string.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String)
            Me.disp__Call_Report_TotalsAsync(Er, Data, sCode, Per_Loc, Loc, Nothing)
        End Sub
        
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.disp__Call_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Call_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Call_Report_TotalsOperationCompleted
            End If
            ' The asynchronous form also sends Er as input, but the caller receives its updated
            ' value only through Results in the event args.
            Me.InvokeAsync("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc}, Me.disp__Call_Report_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Call_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Call_Report_TotalsCompleted(Me, New disp__Call_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Call_Hourly_Request", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Hourly_Request(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            Dim results() As Object = Me.Invoke("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Er comes back in slot 1, after the return value in slot 0.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.disp__Call_Hourly_RequestAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.disp__Call_Hourly_RequestOperationCompleted Is Nothing) Then
                Me.disp__Call_Hourly_RequestOperationCompleted = AddressOf Me.Ondisp__Call_Hourly_RequestOperationCompleted
            End If
            ' Five arguments in signature order, with the completion routed through this
            ' operation's own cached delegate.
            Me.InvokeAsync("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.disp__Call_Hourly_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Call_Hourly_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Hourly_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Call_Hourly_RequestCompleted(Me, New disp__Call_Hourly_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Error_Report_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' dateS and dateE occupy array positions 1 and 2 after Er, matching their declaration
            ' order.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er is again the single ByRef parameter, so it is read from slot 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_TotalsOperationCompleted
            End If
            ' Same argument layout as the blocking call, so handlers find the return value at
            ' Results(0) and Er at Results(1).
            Me.InvokeAsync("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Error_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Error_Report_TotalsCompleted(Me, New disp__Error_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Error_Report_Count_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Count_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            Dim results() As Object = Me.Invoke("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' The slot layout is unchanged: slot 0 holds the return value and slot 1 holds Er.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_Count_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_Count_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_Count_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_Count_TotalsOperationCompleted
            End If
            ' Starts the counting variant with its own delegate, so its completion raises only
            ' disp__Error_Report_Count_TotalsCompleted.
            Me.InvokeAsync("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_Count_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Error_Report_Count_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_Count_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Error_Report_Count_TotalsCompleted(Me, New disp__Error_Report_Count_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Average_Accepts", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Average_Accepts(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String) As String
            ' The four arguments go in declaration order: dateS, dateE, sCode, sCenter.
            Dim results() As Object = Me.Invoke("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter})
            ' Only the return value is read, because nothing is passed ByRef.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String)
            Me.disp__Average_AcceptsAsync(dateS, dateE, sCode, sCenter, Nothing)
        End Sub
        
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String, ByVal userState As Object)
            If (Me.disp__Average_AcceptsOperationCompleted Is Nothing) Then
                Me.disp__Average_AcceptsOperationCompleted = AddressOf Me.Ondisp__Average_AcceptsOperationCompleted
            End If
            ' Results in the completion event will carry only the return value for this operation.
            Me.InvokeAsync("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter}, Me.disp__Average_AcceptsOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Average_AcceptsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Average_AcceptsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Average_AcceptsCompleted(Me, New disp__Average_AcceptsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/call_Error_Manager__Pull_Errors", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Pull_Errors(ByRef Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String) As String
            Dim results() As Object = Me.Invoke("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per})
            ' Er is the only ByRef parameter and comes back in slot 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String)
            Me.call_Error_Manager__Pull_ErrorsAsync(Er, sDate, eDate, sCode, Per, Nothing)
        End Sub
        
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String, ByVal userState As Object)
            If (Me.call_Error_Manager__Pull_ErrorsOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Pull_ErrorsOperationCompleted = AddressOf Me.Oncall_Error_Manager__Pull_ErrorsOperationCompleted
            End If
            ' Argument order Er, sDate, eDate, sCode, Per must stay identical to the blocking
            ' signature.
            Me.InvokeAsync("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per}, Me.call_Error_Manager__Pull_ErrorsOperationCompleted, userState)
        End Sub
        
        Private Sub Oncall_Error_Manager__Pull_ErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Pull_ErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent call_Error_Manager__Pull_ErrorsCompleted(Me, New call_Error_Manager__Pull_ErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/call_Error_Manager__Save_Notes", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Save_Notes(ByRef Er As String, ByVal sCode As String, ByRef sBox As String, ByVal iRef As String) As String
            ' iRef is sent last, after the ByRef sBox, following declaration order.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef})
            ' Er is the first ByRef parameter in the signature, so it takes slot 1.
            Er = CType(results(1),String)
            ' sBox is the second ByRef parameter, so it takes slot 2. For a reply of {"done", "e",
            ' "notes"}, the method returns "done", sets Er to "e" and sets sBox to "notes".
            sBox = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. Er and sBox are ByVal here, so their returned values
        ''' appear only in the completion event's Results, at slots 1 and 2.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String)
            Me.call_Error_Manager__Save_NotesAsync(Er, sCode, sBox, iRef, Nothing)
        End Sub
        
    End Class
    
End Namespace
