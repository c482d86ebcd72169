' Calls operations of a remote SOAP web service through the base SoapHttpClientProtocol, with one
' group of members for each operation. Each operation has a blocking function that sends its
' arguments with Invoke and casts the first returned element to the declared type. It also has two
' asynchronous overloads; the shorter one forwards to the longer one with a null user state. The
' longer overload creates a completion delegate on first use, caches it in a field for later
' calls, and starts InvokeAsync. When the reply arrives, a private handler wraps the outcome into
' an event args object for that operation and raises its completed event. Both paths find the
' operation by its string name, so that string must match the name of the synchronous method
' carrying the SOAP attribute.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/run_me_bitch", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function run_me_bitch() As String
            ' Invoke looks up the method of this class with this name and reads its
            ' SoapDocumentMethod attribute and parameters to build the request, so renaming the
            ' function without changing this string and the matching InvokeAsync string breaks the
            ' call. New Object(-1) {} has an upper bound of -1, so it is an empty array, which
            ' fits an operation with no parameters.
            Dim results() As Object = Me.Invoke("run_me_bitch", New Object(-1) {})
            ' Invoke throws on a SOAP fault or transport error, so this line runs only after a
            ' reply was read. Element 0 is the return value, and with Option Strict Off the cast
            ' to String happens at run time.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub run_me_bitchAsync()
            ' Passing Nothing as user state means this call can't be told apart from others in the
            ' completed event or cancelled on its own. Several calls with a null state may be
            ' pending at once.
            Me.run_me_bitchAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub run_me_bitchAsync(ByVal userState As Object)
            ' The delegate is built once and kept in the field, so every later async call of this
            ' operation reuses the same callback. If two threads race here, each assigns a
            ' delegate to the same handler.
            If (Me.run_me_bitchOperationCompleted Is Nothing) Then
                Me.run_me_bitchOperationCompleted = AddressOf Me.Onrun_me_bitchOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class captures the caller's synchronization
            ' context for this call and posts the callback to it, so a call started on a UI thread
            ' raises its completed event on that thread. A non-null userState must not equal the
            ' state of a call that is still pending, or InvokeAsync refuses it.
            Me.InvokeAsync("run_me_bitch", New Object(-1) {}, Me.run_me_bitchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that the base class builds after a reply, an error
        ''' or a cancellation. This is the only way results started by run_me_bitchAsync reach
        ''' callers.
        ''' </summary>
        Private Sub Onrun_me_bitchOperationCompleted(ByVal arg As Object)
            ' Checking the event's backing delegate skips building the args object when no handler
            ' is subscribed. An async call with no listener therefore drops its outcome, including
            ' any error.
            If (Not (Me.run_me_bitchCompletedEvent) Is Nothing) Then
                ' The argument arrives typed as Object because the callback is a general-purpose
                ' delegate. For calls started through InvokeAsync it carries
                ' InvokeCompletedEventArgs, so this cast matches.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. Handlers should
                ' check Error and Cancelled before reading results, and they match replies to
                ' requests through the UserState they supplied.
                RaiseEvent run_me_bitchCompleted(Me, New run_me_bitchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_account__Signup", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup() As String
            ' This operation takes no parameters either, so an empty argument array is sent. The
            ' string must stay equal to the function name, as for every operation here.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object(-1) {})
            ' The reply's string comes back in element 0. If the reply omits that element, the
            ' deserializer can leave it as Nothing, so callers should be ready for Nothing as well
            ' as text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync()
            ' Forwards with a null user state; see the longer overload for how completion is
            ' reported.
            Me.pulsar_account__SignupAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal userState As Object)
            ' This is the same one-time creation of the callback delegate, cached for later async
            ' calls of this operation.
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' The completed event for this operation is raised only by the handler below, and only
            ' when someone has subscribed to it.
            Me.InvokeAsync("pulsar_account__Signup", New Object(-1) {}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion data into the event args type for this operation.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of the call is discarded here.
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are forwarded as received; Results holds the reply's string at
                ' index 0 when no error occurred.
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar__Special_Accounts_Assign", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar__Special_Accounts_Assign(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String) As Boolean
            ' Invoke matches array entries to the method's parameters by position. {sCode, sBox,
            ' sLocs} becomes the sCode, sBox and sLocs request elements, so swapping two entries
            ' sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs})
            ' results(0) holds the deserialized Boolean boxed as Object, and CType unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String)
            ' The three arguments pass through unchanged, with Nothing as the user state.
            Me.pulsar__Special_Accounts_AssignAsync(sCode, sBox, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String, ByVal userState As Object)
            ' The cached delegate is shared by every async call of this operation on this proxy
            ' instance.
            If (Me.pulsar__Special_Accounts_AssignOperationCompleted Is Nothing) Then
                Me.pulsar__Special_Accounts_AssignOperationCompleted = AddressOf Me.Onpulsar__Special_Accounts_AssignOperationCompleted
            End If
            ' The argument array is built now, in the same order as the synchronous call. The
            ' values sent are the ones the caller passed at this moment.
            Me.InvokeAsync("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs}, Me.pulsar__Special_Accounts_AssignOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async Special_Accounts_Assign request finishes, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub Onpulsar__Special_Accounts_AssignOperationCompleted(ByVal arg As Object)
            ' Skips building event args when there are no handlers.
            If (Not (Me.pulsar__Special_Accounts_AssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer, when present, sits at index 0 of Results.
                RaiseEvent pulsar__Special_Accounts_AssignCompleted(Me, New pulsar__Special_Accounts_AssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_Get_Disputed", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_Get_Disputed(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' oLoc is a Single, so any value the caller had was already rounded to about seven
            ' significant digits before it is serialized. For example, 16777217 arrives as
            ' 16777216. iMonth and iYear are sent as given; nothing here checks their ranges, so a
            ' month of 13 reaches the server unchanged.
            Dim results() As Object = Me.Invoke("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear})
            ' The returned string is handed back as-is; any structure inside it is for the caller
            ' to parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer)
            ' Forwards location, month and year with a null user state.
            Me.pulsar_Get_DisputedAsync(oLoc, iMonth, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' Lazily creates the completion delegate for Get_Disputed, as the other operations do.
            If (Me.pulsar_Get_DisputedOperationCompleted Is Nothing) Then
                Me.pulsar_Get_DisputedOperationCompleted = AddressOf Me.Onpulsar_Get_DisputedOperationCompleted
            End If
            ' The parameter order must stay oLoc, iMonth, iYear to match the synchronous method's
            ' signature, which Invoke and InvokeAsync both use to name the request elements.
            Me.InvokeAsync("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear}, Me.pulsar_Get_DisputedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished Get_Disputed call into a pulsar_Get_DisputedCompleted event.
        ''' </summary>
        Private Sub Onpulsar_Get_DisputedOperationCompleted(ByVal arg As Object)
            ' Nothing happens when no handler is attached.
            If (Not (Me.pulsar_Get_DisputedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler match this reply to the call that started it.
                RaiseEvent pulsar_Get_DisputedCompleted(Me, New pulsar_Get_DisputedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS_Scheduled_New", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date) As Boolean
            ' Four values are sent in order. oScheduled is a Date, which the XML serializer writes
            ' as a dateTime string; the value's Kind can affect whether a time-zone offset is
            ' written.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled})
            ' Unboxes the Boolean reply from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date)
            ' Passes the four values through with a null user state.
            Me.pulsar_LS_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal userState As Object)
            ' Creates the callback once and reuses it afterwards.
            If (Me.pulsar_LS_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_NewOperationCompleted
            End If
            ' The array is built here with the same positional order as the synchronous call.
            Me.InvokeAsync("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled}, Me.pulsar_LS_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Scheduled_New async calls.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_NewOperationCompleted(ByVal arg As Object)
            ' Returns silently when nobody listens.
            If (Not (Me.pulsar_LS_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of a usable result when the request or reply failed.
                RaiseEvent pulsar_LS_Scheduled_NewCompleted(Me, New pulsar_LS_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS__Set_Action", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Action(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Two parameters, a Single location and a code string, in this order. A Single carries
            ' the same precision limit as in Get_Disputed.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Action", New Object() {oLoc, sCode})
            ' The reply is a string, returned uncast beyond the conversion from Object.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Null user state, so results can't be singled out by state.
            Me.pulsar_LS__Set_ActionAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' One-time setup of the cached completion delegate.
            If (Me.pulsar_LS__Set_ActionOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_ActionOperationCompleted = AddressOf Me.Onpulsar_LS__Set_ActionOperationCompleted
            End If
            ' Starts the request and returns immediately; the outcome arrives through the
            ' completed event.
            Me.InvokeAsync("pulsar_LS__Set_Action", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_ActionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports Set_Action completion to subscribers.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_ActionOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before any work is done.
            If (Not (Me.pulsar_LS__Set_ActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base class's results, error, cancel flag and state into the
                ' operation's own args type.
                RaiseEvent pulsar_LS__Set_ActionCompleted(Me, New pulsar_LS__Set_ActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS__Set_Tech", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Tech(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long) As String
            ' lID is a Long, so the full 64-bit value is sent. The order sCode, sTech, lID must
            ' match the parameter list.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID})
            ' Returns the reply string from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long)
            ' Forwards code, tech and id with no user state.
            Me.pulsar_LS__Set_TechAsync(sCode, sTech, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is built only when this field is still empty.
            If (Me.pulsar_LS__Set_TechOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_TechOperationCompleted = AddressOf Me.Onpulsar_LS__Set_TechOperationCompleted
            End If
            ' Uses the same argument order as the synchronous Set_Tech call.
            Me.InvokeAsync("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID}, Me.pulsar_LS__Set_TechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Set_Tech.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_TechOperationCompleted(ByVal arg As Object)
            ' No handlers means no event args are created.
            If (Not (Me.pulsar_LS__Set_TechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the reply string through Results when Error is empty.
                RaiseEvent pulsar_LS__Set_TechCompleted(Me, New pulsar_LS__Set_TechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS__Set_Quote", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Quote(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long) As String
            ' Has the same shape as Set_Tech: two strings followed by a 64-bit id, sent by
            ' position.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID})
            ' Casts the reply element to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long)
            ' Forwards with a null user state.
            Me.pulsar_LS__Set_QuoteAsync(sCode, sQuote, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long, ByVal userState As Object)
            ' Creates the cached callback on first async use.
            If (Me.pulsar_LS__Set_QuoteOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_QuoteOperationCompleted = AddressOf Me.Onpulsar_LS__Set_QuoteOperationCompleted
            End If
            ' The array order sCode, sQuote, lID mirrors the synchronous signature.
            Me.InvokeAsync("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID}, Me.pulsar_LS__Set_QuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Set_Quote.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_QuoteOperationCompleted(ByVal arg As Object)
            ' Exits early when unsubscribed.
            If (Not (Me.pulsar_LS__Set_QuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion data unchanged.
                RaiseEvent pulsar_LS__Set_QuoteCompleted(Me, New pulsar_LS__Set_QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS__Set_Notes", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Notes(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Takes the same pair of arguments as Set_Action, a location and a code. The location
            ' is rounded to Single before sending.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Notes", New Object() {oLoc, sCode})
            ' Returns the server's string reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Null user state overload.
            Me.pulsar_LS__Set_NotesAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' The callback is cached for reuse across calls.
            If (Me.pulsar_LS__Set_NotesOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_NotesOperationCompleted = AddressOf Me.Onpulsar_LS__Set_NotesOperationCompleted
            End If
            ' Sends the same two values, in order, asynchronously.
            Me.InvokeAsync("pulsar_LS__Set_Notes", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Set_Notes.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_NotesOperationCompleted(ByVal arg As Object)
            ' With no listener the outcome is dropped.
            If (Not (Me.pulsar_LS__Set_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go to the handler as received.
                RaiseEvent pulsar_LS__Set_NotesCompleted(Me, New pulsar_LS__Set_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/pulsar_LS_Scheduled_Get", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_Get(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Sends location and code, in that order.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode})
            ' The reply comes back as a string from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Forwards with Nothing as the user state.
            Me.pulsar_LS_Scheduled_GetAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' Builds the completion delegate once.
            If (Me.pulsar_LS_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_GetOperationCompleted
            End If
            ' Starts the async call with the cached callback.
            Me.InvokeAsync("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode}, Me.pulsar_LS_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Scheduled_Get.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_GetOperationCompleted(ByVal arg As Object)
            ' Skips the work when unsubscribed.
            If (Not (Me.pulsar_LS_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the four completion values to subscribers.
                RaiseEvent pulsar_LS_Scheduled_GetCompleted(Me, New pulsar_LS_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/misc_ServerTime", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_ServerTime() As Date
            ' Takes no parameters. The returned Date is the server's clock when it replied, so by
            ' the time the caller reads it, the value lags real time by the network delay.
            Dim results() As Object = Me.Invoke("misc_ServerTime", New Object(-1) {})
            ' Unboxes the deserialized Date from element 0.
            Return CType(results(0),Date)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_ServerTimeAsync()
            ' Forwards with no user state.
            Me.misc_ServerTimeAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_ServerTimeAsync(ByVal userState As Object)
            ' Creates the completion delegate for this operation on first use.
            If (Me.misc_ServerTimeOperationCompleted Is Nothing) Then
                Me.misc_ServerTimeOperationCompleted = AddressOf Me.Onmisc_ServerTimeOperationCompleted
            End If
            ' Sends an empty argument array, matching the parameterless signature.
            Me.InvokeAsync("misc_ServerTime", New Object(-1) {}, Me.misc_ServerTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ServerTime.
        ''' </summary>
        Private Sub Onmisc_ServerTimeOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed, nothing is raised.
            If (Not (Me.misc_ServerTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the time through Results when no error occurred.
                RaiseEvent misc_ServerTimeCompleted(Me, New misc_ServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/misc_Models_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Models_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two strings are sent in the order sCode, sCodeID.
            Dim results() As Object = Me.Invoke("misc_Models_Load", New Object() {sCode, sCodeID})
            ' Returns the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Null user state overload.
            Me.misc_Models_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The cached delegate is set only once.
            If (Me.misc_Models_LoadOperationCompleted Is Nothing) Then
                Me.misc_Models_LoadOperationCompleted = AddressOf Me.Onmisc_Models_LoadOperationCompleted
            End If
            ' Uses the same positional order as the synchronous call.
            Me.InvokeAsync("misc_Models_Load", New Object() {sCode, sCodeID}, Me.misc_Models_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Models_Load.
        ''' </summary>
        Private Sub Onmisc_Models_LoadOperationCompleted(ByVal arg As Object)
            ' Exits when unsubscribed.
            If (Not (Me.misc_Models_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion data unchanged.
                RaiseEvent misc_Models_LoadCompleted(Me, New misc_Models_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/misc_Makes_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Makes_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Has the same argument shape as Models_Load, sent by position.
            Dim results() As Object = Me.Invoke("misc_Makes_Load", New Object() {sCode, sCodeID})
            ' Returns the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with Nothing as the user state.
            Me.misc_Makes_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Creates the callback on first async use.
            If (Me.misc_Makes_LoadOperationCompleted Is Nothing) Then
                Me.misc_Makes_LoadOperationCompleted = AddressOf Me.Onmisc_Makes_LoadOperationCompleted
            End If
            ' Starts the async request.
            Me.InvokeAsync("misc_Makes_Load", New Object() {sCode, sCodeID}, Me.misc_Makes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Makes_Load.
        ''' </summary>
        Private Sub Onmisc_Makes_LoadOperationCompleted(ByVal arg As Object)
            ' Returns early with no subscriber.
            If (Not (Me.misc_Makes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancel flag and state through.
                RaiseEvent misc_Makes_LoadCompleted(Me, New misc_Makes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Login_Check", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Check(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByRef sName As String) As String
            ' sName is ByRef, so its current value goes out as the fourth request element and the
            ' reply carries a new value back for it.
            Dim results() As Object = Me.Invoke("Login_Check", New Object() {sUser, sPassword, Local_Code, sName})
            ' Element 0 holds the return value, and later elements hold ByRef parameters in
            ' declaration order. sName is the only ByRef parameter, so it is at index 1, and it is
            ' written to the caller's variable before the return value is cast.
            sName = CType(results(1),String)
            ' The function's own result is the string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String)
            ' Here sName is ByVal, so the caller's variable is never updated. The returned name is
            ' only available inside the completed event's Results, at index 1.
            Me.Login_CheckAsync(sUser, sPassword, Local_Code, sName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String, ByVal userState As Object)
            ' Caches the completion delegate for Login_Check.
            If (Me.Login_CheckOperationCompleted Is Nothing) Then
                Me.Login_CheckOperationCompleted = AddressOf Me.OnLogin_CheckOperationCompleted
            End If
            ' Sends the four values in the same order as the synchronous call, including the
            ' outgoing sName.
            Me.InvokeAsync("Login_Check", New Object() {sUser, sPassword, Local_Code, sName}, Me.Login_CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Login_Check.
        ''' </summary>
        Private Sub OnLogin_CheckOperationCompleted(ByVal arg As Object)
            ' Skips when nobody listens.
            If (Not (Me.Login_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds both the return string and the returned sName, in that order.
                RaiseEvent Login_CheckCompleted(Me, New Login_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/times_Version", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Version(ByVal iVer As Integer) As Boolean
            ' Sends one Integer and expects a Boolean back.
            Dim results() As Object = Me.Invoke("times_Version", New Object() {iVer})
            ' Unboxes the Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer)
            ' Forwards iVer with no user state.
            Me.times_VersionAsync(iVer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer, ByVal userState As Object)
            ' Builds the cached callback once.
            If (Me.times_VersionOperationCompleted Is Nothing) Then
                Me.times_VersionOperationCompleted = AddressOf Me.Ontimes_VersionOperationCompleted
            End If
            ' The single-element array carries iVer.
            Me.InvokeAsync("times_Version", New Object() {iVer}, Me.times_VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for times_Version.
        ''' </summary>
        Private Sub Ontimes_VersionOperationCompleted(ByVal arg As Object)
            ' Returns when unsubscribed.
            If (Not (Me.times_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer is at Results index 0 when no error occurred.
                RaiseEvent times_VersionCompleted(Me, New times_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/times_Username", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Username(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Sends two strings in the order sCode, sCodeID.
            Dim results() As Object = Me.Invoke("times_Username", New Object() {sCode, sCodeID})
            ' Returns the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with a null user state.
            Me.times_UsernameAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' As for every other operation, the delegate is created only if the field is empty.
            If (Me.times_UsernameOperationCompleted Is Nothing) Then
                Me.times_UsernameOperationCompleted = AddressOf Me.Ontimes_UsernameOperationCompleted
            End If
            ' The cached delegate receives the completion data when the request finishes.
            Me.InvokeAsync("times_Username", New Object() {sCode, sCodeID}, Me.times_UsernameOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
