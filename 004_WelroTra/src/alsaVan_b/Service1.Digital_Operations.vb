' Exposes a set of remote SOAP operations as methods on a client proxy. Each operation has a
' blocking function that passes its arguments to the base class Invoke and casts the first element
' of the returned array to the declared type. Every operation except the last also has a pair of
' Async overloads. The short overload forwards a Nothing userState to the longer one, which builds
' and caches a SendOrPostCallback aimed at a private completion handler and starts the request
' through InvokeAsync. That handler wraps the InvokeCompletedEventArgs in an operation-specific
' event args object and raises the matching Completed event, but only if it has a subscriber. The
' name string given to Invoke and InvokeAsync must match the attributed function's name, and the
' argument array must follow its parameter order, because the base class finds the SOAP metadata
' by that name and serializes values by position.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/ot__Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' Invoke blocks the calling thread until the response arrives. It serializes the three
            ' strings as child elements of the wrapped request, in exactly this array order. A
            ' SOAP fault from the server surfaces here as a SoapException, and a transport failure
            ' as a WebException. Neither is caught, so both reach the caller.
            Dim results() As Object = Me.Invoke("ot__Load", New Object() {sCode, sCodeID, sKey})
            ' The returned array holds the operation's return value at index 0, followed by any
            ' ByRef values. A String result that arrives as Nothing stays Nothing after CType, so
            ' callers must allow for it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Passes Nothing as userState. Any ot__LoadCompleted handler therefore gets Nothing in
            ' UserState and cannot use that value to tell two overlapping ot__Load calls apart.
            Me.ot__LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous ot__Load call on this proxy
            ' instance and reused by later calls, which skip building a new one.
            If (Me.ot__LoadOperationCompleted Is Nothing) Then
                Me.ot__LoadOperationCompleted = AddressOf Me.Onot__LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later posts the completion callback
            ' through the synchronization context captured during this call, so a call started on
            ' a UI thread has its handler run on that thread. A non-Nothing userState should
            ' differ from the userState of every call still pending on this proxy, because the
            ' base class uses it as the key for tracking and for CancelAsync.
            Me.InvokeAsync("ot__Load", New Object() {sCode, sCodeID, sKey}, Me.ot__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes Object because SendOrPostCallback only passes Object. The base class supplies an
        ''' InvokeCompletedEventArgs as that argument.
        ''' </summary>
        Private Sub Onot__LoadOperationCompleted(ByVal arg As Object)
            ' ot__LoadCompletedEvent is the backing delegate that VB creates for the
            ' ot__LoadCompleted event. When no handler is attached it is Nothing, and the outcome
            ' of the call, including any error, is dropped without notice.
            If (Not (Me.ot__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array goes to the event args unconverted, together with Error,
                ' Cancelled and UserState. The cast to String therefore happens in that class, not
                ' here as in the blocking ot__Load.
                RaiseEvent ot__LoadCompleted(Me, New ot__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Fetch", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' Same request shape as ot__Load, but the arguments are Local_Code, JID and sWho, in
            ' that order. Because all three are String, swapping two entries in this array would
            ' compile and would send each value under the other parameter's element name.
            Dim results() As Object = Me.Invoke("Digital__Fetch", New Object() {Local_Code, JID, sWho})
            ' CType unboxes the Integer at index 0. If that slot held Nothing, VB conversion would
            ' give 0 instead of failing, so a zero here also covers that case.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__FetchAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__FetchOperationCompleted Is Nothing) Then
                Me.Digital__FetchOperationCompleted = AddressOf Me.OnDigital__FetchOperationCompleted
            End If
            ' This argument array must stay identical in order and length to the parameters of the
            ' blocking Digital__Fetch, because both calls look up the same method metadata by the
            ' name string.
            Me.InvokeAsync("Digital__Fetch", New Object() {Local_Code, JID, sWho}, Me.Digital__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__FetchOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the integer result of a Digital__FetchAsync call is discarded.
            ' A handler attached to Digital__FetchCompleted only after this point has passed is
            ' not invoked for that call.
            If (Not (Me.Digital__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied through unchanged, so a handler can
                ' check Error before reading the integer from Results.
                RaiseEvent Digital__FetchCompleted(Me, New Digital__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Fetch_Headsup", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch_Headsup(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' Same parameters and return type as Digital__Fetch. Only the name string here and in
            ' the InvokeAsync call below selects the other server operation, and both strings must
            ' match the function name Digital__Fetch_Headsup.
            Dim results() As Object = Me.Invoke("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__Fetch_HeadsupAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__Fetch_HeadsupOperationCompleted Is Nothing) Then
                Me.Digital__Fetch_HeadsupOperationCompleted = AddressOf Me.OnDigital__Fetch_HeadsupOperationCompleted
            End If
            ' The arguments travel in Local_Code, JID, sWho order, as in the blocking form. A
            ' non-Nothing userState comes back untouched in the event args, so the caller can
            ' match the event to its request.
            Me.InvokeAsync("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho}, Me.Digital__Fetch_HeadsupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Fetch_HeadsupOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Fetch_HeadsupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Receives the same four values as the other completion handlers in this class;
                ' only the event and the args type differ.
                RaiseEvent Digital__Fetch_HeadsupCompleted(Me, New Digital__Fetch_HeadsupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Nab_Data", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Nab_Data(ByVal Local_Code As String, ByVal Call_ID As String) As String
            ' Two-element request: Local_Code first, Call_ID second. The element names on the wire
            ' come from this function's parameter names, so renaming a parameter changes the
            ' request the server receives.
            Dim results() As Object = Me.Invoke("Digital__Nab_Data", New Object() {Local_Code, Call_ID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String)
            Me.Digital__Nab_DataAsync(Local_Code, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String, ByVal userState As Object)
            If (Me.Digital__Nab_DataOperationCompleted Is Nothing) Then
                Me.Digital__Nab_DataOperationCompleted = AddressOf Me.OnDigital__Nab_DataOperationCompleted
            End If
            ' Only two values are packed here, matching the two parameters of Digital__Nab_Data.
            ' This array must be kept in step with that function's signature.
            Me.InvokeAsync("Digital__Nab_Data", New Object() {Local_Code, Call_ID}, Me.Digital__Nab_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Nab_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Nab_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new Digital__Nab_DataCompletedEventArgs is built for each completion, so each
                ' raised event carries only its own call's results.
                RaiseEvent Digital__Nab_DataCompleted(Me, New Digital__Nab_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Accepted", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Accepted(ByVal Local_Code As String) As String
            ' Sends only Local_Code. CType does not merge an empty string with Nothing, so the
            ' caller sees whichever of the two the deserialized response held.
            Dim results() As Object = Me.Invoke("Digital__Accepted", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String)
            Me.Digital__AcceptedAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__AcceptedOperationCompleted Is Nothing) Then
                Me.Digital__AcceptedOperationCompleted = AddressOf Me.OnDigital__AcceptedOperationCompleted
            End If
            ' The delegate field is assigned just above when missing, so the callback handed to
            ' InvokeAsync here is set on this path.
            Me.InvokeAsync("Digital__Accepted", New Object() {Local_Code}, Me.Digital__AcceptedOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__AcceptedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__AcceptedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Digital__AcceptedCompleted with the untyped Results array; the String
                ' result sits at index 0 of that array.
                RaiseEvent Digital__AcceptedCompleted(Me, New Digital__AcceptedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Headers(ByVal Local_Code As String) As String
            ' Same single-string request and String result as Digital__Accepted; the two differ
            ' only in the operation name sent.
            Dim results() As Object = Me.Invoke("Digital__Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String)
            Me.Digital__HeadersAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__HeadersOperationCompleted Is Nothing) Then
                Me.Digital__HeadersOperationCompleted = AddressOf Me.OnDigital__HeadersOperationCompleted
            End If
            ' Completion of this call raises Digital__HeadersCompleted and no other event, because
            ' the delegate passed here points at OnDigital__HeadersOperationCompleted.
            Me.InvokeAsync("Digital__Headers", New Object() {Local_Code}, Me.Digital__HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__HeadersCompleted(Me, New Digital__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Headsup_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Headsup_Headers(ByVal Local_Code As String) As String
            ' The operation name has three underscores after Digital, and Invoke matches it
            ' against the function name character for character. It cannot be changed to the
            ' double-underscore form used elsewhere unless the function is renamed with it.
            Dim results() As Object = Me.Invoke("Digital___Headsup_Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String)
            Me.Digital___Headsup_HeadersAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital___Headsup_HeadersOperationCompleted Is Nothing) Then
                Me.Digital___Headsup_HeadersOperationCompleted = AddressOf Me.OnDigital___Headsup_HeadersOperationCompleted
            End If
            ' The same three-underscore name string must appear here, or the asynchronous path
            ' would not find this function's metadata.
            Me.InvokeAsync("Digital___Headsup_Headers", New Object() {Local_Code}, Me.Digital___Headsup_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Headsup_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Headsup_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Headsup_HeadersCompleted(Me, New Digital___Headsup_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Insert", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Insert(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single) As Boolean
            ' Loc is a Single, which stores whole numbers exactly only up to 16,777,216. A value
            ' of 16,777,217 would be rounded to 16,777,216 before it is serialized, so callers
            ' converting from Integer or Long should keep values within that range.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc})
            ' False is also what VB's CType yields if the slot at index 0 is Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single)
            Me.Digital_Fax__Posts__InsertAsync(Local_Code, User, PO, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__InsertOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__InsertOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__InsertOperationCompleted
            End If
            ' Packs Loc as a boxed Single, so the asynchronous request carries the same rounded
            ' value as the blocking one.
            Me.InvokeAsync("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc}, Me.Digital_Fax__Posts__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__InsertCompleted(Me, New Digital_Fax__Posts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Load(ByVal Local_Code As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The XmlElementAttribute with DataType base64Binary on the return value tells the
            ' serializer to decode the element's base64 text into raw bytes, so results(0) already
            ' holds a Byte array.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Load", New Object() {Local_Code})
            ' CType here is a reference conversion that does not copy the array. A Nothing slot
            ' yields a Nothing array, so callers should test for Nothing before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String)
            Me.Digital_Fax__Posts__LoadAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__LoadOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__LoadOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__LoadOperationCompleted
            End If
            ' On completion the decoded bytes arrive in the Results array of the event args
            ' instead of as a return value.
            Me.InvokeAsync("Digital_Fax__Posts__Load", New Object() {Local_Code}, Me.Digital_Fax__Posts__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__LoadCompleted(Me, New Digital_Fax__Posts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Delete(ByVal Local_Code As String, ByVal PO As String) As Boolean
            ' Sends Local_Code and then PO. The Boolean result comes back through the same CType
            ' path as Digital_Fax__Posts__Insert.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String)
            Me.Digital_Fax__Posts__DeleteAsync(Local_Code, PO, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__DeleteOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__DeleteOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__DeleteOperationCompleted
            End If
            ' Uses the same two-element layout as the blocking call and reports through
            ' Digital_Fax__Posts__DeleteCompleted.
            Me.InvokeAsync("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO}, Me.Digital_Fax__Posts__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__DeleteCompleted(Me, New Digital_Fax__Posts__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Get_PO", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO(ByVal Local_Code As String, ByVal JobID As String) As String
            ' JobID is a String, so any formatting of the identifier is up to the caller; the
            ' server receives exactly the characters given.
            Dim results() As Object = Me.Invoke("Digital___Get_PO", New Object() {Local_Code, JobID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String)
            Me.Digital___Get_POAsync(Local_Code, JobID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String, ByVal userState As Object)
            If (Me.Digital___Get_POOperationCompleted Is Nothing) Then
                Me.Digital___Get_POOperationCompleted = AddressOf Me.OnDigital___Get_POOperationCompleted
            End If
            Me.InvokeAsync("Digital___Get_PO", New Object() {Local_Code, JobID}, Me.Digital___Get_POOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Get_POOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_POCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Get_POCompleted(Me, New Digital___Get_POCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Get_PO__v2", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO__v2(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String) As String
            ' Adds sClub as a third element after JobID. Digital___Get_PO and this function name
            ' separate server operations, so changing one leaves the other's request unchanged.
            Dim results() As Object = Me.Invoke("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String)
            Me.Digital___Get_PO__v2Async(Local_Code, JobID, sClub, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String, ByVal userState As Object)
            If (Me.Digital___Get_PO__v2OperationCompleted Is Nothing) Then
                Me.Digital___Get_PO__v2OperationCompleted = AddressOf Me.OnDigital___Get_PO__v2OperationCompleted
            End If
            ' The argument array carries three values here, against two for Digital___Get_POAsync;
            ' each must match its own blocking function.
            Me.InvokeAsync("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub}, Me.Digital___Get_PO__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Get_PO__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_PO__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises its own event, separate from Digital___Get_POCompleted, so handlers for
                ' the two operations never receive each other's results.
                RaiseEvent Digital___Get_PO__v2Completed(Me, New Digital___Get_PO__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Unlike the Digital operations, sBox is the first element here and the code comes
            ' second. Loc_Id follows as a Single, with the same 16,777,216 exact-integer limit
            ' noted for Loc.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' Packs the values in sBox, sCode, Loc_Id order to match lsd__Save_Company_Info.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw Results to lsd__Save_Company_InfoCompletedEventArgs, where the
                ' String at index 0 is read.
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is passed ByRef. Its current value is sent, and the response carries a value
            ' back for it as well.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 holds the returned sBox because index 0 is reserved for the function result.
            ' Assigning it writes through to the caller's variable, so the value that was sent is
            ' replaced after a successful call. If Invoke throws, this line is not reached and the
            ' caller's sBox keeps its original value.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' sBox is ByVal on the async overloads, so the caller's variable is never updated. The
            ' returned value is only available in the Results array carried by the completion
            ' event args, after the function result.
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' Sends sBox as an input value, as the blocking form does. Index 1 of the eventual
            ' Results array holds the server's replacement.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both the String result and the returned sBox travel together in
                ' invokeArgs.Results, at indexes 0 and 1.
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same argument layout and String result as lsd__Save_Company_Info, with sBox passed
            ' ByVal, so nothing is written back.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' Uses the same three-element order as the blocking lsd__Save_Comp_Oth.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises lsd__Save_Comp_OthCompleted only when a handler is attached; otherwise
                ' the result and any error are dropped.
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same three-element layout as the other lsd__ save operations. This is the only
            ' blocking function in this class with no Async overloads beside it, so calls to it
            ' always block the calling thread.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            ' The String at index 0 is returned as deserialized; a Nothing value passes through
            ' CType unchanged.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
