' Client proxy for a SOAP web service, built on SoapHttpClientProtocol, plus the event-argument
' classes that carry results of asynchronous calls. Each operation follows one pattern. A blocking
' function passes the operation name and an argument array to Invoke and casts the returned
' elements. A pair of Async subs queues the same request through InvokeAsync with a callback
' delegate that is created once and cached. That callback turns the library's
' InvokeCompletedEventArgs into an operation-specific Completed event. Handlers must be attached
' before an Async call is made, because the callback raises the event only when handlers exist and
' otherwise drops the result.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback handed to InvokeAsync for the headers operation; InvokeAsync reports
        ''' completion through the synchronization context captured at call time, so in a UI
        ''' application the event handlers run on the thread that started the call.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_HeadersOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field that Visual Basic creates for the
            ' times_Prog_Machines_HeadersCompleted event; when no handler is attached it is
            ' Nothing and the response, including any error, is silently discarded.
            If (Not (Me.times_Prog_Machines_HeadersCompletedEvent) Is Nothing) Then
                ' The library always passes an InvokeCompletedEventArgs here, so the cast holds;
                ' the Object parameter exists only to match the callback delegate signature.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged; the
                ' event-argument class decides whether reading a result throws, so no error is
                ' raised at this point.
                RaiseEvent times_Prog_Machines_HeadersCompleted(Me, New times_Prog_Machines_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Prog_Machines_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Blocks until the response arrives; the string must match the operation named in the
            ' attribute above, and the array must list values in the declared parameter order,
            ' since the library serializes them positionally into the wrapped request element.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach})
            ' Element 0 of the results array is the operation's return value; later elements, if
            ' any, would hold ByRef outputs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' Convenience overload that passes Nothing as userState, so the caller cannot later
            ' cancel this specific call by state object.
            Me.times_Prog_Machines_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and cached in an
            ' instance field, so repeated calls reuse one delegate instead of allocating a new one
            ' each time.
            If (Me.times_Prog_Machines_LoadOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_LoadOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_LoadOperationCompleted
            End If
            ' Returns immediately; the result arrives later through
            ' Ontimes_Prog_Machines_LoadOperationCompleted, and userState is handed back unchanged
            ' so the caller can tell overlapping calls apart.
            Me.InvokeAsync("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Prog_Machines_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Prog_Machines_LoadOperationCompleted(ByVal arg As Object)
            ' Same guard as the other callbacks: without a subscribed handler the asynchronous
            ' result is never observed.
            If (Not (Me.times_Prog_Machines_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The times_Prog_Machines_LoadCompletedEventArgs instance receives the raw results
                ' array; its accessors, not this callback, surface errors and cancellation.
                RaiseEvent times_Prog_Machines_LoadCompleted(Me, New times_Prog_Machines_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Takes only two arguments, unlike the Load operations that follow, so the array here
            ' has two elements; adding or removing one would change the SOAP body the server
            ' receives.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Headers", New Object() {sCode, sCodeID})
            ' The string result is returned to the caller exactly as the service sent it; no
            ' parsing happens in the proxy.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards to the four-argument overload with a Nothing user state.
            Me.times_Tran_Programming_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazy initialization of the cached callback; the field is checked without locking, so
            ' two threads racing here can only both assign an equivalent delegate.
            If (Me.times_Tran_Programming_HeadersOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_HeadersOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_HeadersOperationCompleted
            End If
            ' The argument array mirrors the synchronous call exactly; both paths must stay in
            ' step if the operation's parameters change.
            Me.InvokeAsync("times_Tran_Programming_Headers", New Object() {sCode, sCodeID}, Me.times_Tran_Programming_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_HeadersOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is dropped, including any exception from
            ' the server.
            If (Not (Me.times_Tran_Programming_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_HeadersCompleted(Me, New times_Tran_Programming_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Same three-value argument order as times_Prog_Machines_Load, but sent to a different
            ' operation name, so the two cannot be swapped by reordering.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' Short overload; the user state defaults to Nothing.
            Me.times_Tran_Programming_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' Creates the callback once per proxy instance and reuses it afterwards.
            If (Me.times_Tran_Programming_LoadOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_LoadOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_LoadOperationCompleted
            End If
            ' Asynchronous counterpart of times_Tran_Programming_Load with an identical argument
            ' array.
            Me.InvokeAsync("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Tran_Programming_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_LoadOperationCompleted(ByVal arg As Object)
            ' Raising happens only when a handler is subscribed.
            If (Not (Me.times_Tran_Programming_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_LoadCompleted(Me, New times_Tran_Programming_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String) As String
            ' Four values are sent in the order code, code ID, title, data; the server matches
            ' them by position within the wrapped element, so reordering the array silently
            ' mismatches fields.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData})
            ' The service's string reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String)
            ' Passes Nothing as the user state to the full overload.
            Me.times_Tran_Programming_UpdateAsync(sCode, sCodeID, sTitle, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String, ByVal userState As Object)
            ' Lazy creation of the cached completion delegate for the update operation.
            If (Me.times_Tran_Programming_UpdateOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_UpdateOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_UpdateOperationCompleted
            End If
            ' The argument array matches the synchronous update so both paths send the same
            ' request body.
            Me.InvokeAsync("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData}, Me.times_Tran_Programming_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_UpdateOperationCompleted(ByVal arg As Object)
            ' No subscribers means the result is thrown away.
            If (Not (Me.times_Tran_Programming_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_UpdateCompleted(Me, New times_Tran_Programming_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Sends code, code ID and data in that order.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData})
            ' Element 0 is unboxed to Boolean, so the caller gets the service's success flag
            ' directly; a response whose first element is not a Boolean would make this cast fail.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Short overload with a Nothing user state.
            Me.times_Tran_Programming_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' Caches the callback delegate on first use.
            If (Me.times_Tran_Programming_AddOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_AddOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_AddOperationCompleted
            End If
            ' Asynchronous add; the Boolean result later reaches handlers through
            ' times_Tran_Programming_AddCompletedEventArgs.
            Me.InvokeAsync("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData}, Me.times_Tran_Programming_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_AddOperationCompleted(ByVal arg As Object)
            ' Completion is discarded when nothing is subscribed.
            If (Not (Me.times_Tran_Programming_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_AddCompleted(Me, New times_Tran_Programming_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' sKey is the third positional argument; the Boolean reply comes back in element 0.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey})
            ' Unboxes the service's Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Short overload with a Nothing user state.
            Me.times_Tran_Programming_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Creates and caches the delegate once per proxy instance.
            If (Me.times_Tran_Programming_DeleteOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_DeleteOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_DeleteOperationCompleted
            End If
            ' Argument array identical to the synchronous delete.
            Me.InvokeAsync("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Tran_Programming_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_DeleteOperationCompleted(ByVal arg As Object)
            ' Raises only for attached handlers.
            If (Not (Me.times_Tran_Programming_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_DeleteCompleted(Me, New times_Tran_Programming_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Load_Titles", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Titles(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String) As String
            ' sErr is included in the request as well as read back afterwards, because a ByRef
            ' parameter is serialized as an in/out element.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr})
            ' The service's output for sErr arrives as element 1, after the return value, and
            ' overwrites the caller's variable; an earlier value passed in is therefore lost once
            ' this line runs.
            sErr = CType(results(1),String)
            ' The return value itself is element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String)
            ' In the Async overloads sErr is passed ByVal, so the service's updated value is never
            ' written back to the caller's variable; it exists only inside the results array
            ' carried by the completed-event arguments.
            Me.times__PricingProfiles__Load_TitlesAsync(sCode, sCodeID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal userState As Object)
            ' Lazily creates the cached callback delegate.
            If (Me.times__PricingProfiles__Load_TitlesOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_TitlesOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_TitlesOperationCompleted
            End If
            ' sErr is still sent as the third element so the request has the same shape as the
            ' synchronous call.
            Me.InvokeAsync("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr}, Me.times__PricingProfiles__Load_TitlesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__Load_TitlesOperationCompleted(ByVal arg As Object)
            ' Raises the event only when handlers are attached.
            If (Not (Me.times__PricingProfiles__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_TitlesCompleted(Me, New times__PricingProfiles__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Load_Data", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Data(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer) As String
            ' The integer iID follows sErr in the array; element order must track the declared
            ' parameter order, not grouping by type.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID})
            ' Copies the returned error text back into the caller's ByRef sErr.
            sErr = CType(results(1),String)
            ' Element 0 holds the loaded data string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer)
            ' Short overload that supplies Nothing as the user state.
            Me.times__PricingProfiles__Load_DataAsync(sCode, sCodeID, sErr, iID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it in an instance field.
            If (Me.times__PricingProfiles__Load_DataOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_DataOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_DataOperationCompleted
            End If
            ' Four-element argument array matching the synchronous load.
            Me.InvokeAsync("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID}, Me.times__PricingProfiles__Load_DataOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__Load_DataOperationCompleted(ByVal arg As Object)
            ' No handler means the response is discarded.
            If (Not (Me.times__PricingProfiles__Load_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_DataCompleted(Me, New times__PricingProfiles__Load_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Update(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String) As Integer
            ' Ten positional arguments; sErr sits in position three and iID in position four, so
            ' changing the signature requires changing this array in the same order.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine})
            ' The service's sErr output is element 1 and replaces the caller's value.
            sErr = CType(results(1),String)
            ' Element 0 is unboxed to Integer; a result that is not an Integer makes this cast
            ' throw instead of returning a value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String)
            ' Passes all ten values through with a Nothing user state.
            Me.times__PricingProfiles__UpdateAsync(sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String, ByVal userState As Object)
            ' Lazily creates the update callback delegate.
            If (Me.times__PricingProfiles__UpdateOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__UpdateOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__UpdateOperationCompleted
            End If
            ' The array must match the synchronous version element for element.
            Me.InvokeAsync("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine}, Me.times__PricingProfiles__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__UpdateOperationCompleted(ByVal arg As Object)
            ' Raises the completed event only when a handler is subscribed.
            If (Not (Me.times__PricingProfiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__UpdateCompleted(Me, New times__PricingProfiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Delegates to the base class, which aborts the pending asynchronous request started
            ' with the same userState; that request's completed event then reports Cancelled, and
            ' calls started with a Nothing user state cannot be singled out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns False early when no URL is given, so the Uri constructor below is not
            ' reached with Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then 
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string;
            ' this function does not catch it.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then 
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the completed call: element 0 is the return value and element 1
        ''' the extra output string, in the same order the synchronous methods read them.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, so instances come only from code in the same assembly; the base
        ''' class stores the exception, the cancelled flag and the user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any array access when the call failed or was cancelled, so a
                ' Nothing results array after an error is never indexed.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to String is the operation's main return value.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                ' Repeats the error and cancellation check, so Er cannot be read from a failed
                ' call either.
                Me.RaiseExceptionIfNecessary
                ' Element 1 holds the second output string, the one a synchronous caller would
                ' receive through a ByRef parameter.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Call_TotalsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results array passed in by the completion callback; it is never modified
        ''' afterwards.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference; both accessors read from it on demand.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the asynchronous call ended in error or cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the second output value from element 1.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Get_ProvidersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This class exposes only Result, so only element 0 of the array is ever read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the results for the Result accessor.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a stored error or reports cancellation before returning anything.
                Me.RaiseExceptionIfNecessary
                ' Returns the single string result from element 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the main result in element 0 and the Er output in element 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Accessors throw rather than return partial data when the call failed.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 1 carries the second output string.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Call_Type_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-element layout as the other two-output argument classes: return value first,
        ''' then the Er string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard that rethrows a stored error or signals cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 1 is the Er output.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two-element results array for this operation's completion.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error and cancellation checks run before each read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the second string from element 1.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LON_per__New_PersonnelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is read here, because this class exposes Result alone.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled, so handlers should check Error and
                ' Cancelled first if they want to avoid an exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the operation's single string result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
