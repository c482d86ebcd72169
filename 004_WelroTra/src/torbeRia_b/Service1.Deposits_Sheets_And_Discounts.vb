' Client calls to a remote SOAP service covering deposit expenses, memos, sheets and discount
' promotions. Most operations come in two forms: a blocking function and an event-based
' asynchronous call. A blocking function puts its arguments, in order, into an object array and
' passes it to the base class Invoke, which sends a document/literal wrapped request. Element 0 of
' the returned array is then converted to the declared return type. An asynchronous call caches
' its completion callback in an operation-specific field on first use and hands the arguments,
' that callback and the caller's userState to InvokeAsync. When the call finishes, the callback
' wraps the outcome in typed event args and raises the matching Completed event if a handler is
' attached. Every operation sends sCode as its first argument.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous insert and then
            ' kept in this field, so later calls reuse the same instance instead of allocating a
            ' new one each time.
            If (Me.Deposits_Expenses__InsertOperationCompleted Is Nothing) Then
                ' AddressOf produces the callback delegate that InvokeAsync expects. It points at
                ' the private handler below, which turns the raw completion object into this
                ' operation's typed event.
                Me.Deposits_Expenses__InsertOperationCompleted = AddressOf Me.OnDeposits_Expenses__InsertOperationCompleted
            End If
            ' The operation name must match the name of the SOAP-attributed method that the base
            ' class looks up for request metadata. Arguments are bound to that method's parameters
            ' by position, so the array must stay in the order code, then data. userState comes
            ' back unchanged in the completion event, so callers can tell overlapping inserts
            ' apart.
            Me.InvokeAsync("Deposits_Expenses__Insert", New Object() {sCode, sData}, Me.Deposits_Expenses__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous insert finishes. arg is the completion object that the base
        ''' class passes to the callback registered with InvokeAsync.
        ''' </summary>
        Private Sub OnDeposits_Expenses__InsertOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached. In
            ' that case the outcome, including any error, is dropped and never reported.
            If (Not (Me.Deposits_Expenses__InsertCompletedEvent) Is Nothing) Then
                ' The cast depends on InvokeAsync always handing its callback an
                ' InvokeCompletedEventArgs; any other object here would raise an
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. Handlers must
                ' check Error and Cancelled before reading a result, because the result only has
                ' meaning when the call succeeded.
                RaiseEvent Deposits_Expenses__InsertCompleted(Me, New Deposits_Expenses__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Load(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke blocks until the reply arrives or the request fails. The two strings and the
            ' two Date values are serialized in declared order, with the dates written as XML
            ' dateTime values. Transport errors and SOAP faults are thrown from here rather than
            ' returned.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd})
            ' Element 0 carries the operation's return value. Converting Nothing to String yields
            ' Nothing, so callers must allow for a null reply as well as an empty one.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with userState set to Nothing, so a completion event from this overload
            ' carries no caller token. Two loads started this way cannot be told apart in the
            ' handler.
            Me.Deposits_Expenses__LoadAsync(sCode, sTech, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The callback is created lazily and kept for the life of this client object, so all
            ' asynchronous loads share one delegate.
            If (Me.Deposits_Expenses__LoadOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__LoadOperationCompleted = AddressOf Me.OnDeposits_Expenses__LoadOperationCompleted
            End If
            ' The start and end dates follow code and technician in the array, matching the
            ' blocking function's parameter order. The base class binds these values to that
            ' function's parameters by position.
            Me.InvokeAsync("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd}, Me.Deposits_Expenses__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__LoadOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the loaded string is discarded once the call completes.
            If (Not (Me.Deposits_Expenses__LoadCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class passing an InvokeCompletedEventArgs to every
                ' callback it was given.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args take the raw Results array; the loaded string sits in its element
                ' 0, as in the blocking form.
                RaiseEvent Deposits_Expenses__LoadCompleted(Me, New Deposits_Expenses__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The request sends code and data; the service replies with a Boolean outcome in
            ' element 0.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update", New Object() {sCode, sData})
            ' CType unboxes the Boolean. If element 0 were Nothing, Visual Basic would convert it
            ' to False, which looks the same as an update the service reported as failed.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Convenience overload that supplies Nothing as userState.
            Me.Deposits_Expenses__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The field stays set once assigned, so this branch runs only on the first
            ' asynchronous update.
            If (Me.Deposits_Expenses__UpdateOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__UpdateOperationCompleted = AddressOf Me.OnDeposits_Expenses__UpdateOperationCompleted
            End If
            ' The operation name doubles as the key for finding the attributed method. Renaming
            ' the blocking Update function without changing this string would break the
            ' asynchronous path.
            Me.InvokeAsync("Deposits_Expenses__Update", New Object() {sCode, sData}, Me.Deposits_Expenses__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__UpdateOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the Boolean outcome is never read.
            If (Not (Me.Deposits_Expenses__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean from the event args only after confirming that Error
                ' is Nothing and Cancelled is False.
                RaiseEvent Deposits_Expenses__UpdateCompleted(Me, New Deposits_Expenses__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Remove", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Remove(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is a 64-bit Long written as an XML long, so identifiers beyond the 32-bit range,
            ' such as 3000000000, are sent intact.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Remove", New Object() {sCode, lID})
            ' A Nothing in element 0 would convert to False, the same value as a refused removal.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long)
            ' The identifier passes straight through; only the userState is defaulted to Nothing.
            Me.Deposits_Expenses__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Shares the lazy-caching pattern: the delegate is created once per client object on
            ' first use.
            If (Me.Deposits_Expenses__RemoveOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__RemoveOperationCompleted = AddressOf Me.OnDeposits_Expenses__RemoveOperationCompleted
            End If
            ' The array order is code, then identifier. Reversing it would place a Long where a
            ' String is expected, and serialization would fail before anything is sent.
            Me.InvokeAsync("Deposits_Expenses__Remove", New Object() {sCode, lID}, Me.Deposits_Expenses__RemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__RemoveOperationCompleted(ByVal arg As Object)
            ' Without a handler, the caller never learns whether the removal succeeded.
            If (Not (Me.Deposits_Expenses__RemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is passed through; when it is set, the Boolean result should not be read.
                RaiseEvent Deposits_Expenses__RemoveCompleted(Me, New Deposits_Expenses__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Update_Comments", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update_Comments(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long) As Boolean
            ' Unlike Remove, the identifier comes last here, after the comment text. The array
            ' must follow this method's own parameter order, not that of its neighbours.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID})
            ' Element 0 holds the Boolean outcome of the comment update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long)
            ' Keeps the code, comments, identifier order when forwarding with a Nothing userState.
            Me.Deposits_Expenses__Update_CommentsAsync(sCode, sComments, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long, ByVal userState As Object)
            ' Created on the first asynchronous comment update and reused by every later one.
            If (Me.Deposits_Expenses__Update_CommentsOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__Update_CommentsOperationCompleted = AddressOf Me.OnDeposits_Expenses__Update_CommentsOperationCompleted
            End If
            ' The three values are bound by position to the blocking function's parameters, so the
            ' order must stay code, comments, identifier.
            Me.InvokeAsync("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID}, Me.Deposits_Expenses__Update_CommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__Update_CommentsOperationCompleted(ByVal arg As Object)
            ' The handler check prevents building event args that no one would receive.
            If (Not (Me.Deposits_Expenses__Update_CommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is set when the pending call was cancelled through the base class, and
                ' the result should then be ignored.
                RaiseEvent Deposits_Expenses__Update_CommentsCompleted(Me, New Deposits_Expenses__Update_CommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/memos__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' The memo is fetched by code and a 64-bit identifier; the reply comes back as a
            ' single string.
            Dim results() As Object = Me.Invoke("memos__Load", New Object() {sCode, lID})
            ' A Nothing reply converts to Nothing rather than to an empty string, so callers
            ' should test for both.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as userState, leaving the completion event without a caller
            ' token.
            Me.memos__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Lazy assignment: the callback exists only after the first asynchronous memo load.
            If (Me.memos__LoadOperationCompleted Is Nothing) Then
                Me.memos__LoadOperationCompleted = AddressOf Me.Onmemos__LoadOperationCompleted
            End If
            ' The operation name "memos__Load" keeps its lower-case prefix and must match the
            ' blocking method's name exactly.
            Me.InvokeAsync("memos__Load", New Object() {sCode, lID}, Me.memos__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__LoadOperationCompleted(ByVal arg As Object)
            ' No subscriber means the memo text is dropped.
            If (Not (Me.memos__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The loaded memo sits in element 0 of the Results array handed to the typed args.
                RaiseEvent memos__LoadCompleted(Me, New memos__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/memos__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As Boolean
            ' Data precedes the identifier in this call, the same arrangement as the comment
            ' update.
            Dim results() As Object = Me.Invoke("memos__Update", New Object() {sCode, sData, lID})
            ' A Nothing in element 0 would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Forwarding keeps the data, identifier order unchanged.
            Me.memos__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate field is filled once and then reused.
            If (Me.memos__UpdateOperationCompleted Is Nothing) Then
                Me.memos__UpdateOperationCompleted = AddressOf Me.Onmemos__UpdateOperationCompleted
            End If
            ' Positional binding means the array must mirror the code, data, identifier signature.
            Me.InvokeAsync("memos__Update", New Object() {sCode, sData, lID}, Me.memos__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__UpdateOperationCompleted(ByVal arg As Object)
            ' The outcome is discarded if no handler is attached.
            If (Not (Me.memos__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error before trusting the Boolean.
                RaiseEvent memos__UpdateCompleted(Me, New memos__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Sheets__Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' A sheet is deleted by its 64-bit identifier. A transport error or SOAP fault is
            ' thrown here rather than returned as False.
            Dim results() As Object = Me.Invoke("Sheets__Delete", New Object() {sCode, lID})
            ' False can mean either a refusal reported by the service or a Nothing converted by
            ' CType; the two cannot be told apart.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Supplies a Nothing userState.
            Me.Sheets__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Only the first asynchronous delete creates the delegate.
            If (Me.Sheets__DeleteOperationCompleted Is Nothing) Then
                Me.Sheets__DeleteOperationCompleted = AddressOf Me.OnSheets__DeleteOperationCompleted
            End If
            ' The array order matches the blocking delete: code first, identifier second.
            Me.InvokeAsync("Sheets__Delete", New Object() {sCode, lID}, Me.Sheets__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__DeleteOperationCompleted(ByVal arg As Object)
            ' Without a handler, the delete's outcome goes unreported.
            If (Not (Me.Sheets__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is wrapped together with the error, cancellation flag and
                ' caller token.
                RaiseEvent Sheets__DeleteCompleted(Me, New Sheets__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Sheets__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Insert(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long) As Long
            ' Four values are sent: code, title, who and a 64-bit lCID, in that order.
            Dim results() As Object = Me.Invoke("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID})
            ' The reply is a Long. For example, a reply of 42 arrives as a boxed Long 42 and CType
            ' unboxes it to 42. A Nothing in element 0 would convert to 0, which callers should
            ' not treat as a real identifier.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long)
            ' All four arguments are forwarded unchanged, with Nothing as userState.
            Me.Sheets__InsertAsync(sCode, sTitle, sWho, lCID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long, ByVal userState As Object)
            ' Lazily creates the callback for asynchronous sheet inserts.
            If (Me.Sheets__InsertOperationCompleted Is Nothing) Then
                Me.Sheets__InsertOperationCompleted = AddressOf Me.OnSheets__InsertOperationCompleted
            End If
            ' The values are bound by position, so the two strings must not be swapped. Swapping
            ' them would not fail, because both are strings, but the title and who values would
            ' silently change places.
            Me.InvokeAsync("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID}, Me.Sheets__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__InsertOperationCompleted(ByVal arg As Object)
            ' A missing handler means the Long result from the service is never seen.
            If (Not (Me.Sheets__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Long result travels inside Results and should be read only when Error is
                ' Nothing.
                RaiseEvent Sheets__InsertCompleted(Me, New Sheets__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Sheets__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The whole sheet content travels as one data string together with the code.
            Dim results() As Object = Me.Invoke("Sheets__Update", New Object() {sCode, sData})
            ' Element 0 holds the Boolean outcome of the sheet update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.Sheets__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is created once and reused for all later asynchronous sheet updates.
            If (Me.Sheets__UpdateOperationCompleted Is Nothing) Then
                Me.Sheets__UpdateOperationCompleted = AddressOf Me.OnSheets__UpdateOperationCompleted
            End If
            ' The name string must stay in step with the blocking Sheets__Update method for the
            ' base class to find its SOAP metadata.
            Me.InvokeAsync("Sheets__Update", New Object() {sCode, sData}, Me.Sheets__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__UpdateOperationCompleted(ByVal arg As Object)
            ' No handler, no event; the outcome is dropped.
            If (Not (Me.Sheets__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState accompany the Boolean result unchanged.
                RaiseEvent Sheets__UpdateCompleted(Me, New Sheets__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Sheets__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' A single sheet is fetched by its identifier and returned as one string.
            Dim results() As Object = Me.Invoke("Sheets__Load", New Object() {sCode, lID})
            ' A Nothing reply stays Nothing after conversion.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Supplies Nothing as userState.
            Me.Sheets__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Only the first asynchronous sheet load assigns the callback field.
            If (Me.Sheets__LoadOperationCompleted Is Nothing) Then
                Me.Sheets__LoadOperationCompleted = AddressOf Me.OnSheets__LoadOperationCompleted
            End If
            ' Code and identifier are sent in the same order as the blocking load.
            Me.InvokeAsync("Sheets__Load", New Object() {sCode, lID}, Me.Sheets__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__LoadOperationCompleted(ByVal arg As Object)
            ' Without a handler, the loaded sheet string is discarded.
            If (Not (Me.Sheets__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sheet string is in element 0 of the Results array.
                RaiseEvent Sheets__LoadCompleted(Me, New Sheets__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Sheets__Load_Titles", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load_Titles(ByVal sCode As String, ByVal lSID As Long) As String
            ' lSID is sent as the second positional value; the parameter name does not affect
            ' binding, only its position and type do.
            Dim results() As Object = Me.Invoke("Sheets__Load_Titles", New Object() {sCode, lSID})
            ' Element 0 holds the titles string; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long)
            ' Forwards with a Nothing userState.
            Me.Sheets__Load_TitlesAsync(sCode, lSID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.Sheets__Load_TitlesOperationCompleted Is Nothing) Then
                Me.Sheets__Load_TitlesOperationCompleted = AddressOf Me.OnSheets__Load_TitlesOperationCompleted
            End If
            ' The operation name and argument order mirror Sheets__Load_Titles exactly.
            Me.InvokeAsync("Sheets__Load_Titles", New Object() {sCode, lSID}, Me.Sheets__Load_TitlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__Load_TitlesOperationCompleted(ByVal arg As Object)
            ' No subscriber means the titles result is dropped.
            If (Not (Me.Sheets__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The titles string travels in Results alongside the error and cancellation state.
                RaiseEvent Sheets__Load_TitlesCompleted(Me, New Sheets__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Discount_Promotions__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' A promotion is inserted from a single data string; the reply is a Long in element 0.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Insert", New Object() {sCode, sData})
            ' If element 0 were Nothing, CType would yield 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Supplies Nothing as userState.
            Me.Discount_Promotions__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily creates the callback for asynchronous promotion inserts.
            If (Me.Discount_Promotions__InsertOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__InsertOperationCompleted = AddressOf Me.OnDiscount_Promotions__InsertOperationCompleted
            End If
            ' Code and data are sent in the blocking method's order.
            Me.InvokeAsync("Discount_Promotions__Insert", New Object() {sCode, sData}, Me.Discount_Promotions__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__InsertOperationCompleted(ByVal arg As Object)
            ' Without a handler, the Long result is lost.
            If (Not (Me.Discount_Promotions__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should read the Long only when Error is Nothing and Cancelled is False.
                RaiseEvent Discount_Promotions__InsertCompleted(Me, New Discount_Promotions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Discount_Promotions__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Same shape as the promotion insert, but the reply is a Boolean rather than a Long.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Update", New Object() {sCode, sData})
            ' A Nothing in element 0 would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.Discount_Promotions__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The callback field is assigned once and then reused.
            If (Me.Discount_Promotions__UpdateOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__UpdateOperationCompleted = AddressOf Me.OnDiscount_Promotions__UpdateOperationCompleted
            End If
            ' The name must match the blocking update method so the base class can find its SOAP
            ' attribute.
            Me.InvokeAsync("Discount_Promotions__Update", New Object() {sCode, sData}, Me.Discount_Promotions__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__UpdateOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when no handler is attached.
            If (Not (Me.Discount_Promotions__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is wrapped with the error, cancellation flag and caller
                ' token.
                RaiseEvent Discount_Promotions__UpdateCompleted(Me, New Discount_Promotions__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Discount_Promotions__Lookup", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup(ByVal sCode As String, ByVal sDCode As String) As String
            ' The lookup key is the string sDCode rather than a numeric identifier; the reply is a
            ' string.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup", New Object() {sCode, sDCode})
            ' A Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String)
            ' Supplies Nothing as userState.
            Me.Discount_Promotions__LookupAsync(sCode, sDCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' The delegate is created only for the first asynchronous lookup.
            If (Me.Discount_Promotions__LookupOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LookupOperationCompleted = AddressOf Me.OnDiscount_Promotions__LookupOperationCompleted
            End If
            ' The two strings are bound by position, so swapping code and sDCode would send each
            ' value under the other's name without any error.
            Me.InvokeAsync("Discount_Promotions__Lookup", New Object() {sCode, sDCode}, Me.Discount_Promotions__LookupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LookupOperationCompleted(ByVal arg As Object)
            ' No handler means the lookup result is discarded.
            If (Not (Me.Discount_Promotions__LookupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The looked-up string arrives in element 0 of Results.
                RaiseEvent Discount_Promotions__LookupCompleted(Me, New Discount_Promotions__LookupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Discount_Promotions__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' A promotion is loaded by its 64-bit identifier and returned as a string.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load", New Object() {sCode, lID})
            ' Element 0 is converted to String; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as userState.
            Me.Discount_Promotions__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback for asynchronous promotion loads is created on first use and cached.
            If (Me.Discount_Promotions__LoadOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LoadOperationCompleted = AddressOf Me.OnDiscount_Promotions__LoadOperationCompleted
            End If
            ' Code and identifier are sent in the blocking load's order, and the cached callback
            ' receives the outcome.
            Me.InvokeAsync("Discount_Promotions__Load", New Object() {sCode, lID}, Me.Discount_Promotions__LoadOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
