' Client side of a SOAP web service. Each remote operation gets a blocking call, two asynchronous
' overloads and a private completion callback that turns the base class's completion data into a
' typed event. A blocking call packs its arguments into an object array in declared order and
' sends it through the inherited Invoke. It then casts the first element of the reply array to the
' return type, and operations with a ByRef error string also read that string back from the second
' element. An asynchronous call builds its callback on first use and stores it in a per-operation
' field reused by later calls. When the reply arrives, the callback raises the matching Completed
' event only if a handler is attached, so handlers must be subscribed before the call finishes.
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

        ''' <summary>
        ''' Completion callback for the asynchronous times_Keys_Load operation. Visual Basic keeps
        ''' the handlers of an event in a hidden field named after the event plus "Event", and that
        ''' field is Nothing while nobody is subscribed. In that case the reply, including any error
        ''' it carries, is dropped without notice.
        ''' </summary>
        Private Sub Ontimes_Keys_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_LoadCompletedEvent) Is Nothing) Then
                ' The base class passes its completion data as a plain Object. Casting it exposes
                ' Results, Error, Cancelled and UserState, which are handed on unchanged to the
                ' typed event arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_LoadCompleted(Me, New times_Keys_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Document/literal, wrapped: the request body is a single element named after the
        ''' operation, holding one child element per parameter in declared order. The first argument
        ''' is the SOAP action sent with the request, and the two namespaces qualify the request and
        ''' response elements, so all three must match what the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Keys_Add", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Keys_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the Visual Basic method name. The values are matched to parameters by
            ' position. The call blocks until the reply arrives and throws a SoapException on a
            ' server fault, rather than returning False.
            Dim results() As Object = Me.Invoke("times_Keys_Add", New Object() {sCode, sCodeID, sData})
            ' results(0) holds the web method's return value. If the reply carried no value, CType
            ' turns the resulting Nothing into False, which looks the same as an explicit False
            ' from the server.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Shorter overload that supplies no caller token. Completion still raises
        ''' times_Keys_AddCompleted, but handlers see UserState as Nothing and cannot use it to tell
        ''' overlapping Add calls apart.
        ''' </summary>
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Keys_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub

        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is created once per proxy instance and then reused, so every pending
            ' Add request on this instance completes through the same callback method.
            If (Me.times_Keys_AddOperationCompleted Is Nothing) Then
                Me.times_Keys_AddOperationCompleted = AddressOf Me.Ontimes_Keys_AddOperationCompleted
            End If
            ' InvokeAsync returns at once and the reply is delivered later to the stored callback.
            ' userState travels with the request and comes back in the completion data, which lets
            ' a handler match a reply to the call that started it.
            Me.InvokeAsync("times_Keys_Add", New Object() {sCode, sCodeID, sData}, Me.times_Keys_AddOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when an asynchronous Add finishes. A failure arrives in invokeArgs.Error instead of
        ''' being thrown, so handlers must check it before they read the result.
        ''' </summary>
        Private Sub Ontimes_Keys_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded in that order. The typed
                ' argument class receives the raw object array and does no conversion here.
                RaiseEvent times_Keys_AddCompleted(Me, New times_Keys_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same binding style as the other operations. Here the reply element carries a string, not
        ''' a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Keys_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Keys_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String) As String
            ' Four values go out in the order sCode, sCodeID, sData, sName. Reordering this array
            ' without reordering the parameters would silently send the data under the wrong
            ' element names.
            Dim results() As Object = Me.Invoke("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName})
            ' CStr passes a missing result through as Nothing rather than an empty string, so
            ' callers should test for both.
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Delegates to the five-argument overload with a Nothing token.
        ''' </summary>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String)
            Me.times_Keys_UpdateAsync(sCode, sCodeID, sData, sName, Nothing)
        End Sub

        ''' <summary>
        ''' The same shape as the other asynchronous starters: reuse or create the callback, then
        ''' start the request without waiting.
        ''' </summary>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String, ByVal userState As Object)
            ' The check keeps a single delegate instance. Assigning a new one on every call would
            ' work too, but the field is shared by all pending Update calls on this proxy.
            If (Me.times_Keys_UpdateOperationCompleted Is Nothing) Then
                Me.times_Keys_UpdateOperationCompleted = AddressOf Me.Ontimes_Keys_UpdateOperationCompleted
            End If
            ' The argument array mirrors the blocking Update exactly, so both paths send identical
            ' requests.
            Me.InvokeAsync("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName}, Me.times_Keys_UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Typed event for Update. As with the others, an unsubscribed event means the returned
        ''' string is never seen.
        ''' </summary>
        Private Sub Ontimes_Keys_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_UpdateCompleted(Me, New times_Keys_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Delete identifies the record with sKey in third position. The Add call above sends sData
        ''' in that position instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Keys_Delete", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Keys_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The blocking call waits for the server's answer, and a transport or SOAP failure
            ' surfaces as an exception, not as False.
            Dim results() As Object = Me.Invoke("times_Keys_Delete", New Object() {sCode, sCodeID, sKey})
            ' False can mean either that the server declined or that it returned no value, because
            ' CType maps Nothing to False.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Token-less overload, delegating with Nothing.
        ''' </summary>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.times_Keys_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub

        ''' <summary>
        ''' Starts Delete without blocking. The result reaches callers only through
        ''' times_Keys_DeleteCompleted.
        ''' </summary>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The callback field is created lazily, the first time any Delete is started
            ' asynchronously on this instance.
            If (Me.times_Keys_DeleteOperationCompleted Is Nothing) Then
                Me.times_Keys_DeleteOperationCompleted = AddressOf Me.Ontimes_Keys_DeleteOperationCompleted
            End If
            ' sKey keeps the same position as in the blocking Delete, so the server sees one
            ' parameter layout for both paths.
            Me.InvokeAsync("times_Keys_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_DeleteOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Delete outcome. Cancelled and Error come straight from the base class, and
        ''' this method adds no checks of its own.
        ''' </summary>
        Private Sub Ontimes_Keys_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_DeleteCompleted(Me, New times_Keys_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only the two identifying strings and returns a single string from the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Prog_Machines_Headers", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Prog_Machines_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' With just two parameters, the wrapped request element holds exactly two children,
            ' sCode and sCodeID.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Headers", New Object() {sCode, sCodeID})
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Overload without a token, delegating with Nothing.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Prog_Machines_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub

        ''' <summary>
        ''' The same lazy-callback-then-InvokeAsync sequence is used for every operation in this
        ''' class.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Prog_Machines_HeadersOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_HeadersOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_HeadersOperationCompleted
            End If
            ' The request runs in the background, and this method returns before any reply exists.
            Me.InvokeAsync("times_Prog_Machines_Headers", New Object() {sCode, sCodeID}, Me.times_Prog_Machines_HeadersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises times_Prog_Machines_HeadersCompleted with the raw completion data, or does
        ''' nothing when no handler is attached.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Prog_Machines_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Prog_Machines_HeadersCompleted(Me, New times_Prog_Machines_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sMach is the third parameter and selects what is loaded alongside the two identifying
        ''' strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Prog_Machines_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Prog_Machines_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' The three values are matched to the wrapped request's child elements by position.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach})
            ' A missing return value comes back as Nothing through CStr.
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            Me.times_Prog_Machines_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous form of times_Prog_Machines_Load using the shared per-operation callback
        ''' field.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            If (Me.times_Prog_Machines_LoadOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_LoadOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_LoadOperationCompleted
            End If
            ' The argument order matches the blocking call, so either path can be swapped for the
            ' other without changing the request.
            Me.InvokeAsync("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Prog_Machines_LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion for times_Prog_Machines_Load. Errors appear in the event arguments rather
        ''' than being thrown.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Prog_Machines_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Prog_Machines_LoadCompleted(Me, New times_Prog_Machines_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same two-string request shape as times_Prog_Machines_Headers, sent under its own action
        ''' and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Tran_Programming_Headers", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' The name string selects this method's metadata, so it must match the function name
            ' exactly.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Headers", New Object() {sCode, sCodeID})
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Token-less overload.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Tran_Programming_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub

        ''' <summary>
        ''' Reuses the stored callback after the first asynchronous call on this proxy.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_HeadersOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_HeadersOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_HeadersOperationCompleted
            End If
            ' Returns at once, and the reply is routed to
            ' Ontimes_Tran_Programming_HeadersOperationCompleted.
            Me.InvokeAsync("times_Tran_Programming_Headers", New Object() {sCode, sCodeID}, Me.times_Tran_Programming_HeadersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the typed completion event only when a handler is subscribed.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_HeadersCompleted(Me, New times_Tran_Programming_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same three parameters as times_Prog_Machines_Load, including sMach, but calls
        ''' a different remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Tran_Programming_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' The positional array keeps sMach third, as in the wrapped request.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach})
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            Me.times_Tran_Programming_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous start for times_Tran_Programming_Load.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_LoadOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_LoadOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_LoadOperationCompleted
            End If
            ' The same argument array as the blocking call is passed, along with the stored
            ' callback and the caller token.
            Me.InvokeAsync("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Tran_Programming_LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Load completion data unchanged into
        ''' times_Tran_Programming_LoadCompletedEventArgs.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_LoadCompleted(Me, New times_Tran_Programming_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Here sTitle comes before sData. In times_Keys_Update the data string comes first and the
        ''' name last, so the two calls are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Tran_Programming_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String) As String
            ' Swapping sTitle and sData in this array would send each value under the other's
            ' element name, and the server would accept it without complaint.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData})
            ' Returns the server's string, or Nothing when the reply carries no value.
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Token-less overload, delegating with Nothing.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String)
            Me.times_Tran_Programming_UpdateAsync(sCode, sCodeID, sTitle, sData, Nothing)
        End Sub

        ''' <summary>
        ''' The asynchronous form keeps the sTitle-then-sData order of the blocking call.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_UpdateOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_UpdateOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_UpdateOperationCompleted
            End If
            ' Starts the request. Completion later goes through
            ' Ontimes_Tran_Programming_UpdateOperationCompleted.
            Me.InvokeAsync("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData}, Me.times_Tran_Programming_UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Delivers the Update result to subscribers of times_Tran_Programming_UpdateCompleted, if
        ''' any are attached.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_UpdateCompleted(Me, New times_Tran_Programming_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a Boolean, like times_Keys_Add, with the same three string parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Tran_Programming_Add", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Blocks until the server answers and throws on failure.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData})
            ' A reply with no value becomes False after the cast.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Tran_Programming_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub

        ''' <summary>
        ''' Lazily creates and stores the callback for this operation.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_AddOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_AddOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_AddOperationCompleted
            End If
            ' Sends the same three values as the blocking call.
            Me.InvokeAsync("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData}, Me.times_Tran_Programming_AddOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises times_Tran_Programming_AddCompleted with the raw results, error, cancel flag and
        ''' token.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_AddCompleted(Me, New times_Tran_Programming_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Deletes by sKey, mirroring times_Keys_Delete but under a different action and element
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times_Tran_Programming_Delete", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The same positional packing as the other three-argument calls.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey})
            ' Here too False covers both a refusal and a missing value.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Token-less overload.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.times_Tran_Programming_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous Delete, using the shared per-operation callback.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_DeleteOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_DeleteOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_DeleteOperationCompleted
            End If
            ' Returns before the server has acted, so callers must wait for the completion event
            ' before they assume the record is gone.
            Me.InvokeAsync("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Tran_Programming_DeleteOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Delete outcome only when a handler is subscribed.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_DeleteCompleted(Me, New times_Tran_Programming_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sErr is ByRef: the caller's value is sent to the server, and whatever the server sends
        ''' back for it replaces the caller's variable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times__PricingProfiles__Load_Titles", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Load_Titles(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String) As String
            ' sErr goes out third. In the reply array, the return value comes first, followed by
            ' the out and ByRef values in parameter order.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr})
            ' results(1) is the returned sErr. It is assigned even when the call succeeds, so the
            ' caller's original text is not kept.
            sErr = CType(results(1), String)
            ' results(0) is the actual return value, read after sErr has been updated.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' In the asynchronous forms sErr is ByVal, so the caller's variable never changes. The
        ''' server's value for it exists only in the Results array carried by the completion data,
        ''' at index 1.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String)
            Me.times__PricingProfiles__Load_TitlesAsync(sCode, sCodeID, sErr, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous start for the title load, passing sErr only as an input.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal userState As Object)
            If (Me.times__PricingProfiles__Load_TitlesOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_TitlesOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_TitlesOperationCompleted
            End If
            ' The array layout matches the blocking call so that the server sees the same request.
            Me.InvokeAsync("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr}, Me.times__PricingProfiles__Load_TitlesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises times__PricingProfiles__Load_TitlesCompleted. Any returned sErr is inside
        ''' invokeArgs.Results rather than in a separate field.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_TitlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_TitlesCompleted(Me, New times__PricingProfiles__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Adds an Integer iID after the ByRef sErr. Parameter order, not type, decides where each
        ''' value lands in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times__PricingProfiles__Load_Data", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Load_Data(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer) As String
            ' The order here is sCode, sCodeID, sErr, iID. Moving iID ahead of sErr would break
            ' both the request layout and the results(1) lookup below.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID})
            ' results(1) is the server's sErr, because it is the first ByRef parameter after the
            ' return value.
            sErr = CType(results(1), String)
            ' The loaded data string is at results(0).
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token and keeps iID last among the real arguments.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer)
            Me.times__PricingProfiles__Load_DataAsync(sCode, sCodeID, sErr, iID, Nothing)
        End Sub

        ''' <summary>
        ''' The asynchronous form of Load_Data, taking sErr only as an input.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal userState As Object)
            If (Me.times__PricingProfiles__Load_DataOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_DataOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_DataOperationCompleted
            End If
            ' Starts the request in the background using the stored callback.
            Me.InvokeAsync("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID}, Me.times__PricingProfiles__Load_DataOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Load_Data completion, with both the data string and sErr inside Results.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_DataCompleted(Me, New times__PricingProfiles__Load_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Ten inputs plus an Integer return value. Only sErr is passed back to the caller, and the
        ''' remaining strings go out as the profile's fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/times__PricingProfiles__Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Update(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String) As Integer
            ' The array must list all ten values in exactly the declared order, since each
            ' position becomes one child element of the wrapped request.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine})
            ' Reads the server's sErr from results(1), overwriting the caller's variable.
            sErr = CType(results(1), String)
            ' If the reply carries no number, CType yields 0, which cannot be told apart from a
            ' real return value of 0.
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token after all ten arguments.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String)
            Me.times__PricingProfiles__UpdateAsync(sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine, Nothing)
        End Sub

        ''' <summary>
        ''' The asynchronous Update passes sErr by value, so any error text returned by the server
        ''' is readable only from the completion data.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String, ByVal userState As Object)
            If (Me.times__PricingProfiles__UpdateOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__UpdateOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__UpdateOperationCompleted
            End If
            ' The same ten-value array as the blocking call, followed by the stored callback and
            ' the caller token.
            Me.InvokeAsync("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine}, Me.times__PricingProfiles__UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises times__PricingProfiles__UpdateCompleted. The Integer result and sErr arrive in
        ''' Results at indexes 0 and 1.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__UpdateCompleted(Me, New times__PricingProfiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same two-string request and string reply as the other Headers operations, but under its
        ''' own action and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/ot__Headers", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ot__Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' The name string must equal the method name, so that Invoke finds this method's
            ' attribute.
            Dim results() As Object = Me.Invoke("ot__Headers", New Object() {sCode, sCodeID})
            Return CStr(results(0))
        End Function

        ''' <summary>
        ''' Delegates with a Nothing token.
        ''' </summary>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.ot__HeadersAsync(sCode, sCodeID, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous start for ot__Headers using the per-operation callback field.
        ''' </summary>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.ot__HeadersOperationCompleted Is Nothing) Then
                Me.ot__HeadersOperationCompleted = AddressOf Me.Onot__HeadersOperationCompleted
            End If
            ' Returns at once, and the reply is routed to Onot__HeadersOperationCompleted.
            Me.InvokeAsync("ot__Headers", New Object() {sCode, sCodeID}, Me.ot__HeadersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ot__HeadersCompleted only when a handler is attached, otherwise the reply is
        ''' dropped.
        ''' </summary>
        Private Sub Onot__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.ot__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ot__HeadersCompleted(Me, New ot__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
