' Sends account-manager report, sub-item, payroll-call and sub-area requests to a remote SOAP
' service through the inherited SoapHttpClientProtocol plumbing. Most operations come as a
' blocking function plus two asynchronous overloads, while the import operation appears only as an
' asynchronous entry. A blocking function hands its operation name and an ordered argument array
' to Invoke, then casts the first returned element to the declared type. An asynchronous call goes
' through InvokeAsync with a per-operation callback that is created on first use and kept in a
' field. When the response arrives, that callback wraps the outcome in a typed event-args object
' and raises the matching Completed event.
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
        
        ''' <summary>
        ''' Starts the import without blocking and returns at once. The eight values go out in the
        ''' order listed, and new_amt is a Decimal, so it is written as an exact xs:decimal rather
        ''' than a floating-point value. The completion callback runs on the synchronization context
        ''' that was current when this method was called. For a call made from a UI thread, that is
        ''' the UI thread.
        ''' </summary>
        Public Overloads Sub Acc_Mgr__ImportAsync(ByVal sCode As String, ByVal sLocs As String, ByVal DT As Date, ByVal Account As String, ByVal Account_PO As String, ByVal new_amt As Decimal, ByVal new_ref As String, ByVal new_dt As Date, ByVal userState As Object)
            ' The callback delegate is built once and reused on later calls. The check is not
            ' synchronized, so two threads starting at the same moment may each assign it. Both
            ' would assign an equivalent delegate to the same handler, so either result works.
            If (Me.Acc_Mgr__ImportOperationCompleted Is Nothing) Then
                Me.Acc_Mgr__ImportOperationCompleted = AddressOf Me.OnAcc_Mgr__ImportOperationCompleted
            End If
            ' The argument array must list the values in the same order as the parameters of the
            ' remote operation named by the string. A swapped pair such as DT and new_dt would
            ' still serialize, because both are dates, but the two values would land in each
            ' other's elements. userState comes back unchanged in the event args, so callers can
            ' tell overlapping imports apart.
            Me.InvokeAsync("Acc_Mgr__Import", New Object() {sCode, sLocs, DT, Account, Account_PO, new_amt, new_ref, new_dt}, Me.Acc_Mgr__ImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished import, whether the call succeeded, faulted or was cancelled. The
        ''' argument is always the InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnAcc_Mgr__ImportOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing while no handler is subscribed. In that
            ' case the outcome is dropped without allocating an event-args object.
            If (Not (Me.Acc_Mgr__ImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The base class catches server faults and transport errors and carries them in
                ' Error instead of throwing, and Cancelled is set after a cancel request. A
                ' handler should check both before it reads the result.
                RaiseEvent Acc_Mgr__ImportCompleted(Me, New Acc_Mgr__ImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the SOAP action header and the request and response namespaces. With literal use
        ''' and wrapped style, each parameter becomes a child element of a wrapper named after the
        ''' operation, in declaration order. Renaming a parameter or reordering the list changes the
        ''' XML on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del(ByVal sCode As String, ByVal sLocs As String) As String
            ' Blocks until the HTTP response is read. A SOAP fault from the server surfaces here
            ' as an exception instead of a return value. The return value of the operation is
            ' element 0 of the results array.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del", New Object() {sCode, sLocs})
            ' If the response carries no value for the result, results(0) is Nothing and the
            ' caller receives Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Completions of overlapping calls
        ''' made this way carry no tag that tells them apart.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.AccMgr__Report__DelAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-callback and InvokeAsync sequence as the import call, but with two arguments.
        ''' The order of sCode and sLocs must match the synchronous signature above.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.AccMgr__Report__DelOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__DelOperationCompleted = AddressOf Me.OnAccMgr__Report__DelOperationCompleted
            End If
            ' Returns immediately, and the string result arrives later through the event args'
            ' Results array, at index 0.
            Me.InvokeAsync("AccMgr__Report__Del", New Object() {sCode, sLocs}, Me.AccMgr__Report__DelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the base-class completion into the operation's own event-args type, so
        ''' handlers can work with a typed result.
        ''' </summary>
        Private Sub OnAccMgr__Report__DelOperationCompleted(ByVal arg As Object)
            ' Skips building the args object when no handler is attached to the Completed event.
            If (Not (Me.AccMgr__Report__DelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__DelCompleted(Me, New AccMgr__Report__DelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wire layout as the report delete call, with a third wrapped element for the year,
        ''' serialized as xs:int.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del_yr", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del_yr(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' iYear is sent as given. The value is not range-checked here, so 0 or a negative year
            ' reaches the server unchanged.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. The year is still passed through unchanged.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            Me.AccMgr__Report__Del_yrAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the callback on first use and queues the three-value request without waiting.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__Del_yrOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__Del_yrOperationCompleted = AddressOf Me.OnAccMgr__Report__Del_yrOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__Del_yrOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the year-specific completion event with the results, error, cancel flag and
        ''' caller state from the base class.
        ''' </summary>
        Private Sub OnAccMgr__Report__Del_yrOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__Del_yrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__Del_yrCompleted(Me, New AccMgr__Report__Del_yrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Bad-debt report request. It takes the same three values as the per-year delete and uses
        ''' a different action header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__BadDebt", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__BadDebt(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' The three values are wrapped in the order sCode, sLocs, iYear. A fault from the
            ' server is thrown as an exception rather than returned.
            Dim results() As Object = Me.Invoke("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear})
            ' The report comes back as a single string, and it is Nothing when the response
            ' carries no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            Me.AccMgr__Report__BadDebtAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the bad-debt report. The callback field is shared by every call to
        ''' this operation on the same client instance.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__BadDebtOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__BadDebtOperationCompleted = AddressOf Me.OnAccMgr__Report__BadDebtOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__BadDebtOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after the bad-debt request finishes, fails or is cancelled. It forwards those
        ''' outcomes to subscribers.
        ''' </summary>
        Private Sub OnAccMgr__Report__BadDebtOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__BadDebtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__BadDebtCompleted(Me, New AccMgr__Report__BadDebtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date-range report request. The two Date values are written as xs:dateTime elements in
        ''' the order dStart, dEnd.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Old", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Old(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' No check that dStart precedes dEnd is done before sending. A reversed range reaches
            ' the server as given.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the date range with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.AccMgr__Report__OldAsync(sCode, sLocs, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.AccMgr__Report__OldOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__OldOperationCompleted = AddressOf Me.OnAccMgr__Report__OldOperationCompleted
            End If
            ' The array order must keep dStart before dEnd, because both are dates and a swap
            ' would still serialize without error.
            Me.InvokeAsync("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd}, Me.AccMgr__Report__OldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the date-range report outcome through its own typed event args.
        ''' </summary>
        Private Sub OnAccMgr__Report__OldOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__OldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__OldCompleted(Me, New AccMgr__Report__OldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the sub-items of one call. The identifier is a Long, so it is sent as xs:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Fetch", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Fetch(ByVal sCode As String, ByVal lCallID As Long) As String
            ' The remote operation receives the call identifier as its second wrapped element.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID})
            ' The sub-item data arrives as a single string, which is Nothing when the response
            ' carries no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.AccMgr__SubItems__FetchAsync(sCode, lCallID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous fetch. The result string is read later from the typed event args.
        ''' </summary>
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.AccMgr__SubItems__FetchOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__FetchOperationCompleted = AddressOf Me.OnAccMgr__SubItems__FetchOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID}, Me.AccMgr__SubItems__FetchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the fetch finishes and wraps its outcome for handlers of the fetch event.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__FetchCompleted(Me, New AccMgr__SubItems__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes one sub-item by its identifier and reports the outcome as a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Blocks on the round trip. A fault surfaces as an exception rather than as a False
            ' result.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Delete", New Object() {sCode, lID})
            ' Converting Nothing to Boolean yields False. A response with no value reads the same
            ' as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            Me.AccMgr__SubItems__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the delete. The Boolean outcome is delivered later, or the error is carried in
        ''' the event args.
        ''' </summary>
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.AccMgr__SubItems__DeleteOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__DeleteOperationCompleted = AddressOf Me.OnAccMgr__SubItems__DeleteOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Delete", New Object() {sCode, lID}, Me.AccMgr__SubItems__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the delete outcome, including any error or cancellation, to subscribed
        ''' handlers.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__DeleteCompleted(Me, New AccMgr__SubItems__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates an existing sub-item. The five values are wrapped in the order sCode, lID,
        ''' sTitle, sDesc, oOwe, and oOwe is written as xs:double.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Update(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Boolean
            ' The argument order here must match the parameter order above. Swapping sTitle and
            ' sDesc would still serialize because both are strings.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe})
            ' An absent result converts to False, just as in the delete call.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__UpdateAsync(sCode, lID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous update. It uses its own callback field, so it does not interfere with
        ''' pending inserts or deletes.
        ''' </summary>
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__UpdateOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__UpdateOperationCompleted = AddressOf Me.OnAccMgr__SubItems__UpdateOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the update request completes and raises the update-specific event.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__UpdateCompleted(Me, New AccMgr__SubItems__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Inserts a new sub-item under a call. It takes lCallID where the update takes the item's
        ''' own lID, and returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Long
            ' Same five-slot layout as the update, except the second slot holds the parent call
            ' identifier.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe})
            ' Converting Nothing to Long yields 0. A response with no value therefore reads as
            ' identifier 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__InsertAsync(sCode, lCallID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the insert. The new identifier is read later from the event args.
        ''' </summary>
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__InsertOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__InsertOperationCompleted = AddressOf Me.OnAccMgr__SubItems__InsertOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the insert finishes and passes the identifier, error or cancellation to
        ''' handlers.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__InsertCompleted(Me, New AccMgr__SubItems__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads payroll calls for one technician over a date range. The return value is declared
        ''' base64Binary, so the response text is decoded into raw bytes, at about four characters
        ''' for every three bytes. For example, 3,000 bytes arrive as 4,000 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The four values are sent in the order sCode, sTech, DT_Start, DT_End.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End})
            ' The decoded byte array is returned as is. The proxy does not interpret its content.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_CallsAsync(sCode, sTech, DT_Start, DT_End, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the technician payroll load. The byte array arrives at index 0 of
        ''' the results.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_CallsOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_CallsOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_CallsOperationCompleted
            End If
            Me.InvokeAsync("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End}, Me.Accounting_Payroll__Load_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the payroll load outcome for handlers of its completion event.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Load_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Load_CallsCompleted(Me, New Accounting_Payroll__Load_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same payroll load keyed by location instead of technician. The second slot carries sLoc,
        ''' and the response is again base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls__By_Loc", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls__By_Loc(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The location string takes the place the technician string has in the previous
            ' operation.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_Calls__By_LocAsync(sCode, sLoc, DT_Start, DT_End, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the location-based load with its own lazily created callback.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted
            End If
            Me.InvokeAsync("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End}, Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the location-based load completion with the decoded bytes, error, cancel flag and
        ''' caller state.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_Calls__By_LocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Load_Calls__By_LocCompleted(Me, New Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one call's data back as base64 text built from Call_Data. The request grows by
        ''' about a third, so 600 bytes are sent as 800 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte) As Boolean
            ' The byte array travels as the second wrapped element. A SOAP fault is thrown as an
            ' exception.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data})
            ' A response with no value becomes False, which cannot be told apart from a reported
            ' failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte)
            Me.Accounting_Payroll__Update_CallAsync(sCode, Call_Data, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the call update. The array is referenced in the argument list until
        ''' the request is serialized.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal userState As Object)
            If (Me.Accounting_Payroll__Update_CallOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_CallOperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_CallOperationCompleted
            End If
            Me.InvokeAsync("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data}, Me.Accounting_Payroll__Update_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the update result to handlers through the update-specific event.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Update_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Update_CallCompleted(Me, New Accounting_Payroll__Update_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Second form of the call update. It adds Who__ID as a third wrapped string after the
        ''' base64 payload, and the action header differs from the first form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call__v2(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte, ByVal Who__ID As String) As Boolean
            ' Argument order must stay sCode, Call_Data, Who__ID to match the wrapped element
            ' order.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String)
            Me.Accounting_Payroll__Update_Call__v2Async(sCode, Call_Data, Who__ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the second update, with a callback field separate from the first
        ''' form's.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String, ByVal userState As Object)
            If (Me.Accounting_Payroll__Update_Call__v2OperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_Call__v2OperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_Call__v2OperationCompleted
            End If
            Me.InvokeAsync("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID}, Me.Accounting_Payroll__Update_Call__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the second update completes and forwards its Boolean result or error.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_Call__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Update_Call__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Update_Call__v2Completed(Me, New Accounting_Payroll__Update_Call__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a sub-area from a state and a city string and returns a string result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' The values are sent as sCode, sState, sCity. Swapping state and city would still
            ' serialize, because both are strings.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' The result is Nothing when the response carries no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the sub-area request with the usual lazy callback setup.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the sub-area completion event with the result, error, cancel flag and caller
        ''' state.
        ''' </summary>
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
