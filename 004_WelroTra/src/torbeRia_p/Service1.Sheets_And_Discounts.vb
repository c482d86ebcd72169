' Sends remote SOAP calls for expense deposits, memos, sheets, discount promotions and a report,
' one server operation per method group, through the Invoke machinery of SoapHttpClientProtocol.
' Each operation has a blocking method that packs its arguments into an Object array, waits for
' the response and converts the first result to the declared type. Each also has async overloads
' that start InvokeAsync with a per-operation callback delegate, created on first use and kept on
' the instance. When the call ends, that callback wraps the InvokeCompletedEventArgs into the
' operation's own completed event, but only if a handler is attached at that moment.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Remove", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Remove(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' The string passed to Invoke must equal this method's own name, because Invoke finds
            ' the SOAP action and parameter names by reflecting on the proxy method with that
            ' name; renaming one without the other breaks the call. The array order must match the
            ' parameter list. Invoke blocks until the response is parsed and throws on a SOAP
            ' fault or transport failure, so a failed request never arrives here as False.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Remove", New Object() {sCode, lID})
            ' In wrapped style the response carries only the return value, so it is element 0; a
            ' Nothing there converts to False under CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards Nothing as userState, so the completed event carries no token that tells
            ' overlapping removals apart; callers running several at once should use the overload
            ' that takes userState.
            Me.Deposits_Expenses__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback delegate is made on the first async call of this instance and reused by
            ' every later one, so this branch runs at most once per proxy unless the field is
            ' reset.
            If (Me.Deposits_Expenses__RemoveOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__RemoveOperationCompleted = AddressOf Me.OnDeposits_Expenses__RemoveOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the cached delegate through the
            ' AsyncOperation it creates for userState. If the caller had a synchronization
            ' context, such as a UI thread, the completion is posted back to that context.
            Me.InvokeAsync("Deposits_Expenses__Remove", New Object() {sCode, lID}, Me.Deposits_Expenses__RemoveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the object InvokeAsync hands to the callback, which is the base
        ''' InvokeCompletedEventArgs for this call.
        ''' </summary>
        Private Sub OnDeposits_Expenses__RemoveOperationCompleted(ByVal arg As Object)
            ' Checks the implicit backing field of the event, so with no subscriber the result,
            ' any error and the cancel flag are dropped without building event arguments. A
            ' handler attached after this point never sees this call's outcome.
            If (Not (Me.Deposits_Expenses__RemoveCompletedEvent) Is Nothing) Then
                ' The cast holds because this method is only reached as the callback registered
                ' with InvokeAsync, which passes InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through as they came, so a fault during an async
                ' removal surfaces here rather than as an exception from
                ' Deposits_Expenses__RemoveAsync.
                RaiseEvent Deposits_Expenses__RemoveCompleted(Me, New Deposits_Expenses__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Update_Comments", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update_Comments(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long) As Boolean
            ' The ID goes last here, after the comment text, unlike the removal call; the array
            ' must follow this parameter order because elements are matched to parameters by
            ' position.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID})
            ' A Nothing first result converts to False, the same as an explicit False reply from
            ' the service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long)
            ' Supplies Nothing as userState, leaving the completion without a caller token.
            Me.Deposits_Expenses__Update_CommentsAsync(sCode, sComments, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long, ByVal userState As Object)
            ' Lazily binds the delegate once per instance; every later comment update reuses it.
            If (Me.Deposits_Expenses__Update_CommentsOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__Update_CommentsOperationCompleted = AddressOf Me.OnDeposits_Expenses__Update_CommentsOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking call, then returns
            ' without waiting.
            Me.InvokeAsync("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID}, Me.Deposits_Expenses__Update_CommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__Update_CommentsOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed, so the outcome of an update with
            ' no listener is lost.
            If (Not (Me.Deposits_Expenses__Update_CommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values copied from invokeArgs are all the completed event receives;
                ' Results holds the Boolean reply in position 0 when the call succeeded.
                RaiseEvent Deposits_Expenses__Update_CommentsCompleted(Me, New Deposits_Expenses__Update_CommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/memos__Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Same reflection rule as the other blocking calls: the operation string must match
            ' this method's name.
            Dim results() As Object = Me.Invoke("memos__Load", New Object() {sCode, lID})
            ' For a String result, a missing or nil return element arrives as Nothing, so callers
            ' must allow for Nothing as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Delegates to the three-argument overload with Nothing as userState.
            Me.memos__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback field is filled only on the first async load and kept for the
            ' instance's lifetime.
            If (Me.memos__LoadOperationCompleted Is Nothing) Then
                Me.memos__LoadOperationCompleted = AddressOf Me.Onmemos__LoadOperationCompleted
            End If
            ' Completion is reported only through memos__LoadCompleted; this method itself returns
            ' nothing.
            Me.InvokeAsync("memos__Load", New Object() {sCode, lID}, Me.memos__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the loaded text is discarded when the call ends.
            If (Not (Me.memos__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The loaded text reaches subscribers inside Results, along with any error and the
                ' cancel flag.
                RaiseEvent memos__LoadCompleted(Me, New memos__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/memos__Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As Boolean
            ' sData is sent as a plain string element and the ID comes last, matching the
            ' parameter order.
            Dim results() As Object = Me.Invoke("memos__Update", New Object() {sCode, sData, lID})
            ' False here comes either from the service's reply or from a Nothing result; a failed
            ' request throws instead.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Forwards with Nothing as userState.
            Me.memos__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' Creates the completion delegate once and stores it for reuse by later memo updates.
            If (Me.memos__UpdateOperationCompleted Is Nothing) Then
                Me.memos__UpdateOperationCompleted = AddressOf Me.Onmemos__UpdateOperationCompleted
            End If
            ' Argument order matches memos__Update so the serializer maps each value to the right
            ' element.
            Me.InvokeAsync("memos__Update", New Object() {sCode, sData, lID}, Me.memos__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__UpdateOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached, and then nothing
            ' is raised.
            If (Not (Me.memos__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in the memo-update event arguments and raises it
                ' on the context captured by InvokeAsync.
                RaiseEvent memos__UpdateCompleted(Me, New memos__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Delete", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Same two-argument shape as the expense removal call, sent under the sheet deletion
            ' operation name.
            Dim results() As Object = Me.Invoke("Sheets__Delete", New Object() {sCode, lID})
            ' The Boolean reply is unboxed from position 0, with Nothing converting to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Uses Nothing for userState, so overlapping deletions cannot be told apart in the
            ' event.
            Me.Sheets__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' One delegate per instance, made on demand the first time this async call runs.
            If (Me.Sheets__DeleteOperationCompleted Is Nothing) Then
                Me.Sheets__DeleteOperationCompleted = AddressOf Me.OnSheets__DeleteOperationCompleted
            End If
            ' Starts the deletion without blocking; the outcome arrives later through
            ' Sheets__DeleteCompleted.
            Me.InvokeAsync("Sheets__Delete", New Object() {sCode, lID}, Me.Sheets__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__DeleteOperationCompleted(ByVal arg As Object)
            ' No subscriber means the deletion result and any error are dropped silently.
            If (Not (Me.Sheets__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the synchronization context captured when the async call began, when
                ' one existed.
                RaiseEvent Sheets__DeleteCompleted(Me, New Sheets__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Insert", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Insert(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long) As Long
            ' Sends four values, the last one a Long, in parameter order; the reply is a Long
            ' rather than a Boolean.
            Dim results() As Object = Me.Invoke("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID})
            ' CType unboxes the Long in position 0; a Nothing result would convert to 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long)
            ' Forwards all four arguments plus Nothing as userState.
            Me.Sheets__InsertAsync(sCode, sTitle, sWho, lCID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long, ByVal userState As Object)
            ' The insert callback delegate is built once and cached on the instance.
            If (Me.Sheets__InsertOperationCompleted Is Nothing) Then
                Me.Sheets__InsertOperationCompleted = AddressOf Me.OnSheets__InsertOperationCompleted
            End If
            ' The four values go in the same order as the blocking Sheets__Insert.
            Me.InvokeAsync("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID}, Me.Sheets__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__InsertOperationCompleted(ByVal arg As Object)
            ' Only raises the event when at least one handler is attached at completion time.
            If (Not (Me.Sheets__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Long reply travels in Results together with the error and cancel state.
                RaiseEvent Sheets__InsertCompleted(Me, New Sheets__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Takes no ID, only two strings, so whatever identifies the sheet must be carried
            ' inside sData.
            Dim results() As Object = Me.Invoke("Sheets__Update", New Object() {sCode, sData})
            ' A Nothing reply converts to False; transport failures throw from Invoke before this
            ' line.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with Nothing as userState.
            Me.Sheets__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily assigns the completion delegate once per instance.
            If (Me.Sheets__UpdateOperationCompleted Is Nothing) Then
                Me.Sheets__UpdateOperationCompleted = AddressOf Me.OnSheets__UpdateOperationCompleted
            End If
            ' Sends the two strings without waiting; the result comes through
            ' Sheets__UpdateCompleted.
            Me.InvokeAsync("Sheets__Update", New Object() {sCode, sData}, Me.Sheets__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__UpdateOperationCompleted(ByVal arg As Object)
            ' No handler means the update outcome is not reported anywhere.
            If (Not (Me.Sheets__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the sheet-update event arguments from the raw completion values and
                ' raises the event.
                RaiseEvent Sheets__UpdateCompleted(Me, New Sheets__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Two arguments, a string then a Long, matched to the wrapped request by position.
            Dim results() As Object = Me.Invoke("Sheets__Load", New Object() {sCode, lID})
            ' A missing or nil string result becomes Nothing after CType.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Passes Nothing for userState to the full overload.
            Me.Sheets__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is created on the first async sheet load and reused afterwards.
            If (Me.Sheets__LoadOperationCompleted Is Nothing) Then
                Me.Sheets__LoadOperationCompleted = AddressOf Me.OnSheets__LoadOperationCompleted
            End If
            ' Returns at once; the loaded string is delivered later in the completed event.
            Me.InvokeAsync("Sheets__Load", New Object() {sCode, lID}, Me.Sheets__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__LoadOperationCompleted(ByVal arg As Object)
            ' Drops the loaded string when no one has subscribed.
            If (Not (Me.Sheets__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the string inside Results along with any error.
                RaiseEvent Sheets__LoadCompleted(Me, New Sheets__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Load_Titles", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load_Titles(ByVal sCode As String, ByVal lSID As Long) As String
            ' lSID is sent as the second element; this operation uses a different ID parameter
            ' name from the other sheet calls, and the wrapped element takes that name.
            Dim results() As Object = Me.Invoke("Sheets__Load_Titles", New Object() {sCode, lSID})
            ' A Nothing result stays Nothing after conversion to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long)
            ' Forwards with Nothing as userState.
            Me.Sheets__Load_TitlesAsync(sCode, lSID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long, ByVal userState As Object)
            ' Builds and caches the callback delegate on first use.
            If (Me.Sheets__Load_TitlesOperationCompleted Is Nothing) Then
                Me.Sheets__Load_TitlesOperationCompleted = AddressOf Me.OnSheets__Load_TitlesOperationCompleted
            End If
            ' Starts the title load without blocking the caller.
            Me.InvokeAsync("Sheets__Load_Titles", New Object() {sCode, lSID}, Me.Sheets__Load_TitlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__Load_TitlesOperationCompleted(ByVal arg As Object)
            ' Skips raising when the event has no handlers.
            If (Not (Me.Sheets__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply is carried in Results to the title-load subscribers.
                RaiseEvent Sheets__Load_TitlesCompleted(Me, New Sheets__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Insert", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' Sends only the two strings and receives a Long, unlike the Boolean reply of the
            ' matching update call.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Insert", New Object() {sCode, sData})
            ' Unboxes the Long from position 0; a Nothing result would convert to 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Delegates with Nothing as userState.
            Me.Discount_Promotions__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate field starts empty and is filled once here.
            If (Me.Discount_Promotions__InsertOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__InsertOperationCompleted = AddressOf Me.OnDiscount_Promotions__InsertOperationCompleted
            End If
            ' Sends the two strings asynchronously; the Long reply arrives through the completed
            ' event.
            Me.InvokeAsync("Discount_Promotions__Insert", New Object() {sCode, sData}, Me.Discount_Promotions__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__InsertOperationCompleted(ByVal arg As Object)
            ' Without subscribers the reply is discarded.
            If (Not (Me.Discount_Promotions__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw completion data to the promotion-insert event.
                RaiseEvent Discount_Promotions__InsertCompleted(Me, New Discount_Promotions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Same two-string request shape as Discount_Promotions__Insert but with a Boolean
            ' reply.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Update", New Object() {sCode, sData})
            ' Nothing converts to False, the same as a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Passes Nothing for userState.
            Me.Discount_Promotions__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The callback delegate is cached after the first async update.
            If (Me.Discount_Promotions__UpdateOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__UpdateOperationCompleted = AddressOf Me.OnDiscount_Promotions__UpdateOperationCompleted
            End If
            ' Starts the update and returns without waiting for the reply.
            Me.InvokeAsync("Discount_Promotions__Update", New Object() {sCode, sData}, Me.Discount_Promotions__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__UpdateOperationCompleted(ByVal arg As Object)
            ' No handler attached at completion means no notification.
            If (Not (Me.Discount_Promotions__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the promotion-update event with the Boolean reply inside Results.
                RaiseEvent Discount_Promotions__UpdateCompleted(Me, New Discount_Promotions__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Lookup", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup(ByVal sCode As String, ByVal sDCode As String) As String
            ' Looks up by a string key, sDCode, instead of a numeric ID; the key is sent as the
            ' second element.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup", New Object() {sCode, sDCode})
            ' Returns the string reply, or Nothing when the result element is absent or nil.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String)
            ' Forwards with Nothing as userState.
            Me.Discount_Promotions__LookupAsync(sCode, sDCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' The delegate is created on first use and kept for later lookups.
            If (Me.Discount_Promotions__LookupOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LookupOperationCompleted = AddressOf Me.OnDiscount_Promotions__LookupOperationCompleted
            End If
            ' Runs the lookup without blocking; the result comes through the completed event.
            Me.InvokeAsync("Discount_Promotions__Lookup", New Object() {sCode, sDCode}, Me.Discount_Promotions__LookupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LookupOperationCompleted(ByVal arg As Object)
            ' Only raises when a handler is attached at completion time.
            If (Not (Me.Discount_Promotions__LookupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The lookup string reaches subscribers inside Results.
                RaiseEvent Discount_Promotions__LookupCompleted(Me, New Discount_Promotions__LookupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Lookup_v2", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v2(ByVal sCode As String, ByVal sDCode As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same request as Discount_Promotions__Lookup, but the return is declared as
            ' base64Binary, so the serializer decodes the base64 text of the reply into bytes
            ' before Invoke returns.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode})
            ' The decoded byte array is cast from position 0; a Nothing result stays Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String)
            ' Delegates with Nothing as userState.
            Me.Discount_Promotions__Lookup_v2Async(sCode, sDCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' Caches a separate delegate for the byte-array lookup, apart from the plain string
            ' lookup's delegate.
            If (Me.Discount_Promotions__Lookup_v2OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v2OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v2OperationCompleted
            End If
            ' Sends the same two strings as the other lookup versions, asynchronously.
            Me.InvokeAsync("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Lookup_v2OperationCompleted(ByVal arg As Object)
            ' Drops the byte reply when no handler is present.
            If (Not (Me.Discount_Promotions__Lookup_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the decoded byte array inside Results.
                RaiseEvent Discount_Promotions__Lookup_v2Completed(Me, New Discount_Promotions__Lookup_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Lookup_v3", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v3(ByVal sCode As String, ByVal sDCode As String) As String
            ' Same two-string request again, under its own operation name, returning a plain
            ' string.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode})
            ' A Nothing result remains Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String)
            ' Forwards with Nothing as userState.
            Me.Discount_Promotions__Lookup_v3Async(sCode, sDCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' The delegate is built on the first call of this async lookup.
            If (Me.Discount_Promotions__Lookup_v3OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v3OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v3OperationCompleted
            End If
            ' Returns immediately; completion is posted back through the cached delegate.
            Me.InvokeAsync("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Lookup_v3OperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and the reply is lost.
            If (Not (Me.Discount_Promotions__Lookup_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState for the lookup subscribers.
                RaiseEvent Discount_Promotions__Lookup_v3Completed(Me, New Discount_Promotions__Lookup_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Discount_Promotions__Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Loads a promotion by numeric ID, unlike the lookup calls that take a string key.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load", New Object() {sCode, lID})
            ' A missing or nil string result becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Passes Nothing for userState to the full overload.
            Me.Discount_Promotions__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Creates the callback delegate once per instance.
            If (Me.Discount_Promotions__LoadOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LoadOperationCompleted = AddressOf Me.OnDiscount_Promotions__LoadOperationCompleted
            End If
            ' Runs the load asynchronously; the string arrives via the completed event.
            Me.InvokeAsync("Discount_Promotions__Load", New Object() {sCode, lID}, Me.Discount_Promotions__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LoadOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.Discount_Promotions__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The loaded string travels to subscribers in Results.
                RaiseEvent Discount_Promotions__LoadCompleted(Me, New Discount_Promotions__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Report_Info", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Info(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String) As String
            ' All four arguments are strings, so sFile is sent as text in the request, not as
            ' base64 bytes like the byte-array lookup reply.
            Dim results() As Object = Me.Invoke("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name})
            ' Returns the string reply, or Nothing when the result element is absent or nil.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String)
            ' Passes Nothing as userState to the five-argument overload, which starts the
            ' asynchronous report call.
            Me.Report_InfoAsync(sCode, sBody, sFile, sFile_Name, Nothing)
        End Sub
        
    End Class
    
End Namespace
