' Client-side calls to a SOAP web service. Each synchronous method passes its operation name and
' arguments to SoapHttpClientProtocol.Invoke and casts the first element of the returned array to
' its own return type. The three operations with Async overloads follow one path: the short
' overload forwards Nothing as user state, the long overload creates its completion delegate on
' first use and starts InvokeAsync, and the completion handler repackages the outcome and raises
' the matching event. The Accounts_Payable operations use a different action namespace and are
' synchronous only.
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
        ''' The SOAP action, request and response namespaces, and the wrapped literal style must
        ''' match the service's contract exactly, or the server will not recognise the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pulsar/actions/Discount_Promotions__Load_All", RequestNamespace:="http://ws.example/pulsar/actions/", ResponseNamespace:="http://ws.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load_All(ByVal sCode As String) As String
            ' Invoke finds this method's metadata by the name string, so the string must equal the
            ' method name. Arguments are serialized in parameter order, and a server fault
            ' surfaces here as a thrown exception rather than a return value.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load_All", New Object() {sCode})
            ' The wrapped response carries a single return value at index 0. If the element is
            ' absent, CType of Nothing to String gives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' With no user state, handlers cannot tell overlapping calls to this operation apart.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String)
            Me.Discount_Promotions__Load_AllAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and then reused
            ' by every later call on this proxy instance.
            If (Me.Discount_Promotions__Load_AllOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Load_AllOperationCompleted = AddressOf Me.OnDiscount_Promotions__Load_AllOperationCompleted
            End If
            ' Returns at once. The outcome, including any error or cancellation, reaches callers
            ' only through the completed event.
            Me.InvokeAsync("Discount_Promotions__Load_All", New Object() {sCode}, Me.Discount_Promotions__Load_AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Load_AllOperationCompleted(ByVal arg As Object)
            ' This checks the event's backing field. With no subscriber, the result of the
            ' asynchronous call is discarded without notice.
            If (Not (Me.Discount_Promotions__Load_AllCompletedEvent) Is Nothing) Then
                ' The argument is always the InvokeCompletedEventArgs that InvokeAsync built for
                ' this call, so the cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancelled flag and user state are copied into the
                ' operation-specific event args without change.
                RaiseEvent Discount_Promotions__Load_AllCompleted(Me, New Discount_Promotions__Load_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pulsar/actions/CC__Check", RequestNamespace:="http://ws.example/pulsar/actions/", ResponseNamespace:="http://ws.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Check(ByVal sCode As String) As String
            ' Same pattern as the promotions call: one string in, and the first result element is
            ' cast to String.
            Dim results() As Object = Me.Invoke("CC__Check", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String)
            Me.CC__CheckAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String, ByVal userState As Object)
            ' Lazy, one-time delegate creation, as in the other asynchronous operations.
            If (Me.CC__CheckOperationCompleted Is Nothing) Then
                Me.CC__CheckOperationCompleted = AddressOf Me.OnCC__CheckOperationCompleted
            End If
            Me.InvokeAsync("CC__Check", New Object() {sCode}, Me.CC__CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__CheckOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached.
            If (Not (Me.CC__CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__CheckCompleted(Me, New CC__CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pulsar/actions/CC__Login", RequestNamespace:="http://ws.example/pulsar/actions/", ResponseNamespace:="http://ws.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Login(ByVal sCode As String) As String
            ' The code string is the only argument sent. The reply is returned as a String with no
            ' parsing.
            Dim results() As Object = Me.Invoke("CC__Login", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String)
            Me.CC__LoginAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is reused across calls, so several calls can be in flight and are told
            ' apart only by userState.
            If (Me.CC__LoginOperationCompleted Is Nothing) Then
                Me.CC__LoginOperationCompleted = AddressOf Me.OnCC__LoginOperationCompleted
            End If
            Me.InvokeAsync("CC__Login", New Object() {sCode}, Me.CC__LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__LoginOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the login outcome is dropped.
            If (Not (Me.CC__LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__LoginCompleted(Me, New CC__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts_Payable__GetData", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts_Payable__GetData(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLocs As String) As String
            ' Both Date values are serialized as XML date-time values. The location string is sent
            ' as given, and the service's reply comes back as one String.
            Dim results() As Object = Me.Invoke("Accounts_Payable__GetData", New Object() {sCode, dStart, dEnd, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts_Payable__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts_Payable__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' The code string and a data string are sent in that order.
            Dim results() As Object = Me.Invoke("Accounts_Payable__Insert", New Object() {sCode, sData})
            ' The first result element is converted with CType to Long. A missing or non-numeric
            ' value makes the conversion throw.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts_Payable__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts_Payable__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Uses the same argument order as Insert: code first, then data.
            Dim results() As Object = Me.Invoke("Accounts_Payable__Update", New Object() {sCode, sData})
            ' The Boolean reply is returned unchanged. This method adds no check of its own on
            ' failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts_Payable__Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts_Payable__Delete(ByVal sCode As String, ByVal lUID As Long) As Boolean
            ' The Long identifier is serialized as an XML long next to the code string.
            Dim results() As Object = Me.Invoke("Accounts_Payable__Delete", New Object() {sCode, lUID})
            ' The reply is cast to Boolean as at the update call. A missing element converts to
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
