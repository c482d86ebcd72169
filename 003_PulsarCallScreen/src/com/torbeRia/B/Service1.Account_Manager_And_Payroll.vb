' Calls remote SOAP operations that save calls, run and delete reports, maintain sub-items, and
' load or update payroll call data. Each operation has a blocking function that sends its
' arguments through the inherited Invoke and casts the first returned value to the declared type.
' Most operations also have two asynchronous overloads and a private completion handler. The short
' overload forwards with no user state. The long overload stores a callback delegate in a
' per-operation field the first time it runs and passes it to InvokeAsync. The handler then turns
' the outcome into the matching Completed event, so callers must subscribe to that event before
' starting an asynchronous call.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Save_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Save_Call(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' Invoke finds this operation's SOAP metadata by the name string, so the string must
            ' match the function's own name. The array elements are matched to the declared
            ' parameters by position. Under the wrapped literal style each value travels as a
            ' child element named after its parameter, so renaming a parameter or reordering the
            ' array changes what the server receives.
            Dim results() As Object = Me.Invoke("AccMgr__Save_Call", New Object() {sCode, sData, lID})
            ' The response is deserialized into an object array whose first slot holds the
            ' operation's return value. A SOAP fault comes out of Invoke as an exception instead,
            ' so this cast is not reached in that case.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Passing Nothing as the user state lets several calls of this operation be
            ' outstanding at once, but the Completed handler then cannot tell their results apart
            ' by state.
            Me.AccMgr__Save_CallAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call of this operation
            ' and reused for every later call on the same proxy instance.
            If (Me.AccMgr__Save_CallOperationCompleted Is Nothing) Then
                Me.AccMgr__Save_CallOperationCompleted = AddressOf Me.OnAccMgr__Save_CallOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. When it
            ' finishes, the stored callback is posted through the synchronization context captured
            ' at this call, so in a Windows Forms or WPF caller the Completed event runs on the
            ' thread that started the call.
            Me.InvokeAsync("AccMgr__Save_Call", New Object() {sCode, sData, lID}, Me.AccMgr__Save_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome as a plain Object because the callback is a SendOrPostCallback
        ''' delegate, which takes a single untyped argument.
        ''' </summary>
        Private Sub OnAccMgr__Save_CallOperationCompleted(ByVal arg As Object)
            ' Is binds tighter than Not in Visual Basic, so this checks that the event's hidden
            ' backing field holds at least one handler. With no handler attached, the result and
            ' any error of the call are dropped without notice.
            If (Not (Me.AccMgr__Save_CallCompletedEvent) Is Nothing) Then
                ' The argument is the InvokeCompletedEventArgs built by InvokeAsync, which carries
                ' the results array, any exception, the cancelled flag and the user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are copied into operation-specific event args that give typed
                ' access to the result. Me is passed as the sender, so one handler shared by
                ' several proxies can tell them apart.
                RaiseEvent AccMgr__Save_CallCompleted(Me, New AccMgr__Save_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del(ByVal sCode As String, ByVal sLocs As String) As String
            ' Like every operation in this class, sCode is sent first and unchanged. sLocs goes
            ' out as one string element, so any list it holds is packed and unpacked by the two
            ' ends, not here.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del", New Object() {sCode, sLocs})
            ' A missing or nil return element deserializes to Nothing, so callers should not
            ' assume the String always holds text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.AccMgr__Report__DelAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field, so starting this operation never
            ' touches the Save_Call callback, and the two complete through separate handlers and
            ' events.
            If (Me.AccMgr__Report__DelOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__DelOperationCompleted = AddressOf Me.OnAccMgr__Report__DelOperationCompleted
            End If
            ' The asynchronous overloads carry no SOAP attribute of their own. InvokeAsync reuses
            ' the blocking function's metadata through the name string, so this array must list
            ' the same values in the same order as that function does.
            Me.InvokeAsync("AccMgr__Report__Del", New Object() {sCode, sLocs}, Me.AccMgr__Report__DelOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__DelOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__DelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This runs once the request has finished, failed or been cancelled, so a handler
                ' should check Error and Cancelled before reading the result.
                RaiseEvent AccMgr__Report__DelCompleted(Me, New AccMgr__Report__DelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Del_yr", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del_yr(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' iYear is sent as an XML int. The full Integer range is accepted here, and no check
            ' on the year is made before sending.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            ' Delegates to the overload below with Nothing as the state, so both overloads share
            ' one path into InvokeAsync.
            Me.AccMgr__Report__Del_yrAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__Del_yrOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__Del_yrOperationCompleted = AddressOf Me.OnAccMgr__Report__Del_yrOperationCompleted
            End If
            ' If a non-Nothing userState is still in use by a pending call on this proxy,
            ' InvokeAsync throws an ArgumentException instead of queueing a second call. Give each
            ' concurrent call its own state object, or pass Nothing.
            Me.InvokeAsync("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__Del_yrOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__Del_yrOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__Del_yrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' New event args are built for each completion, so a handler may keep them without
                ' a later call overwriting the values.
                RaiseEvent AccMgr__Report__Del_yrCompleted(Me, New AccMgr__Report__Del_yrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__BadDebt", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__BadDebt(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' Takes the same three values as AccMgr__Report__Del_yr. Only the action name in the
            ' attribute and the Invoke string tell the two requests apart on the wire, so both
            ' must change together when copying one call to make another.
            Dim results() As Object = Me.Invoke("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            Me.AccMgr__Report__BadDebtAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.AccMgr__Report__BadDebtOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__BadDebtOperationCompleted = AddressOf Me.OnAccMgr__Report__BadDebtOperationCompleted
            End If
            ' The argument array mirrors the blocking call's array element for element. A mismatch
            ' here would send different data through the async path than through the blocking one.
            Me.InvokeAsync("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__BadDebtOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__BadDebtOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__BadDebtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results stays in the untyped array passed on here. The Completed event args, not
                ' this handler, turn it into a String for the subscriber.
                RaiseEvent AccMgr__Report__BadDebtCompleted(Me, New AccMgr__Report__BadDebtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__Report__Old", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Old(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Both dates go out as XML dateTime values, and each Date's Kind decides whether an
            ' offset or UTC marker is written. So a local time and a UTC time with equal ticks can
            ' reach the server as different instants. No check is made that dStart comes before
            ' dEnd.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.AccMgr__Report__OldAsync(sCode, sLocs, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.AccMgr__Report__OldOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__OldOperationCompleted = AddressOf Me.OnAccMgr__Report__OldOperationCompleted
            End If
            ' The two dates keep their positions from the blocking call. Swapping them here would
            ' pass silently, because both elements share the Date type.
            Me.InvokeAsync("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd}, Me.AccMgr__Report__OldOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Report__OldOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__OldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Report__OldCompleted(Me, New AccMgr__Report__OldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Fetch", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Fetch(ByVal sCode As String, ByVal lCallID As Long) As String
            ' lCallID is a 64-bit Long and is sent as an XML long, so IDs beyond the Integer range
            ' pass through unchanged.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.AccMgr__SubItems__FetchAsync(sCode, lCallID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.AccMgr__SubItems__FetchOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__FetchOperationCompleted = AddressOf Me.OnAccMgr__SubItems__FetchOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID}, Me.AccMgr__SubItems__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender and the copied user state let a form that fetches sub-items for
                ' several calls match each reply to its request.
                RaiseEvent AccMgr__SubItems__FetchCompleted(Me, New AccMgr__SubItems__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' The call ID is not needed here; the sub-item's own lID picks the row to remove.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Delete", New Object() {sCode, lID})
            ' A False reply does not raise an exception, so callers must test the returned Boolean
            ' to learn whether the delete took effect.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            Me.AccMgr__SubItems__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.AccMgr__SubItems__DeleteOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__DeleteOperationCompleted = AddressOf Me.OnAccMgr__SubItems__DeleteOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Delete", New Object() {sCode, lID}, Me.AccMgr__SubItems__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__DeleteCompleted(Me, New AccMgr__SubItems__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Update(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Boolean
            ' oOwe is a Double, so amounts travel as binary floating point. For example, 0.1 has
            ' no exact Double form and is sent as its nearest representable value.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe})
            ' As with the delete, the outcome is reported only through this Boolean, and an
            ' unsuccessful update comes back as False rather than as an exception.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__UpdateAsync(sCode, lID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__UpdateOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__UpdateOperationCompleted = AddressOf Me.OnAccMgr__SubItems__UpdateOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__UpdateCompleted(Me, New AccMgr__SubItems__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/AccMgr__SubItems__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Long
            ' Unlike the update, this takes the parent call's lCallID instead of a sub-item ID,
            ' and it returns a Long instead of a Boolean.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe})
            ' The first slot holds a boxed Long, so this cast is a direct unbox with no narrowing.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            Me.AccMgr__SubItems__InsertAsync(sCode, lCallID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            If (Me.AccMgr__SubItems__InsertOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__InsertOperationCompleted = AddressOf Me.OnAccMgr__SubItems__InsertOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__SubItems__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__SubItems__InsertCompleted(Me, New AccMgr__SubItems__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The return element is declared base64Binary, so the reply text is base64-decoded
            ' into bytes. For example, the text AQID becomes the three bytes 1, 2 and 3. What
            ' those bytes encode is left to the caller.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_CallsAsync(sCode, sTech, DT_Start, DT_End, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_CallsOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_CallsOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_CallsOperationCompleted
            End If
            ' Four values go out in the same order as the blocking call, with sTech in second
            ' place, where the By_Loc variant puts sLoc.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End}, Me.Accounting_Payroll__Load_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Load_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Load_CallsCompleted(Me, New Accounting_Payroll__Load_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Load_Calls__By_Loc", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls__By_Loc(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Has the same shape as Accounting_Payroll__Load_Calls but sends sLoc in place of
            ' sTech. The element name on the wire follows the parameter name, so the two are not
            ' interchangeable.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            Me.Accounting_Payroll__Load_Calls__By_LocAsync(sCode, sLoc, DT_Start, DT_End, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            If (Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted
            End If
            ' The date range is passed as given, so the same Kind rules for dateTime serialization
            ' apply as in the blocking call.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End}, Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_Calls__By_LocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Load_Calls__By_LocCompleted(Me, New Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte) As Boolean
            ' The attribute on Call_Data makes the bytes travel as base64 text, which grows them
            ' by about a third: 300 bytes become 400 characters in the request.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte)
            Me.Accounting_Payroll__Update_CallAsync(sCode, Call_Data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal userState As Object)
            If (Me.Accounting_Payroll__Update_CallOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_CallOperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_CallOperationCompleted
            End If
            ' The byte array goes into the parameter array by reference, so changing its contents
            ' before the background request is serialized can change what is sent.
            Me.InvokeAsync("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data}, Me.Accounting_Payroll__Update_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounting_Payroll__Update_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Update_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome reaches the subscriber through the Completed event args
                ' built here, the same way as in the other handlers.
                RaiseEvent Accounting_Payroll__Update_CallCompleted(Me, New Accounting_Payroll__Update_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounting_Payroll__Update_Call__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call__v2(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte, ByVal Who__ID As String) As Boolean
            ' Sends the same base64 payload as Accounting_Payroll__Update_Call, plus Who__ID as a
            ' third string element, under its own action name.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID})
            ' As with the other Boolean operations, a False reply is returned normally and only a
            ' SOAP fault raises an exception.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
