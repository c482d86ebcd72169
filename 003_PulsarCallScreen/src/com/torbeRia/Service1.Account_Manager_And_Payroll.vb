' Acts as the client side of a SOAP web service: each remote operation here gets a blocking
' function that sends its arguments through Invoke and casts the first returned value, and most
' operations also get two Async overloads and a private completion handler. The Async overloads
' create one callback delegate per operation, store it in a field on first use, and hand it to
' InvokeAsync together with the caller's userState. When the call finishes, that handler wraps the
' base class's InvokeCompletedEventArgs in an operation-specific args type and raises the matching
' Completed event. The operation name string links the blocking, asynchronous and handler members,
' because the base class finds the SOAP metadata through the method with that name. Results come
' back as String, Boolean, Long or byte arrays carried as base64.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI goes out as the SOATorbeRia header, and the namespaces must match what the
        ''' service expects. With the Wrapped and Literal style, the request is one element named
        ''' after the operation, holding one child element per parameter, named after the VB
        ''' parameter. Renaming a parameter therefore changes the XML the server receives, even
        ''' though callers compile unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Save_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__Save_Call(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' Invoke finds the attributed method named by the string, serializes the array entries
            ' as that method's parameters in order, and blocks until the response arrives. It
            ' returns the deserialized output values with the return value first, so results(0) is
            ' the server's answer. A SOAP fault or transport failure surfaces here as an exception
            ' rather than as a return value.
            Dim results() As Object = Me.Invoke("AccMgr__Save_Call", New Object() {sCode, sData, lID})
            ' CType only casts the object the serializer already produced; if that slot holds
            ' Nothing, the function returns Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so completion events from several concurrent
        ''' calls cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.AccMgr__Save_CallAsync(sCode, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is built only on the first async call and kept in the field, so every
            ' later call passes InvokeAsync the same callback instance instead of allocating a new
            ' one each time.
            If (Me.AccMgr__Save_CallOperationCompleted Is Nothing) Then
                Me.AccMgr__Save_CallOperationCompleted = AddressOf Me.OnAccMgr__Save_CallOperationCompleted
            End If
            ' InvokeAsync returns at once and reuses the blocking method's name to find its
            ' attribute metadata, so this string must stay equal to that method's name. The
            ' completion is posted through the synchronization context captured at the call, so in
            ' a UI application the handler runs on the thread that started the call.
            Me.InvokeAsync("AccMgr__Save_Call", New Object() {sCode, sData, lID}, Me.AccMgr__Save_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class, and failed or cancelled
        ''' calls also arrive here. Their exception appears in Error instead of being thrown on the
        ''' caller's thread.
        ''' </summary>
        Private Sub OnAccMgr__Save_CallOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached. Testing it first
            ' skips building an args object that nothing would read.
            If (Not (Me.AccMgr__Save_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so a subscriber
                ' should check Error and Cancelled before relying on Results.
                RaiseEvent AccMgr__Save_CallCompleted(Me, New AccMgr__Save_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__Report__Del(ByVal sCode As String, ByVal sLocs As String) As String
            ' The array is matched to parameters by position, not by name. Swapping sCode and
            ' sLocs here would still compile but would send each value under the other element.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String)
            ' The result is the same as calling the four-argument overload with Nothing; no
            ' separate code path exists.
            Me.AccMgr__Report__DelAsync(sCode, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Like the other async operations, this one keeps its own delegate field, so starting
            ' it never touches another operation's callback.
            If (Me.AccMgr__Report__DelOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__DelOperationCompleted = AddressOf Me.OnAccMgr__Report__DelOperationCompleted
            End If
            ' A non-Nothing userState lets the caller tell this call apart in the completion
            ' event. It also lets the caller cancel just this call by passing the same object to
            ' CancelAsync.
            Me.InvokeAsync("AccMgr__Report__Del", New Object() {sCode, sLocs}, Me.AccMgr__Report__DelOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__DelOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__DelCompletedEvent) Is Nothing) Then
                ' The cast holds because the base class always hands these handlers an
                ' InvokeCompletedEventArgs. Passing anything else would throw InvalidCastException
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__DelCompleted(Me, New AccMgr__Report__DelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del_yr", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__Report__Del_yr(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' iYear goes into the third slot as a boxed Integer and is written as an xs:int
            ' element. The client applies no range check, so any Integer, including zero or a
            ' negative value, is sent as given.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            ' Forwards Nothing as userState, like the other short overloads.
            Me.AccMgr__Report__Del_yrAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__Del_yrOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__Del_yrOperationCompleted = AddressOf Me.OnAccMgr__Report__Del_yrOperationCompleted
            End If
            ' The argument order here must match the blocking method's parameter list, because
            ' that method's metadata is used to serialize the request.
            Me.InvokeAsync("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__Del_yrOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__Del_yrOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__Del_yrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type is specific to this operation, so subscribers to other
                ' Completed events never receive this result.
                RaiseEvent AccMgr__Report__Del_yrCompleted(Me, New AccMgr__Report__Del_yrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__BadDebt", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__Report__BadDebt(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' Takes the same three parameters as the per-year delete but uses its own action,
            ' delegate field and event. The two operations share no state, so both may be in
            ' flight at once.
            Dim results() As Object = Me.Invoke("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            Me.AccMgr__Report__BadDebtAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__BadDebtOperationCompleted Is Nothing) Then
                ' The delegate is cached on first use, as for the other operations.
                Me.AccMgr__Report__BadDebtOperationCompleted = AddressOf Me.OnAccMgr__Report__BadDebtOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__BadDebtOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__BadDebtOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__BadDebtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A subscriber attached after the call finished gets nothing, because the handler
                ' only sees subscribers present when the completion is posted.
                RaiseEvent AccMgr__Report__BadDebtCompleted(Me, New AccMgr__Report__BadDebtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Old", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__Report__Old(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' XmlSerializer writes each Date as an xs:dateTime. Its Kind decides the offset: Utc
            ' values get a trailing Z, Local values get the local offset, and Unspecified values
            ' get none. The client does not check that dStart comes before dEnd; any pair is sent
            ' as given.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' All four values are forwarded in order, and userState is Nothing.
            Me.AccMgr__Report__OldAsync(sCode, sLocs, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.AccMgr__Report__OldOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__OldOperationCompleted = AddressOf Me.OnAccMgr__Report__OldOperationCompleted
            End If
            ' Both dates are boxed into the array, so they are serialized the same way on the
            ' async path as on the blocking one.
            Me.InvokeAsync("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd}, Me.AccMgr__Report__OldOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__OldOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__OldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__OldCompleted(Me, New AccMgr__Report__OldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Fetch", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__SubItems__Fetch(ByVal sCode As String, ByVal lCallID As Long) As String
            ' lCallID is a Long, so it travels as xs:long. Values beyond Int32 range pass through
            ' without truncation.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.AccMgr__SubItems__FetchAsync(sCode, lCallID, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            ' Lazy setup of this operation's callback, like the other operations.
            If (Me.AccMgr__SubItems__FetchOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__FetchOperationCompleted = AddressOf Me.OnAccMgr__SubItems__FetchOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID}, Me.AccMgr__SubItems__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__FetchCompletedEvent) Is Nothing) Then
                ' The cast can only fail if something other than the base class calls this
                ' handler, since it is private.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__FetchCompleted(Me, New AccMgr__SubItems__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__SubItems__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Delete", New Object() {sCode, lID})
            ' CType unboxes the Boolean. By VB conversion rules, a Nothing in the slot would turn
            ' into False, which looks the same as a server reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Short overload forwarding Nothing as userState.
            Me.AccMgr__SubItems__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.AccMgr__SubItems__DeleteOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__DeleteOperationCompleted = AddressOf Me.OnAccMgr__SubItems__DeleteOperationCompleted
            End If
            ' The returned Boolean reaches subscribers only through the completion args, never as
            ' a return value of this Sub.
            Me.InvokeAsync("AccMgr__SubItems__Delete", New Object() {sCode, lID}, Me.AccMgr__SubItems__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__DeleteCompleted(Me, New AccMgr__SubItems__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__SubItems__Update(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Boolean
            ' oOwe is a Double, so the amount goes out as xs:double text rather than a decimal
            ' type. A value such as 0.1 is carried as the nearest binary double, not as an exact
            ' decimal.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe})
            ' Returns the unboxed Boolean from the response, and a Nothing slot would become False
            ' as with the delete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__UpdateAsync(sCode, lID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__UpdateOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__UpdateOperationCompleted = AddressOf Me.OnAccMgr__SubItems__UpdateOperationCompleted
            End If
            ' The five values keep the same order as the blocking method: code, id, title,
            ' description, amount.
            Me.InvokeAsync("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__UpdateCompleted(Me, New AccMgr__SubItems__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AccMgr__SubItems__Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Long
            ' Builds the request like the update, but the second element is lCallID rather than
            ' lID, so the server receives a differently named element even though the value types
            ' match.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe})
            ' Returns the Long the server sends back, unchanged. A Nothing slot would convert to
            ' 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__InsertAsync(sCode, lCallID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__InsertOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__InsertOperationCompleted = AddressOf Me.OnAccMgr__SubItems__InsertOperationCompleted
            End If
            ' The Long result arrives later in the completion args, so an async caller cannot use
            ' it until the event fires.
            Me.InvokeAsync("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__InsertCompleted(Me, New AccMgr__SubItems__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Accounting_Payroll__Load_Calls(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End})
            ' The cast yields the decoded array, or Nothing if the slot is empty.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_CallsAsync(sCode, sTech, DT_Start, DT_End, Nothing)
        End Sub
        
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_CallsOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_CallsOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_CallsOperationCompleted
            End If
            ' Both Date values follow the xs:dateTime rules of the report operation, so their Kind
            ' affects what range the server sees.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End}, Me.Accounting_Payroll__Load_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Load_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Load_CallsCompleted(Me, New Accounting_Payroll__Load_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls__By_Loc", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Accounting_Payroll__Load_Calls__By_Loc(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_Calls__By_LocAsync(sCode, sLoc, DT_Start, DT_End, Nothing)
        End Sub
        
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted
            End If
            ' Same array shape as the blocking call, with the location string in the second slot.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End}, Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_Calls__By_LocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is raised through its own event, separate from the technician-based
                ' load, even though both return byte arrays.
                RaiseEvent Accounting_Payroll__Load_Calls__By_LocCompleted(Me, New Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Accounting_Payroll__Update_Call(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte) As Boolean
            ' The array is sent as given. The client does not validate its length or content, and
            ' an empty array still produces an element.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte)
            ' Forwards the byte array and a Nothing userState to the full overload.
            Me.Accounting_Payroll__Update_CallAsync(sCode, Call_Data, Nothing)
        End Sub
        
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal userState As Object)
            If (Me.Accounting_Payroll__Update_CallOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_CallOperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_CallOperationCompleted
            End If
            ' The array reference goes into the argument array, which the serializer reads when it
            ' writes the request.
            Me.InvokeAsync("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data}, Me.Accounting_Payroll__Update_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Update_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Update_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the Boolean outcome through the args type made for this
                ' operation.
                RaiseEvent Accounting_Payroll__Update_CallCompleted(Me, New Accounting_Payroll__Update_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Accounting_Payroll__Update_Call__v2(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte, ByVal Who__ID As String) As Boolean
            ' Argument order is code, data, then Who__ID, matching the declared parameters the
            ' serializer maps by position.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID})
            ' Unboxes the Boolean from the first result; as elsewhere, an empty slot would read as
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
