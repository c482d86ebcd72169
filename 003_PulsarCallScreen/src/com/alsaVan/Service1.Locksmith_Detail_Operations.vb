' Client-side SOAP proxy calls for a family of remote operations that each send the same three
' values (two strings and a Single) and get a string back. Each operation has a blocking form and
' asynchronous forms. The blocking form calls Invoke and casts the reply array. The asynchronous
' form calls InvokeAsync and reports later through a private completion handler that raises a
' typed Completed event. The Load operations also return a second string that overwrites the
' caller's sBox, while the Save operations return only one value. Each asynchronous form stores
' its completion callback lazily in its own field, so the first call creates it and later calls
' reuse it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous Digital___Get_PO__v2 call finishes; InvokeAsync passes the
        ''' outcome as a plain Object, which is why the cast below is needed.
        ''' </summary>
        Private Sub OnDigital___Get_PO__v2OperationCompleted(ByVal arg As Object)
            ' Digital___Get_PO__v2CompletedEvent is the hidden backing field VB creates for the
            ' event, so testing it for Nothing skips building the argument object when no handler
            ' is attached.
            If (Not (Me.Digital___Get_PO__v2CompletedEvent) Is Nothing) Then
                ' SoapHttpClientProtocol hands its completion callback an
                ' InvokeCompletedEventArgs, so this cast holds for callbacks started through
                ' InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged, so a failed
                ' or cancelled call still raises the event, carrying the exception or the
                ' cancelled flag instead of a reply.
                RaiseEvent Digital___Get_PO__v2Completed(Me, New Digital___Get_PO__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With document/literal wrapped, the parameters travel as child elements named sBox, sCode
        ''' and Loc_Id inside one element named after the operation. Renaming a parameter therefore
        ''' changes the XML the service receives. The first string is sent as the SOATorbeRia header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the literal must
            ' stay identical to the method name. Values are matched by position, so the array
            ' order sBox, sCode, Loc_Id must match the declared parameters. Loc_Id is a Single, so
            ' whole numbers above 16,777,216 are not all exact: 16,777,217 is stored as 16,777,216
            ' before it is sent.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' A SOAP fault from the server is thrown by Invoke as a SoapException, so this line
            ' runs only on a normal reply, where results(0) holds the operation's return value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so the completion args report UserState as Nothing;
        ''' callers running several saves at once should use the four-argument overload to tell them
        ''' apart.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the reply arrives later through lsd__Save_Company_InfoCompleted, and
        ''' userState is returned unchanged in those event args.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback delegate is created only on first use and kept in a field, so repeated
            ' calls share one delegate instead of allocating a new one each time.
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' The operation name and argument order must match the synchronous method, since
            ' InvokeAsync resolves the same SOAP metadata by this name.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous save; it turns the untyped outcome into the
        ''' operation's own event args.
        ''' </summary>
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            ' Checks the event's hidden backing field, so nothing is built or raised while no
            ' handler is subscribed.
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call reaches handlers through Error here rather than as an exception
                ' thrown from the Async method.
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped, literal layout as the save, but the reply carries two values: the return
        ''' value and a new value for sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox goes out with its current value. If Invoke throws, the two lines below never
            ' run and the caller's sBox keeps its original value.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' results(0) is the return value and results(1) is the ByRef parameter's returned
            ' value, so these indexes must not be swapped. For example, a reply of {"A", "B"}
            ' returns "A" and leaves sBox holding "B".
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous overloads take sBox by value, so the caller's variable is never
        ''' overwritten; the returned second string stays in the results array handed to the
        ''' Completed event args.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored callback after the first call; the field is shared by every
        ''' asynchronous lsd__Load_Company_Info call on this proxy instance.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' The call is matched to its completion only by the userState passed here, since the
            ' callback field is the same for all outstanding calls.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives both values of the Load reply inside invokeArgs.Results, in the same order the
        ''' synchronous form reads them.
        ''' </summary>
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                ' The argument is cast without a type check, so this handler must only be
                ' registered as an InvokeAsync callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as the other saves: three inputs, one returned string, and nothing
        ''' written back to the caller's variables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The literal name must follow any rename of this method, or Invoke cannot find its
            ' SOAP metadata.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state to the four-argument overload.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily creates the completion delegate once per proxy instance, then reuses it on
            ' every later call.
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' Sends the same three values, in the same order, as the blocking lsd__Save_Comp_Oth.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached to lsd__Save_Comp_OthCompleted.
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are carried over, so subscribers learn of failure from the
                ' args rather than from an exception.
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save variant for lsd__Save_MSA_Zip; the parameters travel as child elements of one
        ''' wrapper element, so their names and order are part of the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id is sent as a Single, with the same precision limit as the other operations.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the save without a user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_MSA_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate field stays Nothing until the first asynchronous call, which fills it.
            If (Me.lsd__Save_MSA_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Save_MSA_ZipOperationCompleted = AddressOf Me.Onlsd__Save_MSA_ZipOperationCompleted
            End If
            ' Returns before the service replies; the result comes back only through
            ' lsd__Save_MSA_ZipCompleted.
            Me.InvokeAsync("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_MSA_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_MSA_ZipOperationCompleted(ByVal arg As Object)
            ' The test reads the event's generated backing field, not a separate flag.
            If (Not (Me.lsd__Save_MSA_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_MSA_ZipCompleted(Me, New lsd__Save_MSA_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load variant whose reply supplies both a return string and a replacement for sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_Company_Oth", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Oth(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The outgoing array carries sBox's current value; the service's new value is read
            ' back from the reply below.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 holds the returned sBox, after the return value at index 0.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous form cannot update the caller's sBox because it takes sBox by value.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Creates the completion callback only once and stores it for reuse.
            If (Me.lsd__Load_Company_OthOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_OthOperationCompleted = AddressOf Me.Onlsd__Load_Company_OthOperationCompleted
            End If
            ' userState comes back untouched in the event args and is the only way to match this
            ' call to its completion.
            Me.InvokeAsync("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_OthOperationCompleted(ByVal arg As Object)
            ' No handler means no args object is built and the outcome is dropped.
            If (Not (Me.lsd__Load_Company_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_OthCompleted(Me, New lsd__Load_Company_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name uses a lowercase loc, and the literal below must keep the same
        ''' spelling as the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_loc_Zip", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_loc_Zip(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' A fault surfaces as an exception from Invoke, so sBox is assigned only after a
            ' successful reply.
            Dim results() As Object = Me.Invoke("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id})
            ' Overwrites the caller's sBox with the second reply value; for a reply {"A", "B"},
            ' sBox becomes "B" and "A" is returned.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_loc_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Uses the same lazy, once-per-instance delegate setup as the other operations.
            If (Me.lsd__Load_loc_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Load_loc_ZipOperationCompleted = AddressOf Me.Onlsd__Load_loc_ZipOperationCompleted
            End If
            ' The argument order must match lsd__Load_loc_Zip.
            Me.InvokeAsync("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_loc_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_loc_ZipOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.lsd__Load_loc_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_loc_ZipCompleted(Me, New lsd__Load_loc_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation with the standard three inputs and a single returned string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Loc_MSA", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_MSA(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The name string and the method name must stay in step.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The stored delegate is reused by every later asynchronous call on this instance.
            If (Me.lsd__Save_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Save_Loc_MSAOperationCompleted
            End If
            ' Returns immediately; the result arrives through lsd__Save_Loc_MSACompleted.
            Me.InvokeAsync("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_MSAOperationCompleted(ByVal arg As Object)
            ' Skips building the args object when no handler is subscribed.
            If (Not (Me.lsd__Save_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_MSACompleted(Me, New lsd__Save_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load operation with a ByRef sBox that is replaced by the service's second returned
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_Loc_MSA", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_MSA(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id is sent as a Single; whole numbers above 16,777,216 may arrive rounded.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' results(1) must be read for sBox and results(0) for the return value, in that
            ' layout.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The by-value sBox leaves the caller's variable unchanged; the new value arrives only
        ''' inside the completion args.
        ''' </summary>
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The completion delegate is created on the first call and kept afterwards.
            If (Me.lsd__Load_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Load_Loc_MSAOperationCompleted
            End If
            ' Sends the same values as the blocking form, in the same order.
            Me.InvokeAsync("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_MSAOperationCompleted(ByVal arg As Object)
            ' Checks the event's hidden backing field before doing any work.
            If (Not (Me.lsd__Load_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_MSACompleted(Me, New lsd__Load_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation following the same three-input, one-output pattern.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Loc_Add", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_Add(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' A rename must update this literal too, since Invoke looks the operation up by it.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the save with no user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily stores the delegate so that repeated calls share it.
            If (Me.lsd__Save_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Save_Loc_AddOperationCompleted
            End If
            ' The result is delivered later through lsd__Save_Loc_AddCompleted.
            Me.InvokeAsync("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_AddOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is subscribed.
            If (Not (Me.lsd__Save_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_AddCompleted(Me, New lsd__Save_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load operation that returns a string and also replaces sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Only a normal reply reaches the assignments below; a fault throws and leaves sBox as
            ' it was.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 carries the returned sBox, and index 0 the function result.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous form takes sBox by value, so the caller sees the second value only in
        ''' the completion args.
        ''' </summary>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Creates the completion callback once per proxy instance.
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            ' The argument order matches the synchronous lsd__Load_Loc_Add.
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation with the same request shape as the others.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The operation name literal must match this method's name exactly.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards without a user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is created lazily and reused afterwards.
            If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
            End If
            ' Returns before the reply; the outcome arrives through lsd__Save_Lock_GenCompleted.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            ' Checks the backing field for subscribers first.
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation; the three parameters form the wrapped request body, so their names and
        ''' order are part of the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id travels as a Single, with the usual precision limit above 16,777,216.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Stores the callback on first use so later calls reuse it.
            If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
            End If
            ' The result comes back only through lsd__Save_Lock_ServCompleted.
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is subscribed.
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load operation with a ByRef sBox that is replaced by the reply's second value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent with its current value; if Invoke throws, the caller's variable keeps
            ' that value.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' The second reply value replaces sBox; for {"A", "B"}, sBox ends up as "B".
            sBox = CType(results(1),String)
            ' The first reply value is the function result.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes sBox by value, so the caller's variable is left untouched by the asynchronous
        ''' path.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Passes Nothing as the user state, so completion args for calls started here cannot
            ' be told apart by UserState.
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
    End Class
    
End Namespace
