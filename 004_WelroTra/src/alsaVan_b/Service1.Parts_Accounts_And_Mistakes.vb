' Sends SOAP requests over HTTP for a set of remote operations and returns the server's string
' reply. The operations load and save parts and shipment data, load, add, update and delete
' account records, add, update and load call-mistake records, and read or update extra info. Most
' operations come as a blocking function that calls Invoke and unpacks the reply array, plus two
' Async overloads, where the shorter one passes Nothing as user state to the longer one. The
' longer overload caches a completion delegate in a per-operation field and calls InvokeAsync.
' When the reply arrives, the base class calls that delegate, which copies the
' InvokeCompletedEventArgs into an operation-specific args object and raises the matching
' Completed event. Arguments travel in an object array whose order must follow the method
' signature, and replies come back with the return value at index 0 and any ByRef output at index
' 1.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The completion delegate is built only on the first asynchronous call for this
            ' operation and kept in this field, so later calls reuse the same delegate instead of
            ' creating a new one each time.
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                ' AddressOf binds the private handler below, which InvokeAsync will later call
                ' with an InvokeCompletedEventArgs passed as Object.
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            ' The operation name string must match a method on this class that carries the SOAP
            ' method attribute, because the base class looks up that name to find the action and
            ' namespaces. The values are sent by position, so Loc_Id as Single is written as a
            ' float element. userState is handed back unchanged in the event args, which lets a
            ' caller match replies to requests.
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per asynchronous request, whether it succeeded, failed or was cancelled, and
        ''' is reached through the synchronization context that InvokeAsync captured when the call
        ''' started.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            ' lsd__Load_Oth_DispCompletedEvent is the backing field Visual Basic creates for the
            ' event; it is Nothing when no handler is attached, and then the reply is dropped
            ' without building any args.
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs to this handler, so the cast
                ' matches; Results is the raw reply array and only holds a usable answer when
                ' Error is Nothing and Cancelled is False.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A server fault or transport failure does not throw here; it reaches subscribers
                ' through the Error property of the new args object.
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport error,
            ' so a caller sees an exception rather than an error field; the array order sBox,
            ' sCode, Loc_Id must follow the signature.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            ' Index 0 holds the return value; if the reply element is empty, CType of Nothing to
            ' String yields Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Passing Nothing as userState gives the Completed handler no per-call state for
            ' telling this request apart from others of the same operation.
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Same lazy set-up as the other Async methods, but with its own field, so each
            ' operation's delegate points only at its own handler.
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' Returns at once; the string result arrives later through
            ' lsd__Save_Oth__ShipCompleted and is not returned from this Sub.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the save request ends, on the context captured when
        ''' InvokeAsync started.
        ''' </summary>
        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached, the outcome, including any error, is silently
            ' discarded.
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' For this operation Results has a single element, the reply string, because no
                ' argument is passed ByRef.
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is both sent and received: the server's value for it replaces the caller's
            ' variable through ByRef after the call returns.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 holds the returned sBox and index 0 the function result; swapping the
            ' indices would mix the two strings up.
            sBox = CType(results(1),String)
            ' The caller's sBox is already overwritten before this return, even if the caller
            ' later ignores the result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' In the asynchronous forms sBox is ByVal, so an updated sBox can only be read from
            ' the Results in the Completed args, not from the caller's variable.
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            ' The request carries the same three values as the blocking form; only the delivery of
            ' the reply differs.
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            ' A missing handler means the ByRef-style output at index 1 is lost along with the
            ' result.
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here carries the reply string at index 0 and the new sBox at index 1,
                ' the same layout the blocking form reads.
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/lsd__Load_Parts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same reply layout as lsd__Load_Oth_Ship: the call returns a string and also sends
            ' back a new value for sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' The caller's sBox is replaced by whatever the server sent, including Nothing if the
            ' element came back empty.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' The ByVal sBox here is only sent; any value the server returns for it stays inside
            ' the event args.
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Wires the parts-loading handler once and keeps it for every later call.
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            ' Loc_Id is sent as a Single, so a value with more digits than Single can hold is
            ' rounded before it leaves the client.
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the reply arrives do not see it; only subscribers present at
            ' this moment are notified.
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds two strings here, the reply and the returned sBox, which the args
                ' type exposes to subscribers.
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/lsd__Save_Parts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Unlike lsd__Load_Parts, sBox is ByVal here, so the reply has no output argument and
            ' only index 0 is read.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Shorter overload that forwards with Nothing as state.
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The field is filled on first use and never cleared, so the same handler serves every
            ' save-parts call on this instance.
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            ' Several saves can be started before earlier ones finish; their replies are told
            ' apart only by userState.
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            ' No subscriber means a failed save goes unnoticed by the caller.
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied as is so subscribers can check them
                ' before reading the result.
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/acc_Load_Accounts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Load_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean) As String
            ' oNat is sent as an XML boolean in third position; the server, not this code, decides
            ' what true and false select.
            Dim results() As Object = Me.Invoke("acc_Load_Accounts", New Object() {sBox, sCode, oNat})
            ' The account data comes back as a single string, which callers must parse themselves.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean)
            ' Forwards with Nothing as state, so handlers of this event cannot match replies to
            ' particular calls by state.
            Me.acc_Load_AccountsAsync(sBox, sCode, oNat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean, ByVal userState As Object)
            ' Delegate set-up for account loading, done once per client instance.
            If (Me.acc_Load_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Load_AccountsOperationCompleted = AddressOf Me.Onacc_Load_AccountsOperationCompleted
            End If
            ' The Boolean is placed third, matching its place in the signature; reordering the
            ' array would send values under the wrong element names.
            Me.InvokeAsync("acc_Load_Accounts", New Object() {sBox, sCode, oNat}, Me.acc_Load_AccountsOperationCompleted, userState)
        End Sub
        
        Private Sub Onacc_Load_AccountsOperationCompleted(ByVal arg As Object)
            ' Returns early when nothing listens to acc_Load_AccountsCompleted.
            If (Not (Me.acc_Load_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results has one element, the reply string, since every argument of this
                ' operation is ByVal.
                RaiseEvent acc_Load_AccountsCompleted(Me, New acc_Load_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/acc_Add_New_Accounts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Add_New_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date) As String
            ' sDate is written as an XML dateTime; a Local value goes out with the machine's
            ' offset while an Unspecified value carries none, so the same clock time can reach the
            ' server differently.
            Dim results() As Object = Me.Invoke("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate})
            ' Only the reply string is read; nothing flows back through the arguments.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date)
            ' Forwards all four values with Nothing as state.
            Me.acc_Add_New_AccountsAsync(sBox, sCode, oCom, sDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal userState As Object)
            ' Stores the add-account handler on first use.
            If (Me.acc_Add_New_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Add_New_AccountsOperationCompleted = AddressOf Me.Onacc_Add_New_AccountsOperationCompleted
            End If
            ' The array follows the signature order sBox, sCode, oCom, sDate, so the Date stays in
            ' the fourth place.
            Me.InvokeAsync("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate}, Me.acc_Add_New_AccountsOperationCompleted, userState)
        End Sub
        
        Private Sub Onacc_Add_New_AccountsOperationCompleted(ByVal arg As Object)
            ' Without subscribers the outcome of the add is thrown away.
            If (Not (Me.acc_Add_New_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure to add arrives in Error, and reading the result then is not
                ' meaningful.
                RaiseEvent acc_Add_New_AccountsCompleted(Me, New acc_Add_New_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/acc_Update_Accounts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Update_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String) As String
            ' ID is a String sent in fifth place after the date; it identifies the record the
            ' server updates.
            Dim results() As Object = Me.Invoke("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID})
            ' The reply string is the only output of the update.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String)
            ' Forwards with Nothing as state, keeping the five values in order.
            Me.acc_Update_AccountsAsync(sBox, sCode, oCom, sDate, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String, ByVal userState As Object)
            ' Lazily wires the update handler.
            If (Me.acc_Update_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Update_AccountsOperationCompleted = AddressOf Me.Onacc_Update_AccountsOperationCompleted
            End If
            ' Starts the update without waiting; the reply comes through
            ' acc_Update_AccountsCompleted.
            Me.InvokeAsync("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID}, Me.acc_Update_AccountsOperationCompleted, userState)
        End Sub
        
        Private Sub Onacc_Update_AccountsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.acc_Update_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply, error flag and cancel flag reach subscribers through the
                ' update-specific args.
                RaiseEvent acc_Update_AccountsCompleted(Me, New acc_Update_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/acc_Delete_Accounts", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Delete_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String) As String
            ' The delete request sends no date, so ID moves up to fourth place; the array must
            ' still follow the signature exactly.
            Dim results() As Object = Me.Invoke("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID})
            ' Returns the server's reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String)
            ' Forwards with Nothing as state.
            Me.acc_Delete_AccountsAsync(sBox, sCode, oCom, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String, ByVal userState As Object)
            ' The delete handler is created once and reused.
            If (Me.acc_Delete_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Delete_AccountsOperationCompleted = AddressOf Me.Onacc_Delete_AccountsOperationCompleted
            End If
            ' The array order here is sBox, sCode, oCom, ID, the same as in the blocking form.
            Me.InvokeAsync("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID}, Me.acc_Delete_AccountsOperationCompleted, userState)
        End Sub
        
        Private Sub Onacc_Delete_AccountsOperationCompleted(ByVal arg As Object)
            ' An unhandled delete reply is discarded, including any error it carried.
            If (Not (Me.acc_Delete_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the reply string through the delete-specific args.
                RaiseEvent acc_Delete_AccountsCompleted(Me, New acc_Delete_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/per__Call_Mistakes_Update", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Update(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String) As String
            ' iRef is sent as a String in third place; the reply string is returned as is.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef})
            ' Only index 0 is read, since no argument is ByRef.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String)
            ' Forwards with Nothing as state.
            Me.per__Call_Mistakes_UpdateAsync(sBox, sCode, iRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String, ByVal userState As Object)
            ' Stores the handler for mistake updates on first use.
            If (Me.per__Call_Mistakes_UpdateOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_UpdateOperationCompleted = AddressOf Me.Onper__Call_Mistakes_UpdateOperationCompleted
            End If
            ' Sends the same three strings the blocking form does.
            Me.InvokeAsync("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef}, Me.per__Call_Mistakes_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_UpdateOperationCompleted(ByVal arg As Object)
            ' No subscribers, no event.
            If (Not (Me.per__Call_Mistakes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the single reply string for this update.
                RaiseEvent per__Call_Mistakes_UpdateCompleted(Me, New per__Call_Mistakes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/per__Call_Mistakes_Add", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Add(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String) As String
            ' The five values go in signature order, with dDate written as an XML dateTime, so its
            ' Kind affects the offset the server sees.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes})
            ' Returns the reply string from the add.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String)
            ' Forwards the five values with Nothing as state.
            Me.per__Call_Mistakes_AddAsync(sBox, sCode, ss, dDate, Notes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String, ByVal userState As Object)
            ' Sets up the add handler once.
            If (Me.per__Call_Mistakes_AddOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_AddOperationCompleted = AddressOf Me.Onper__Call_Mistakes_AddOperationCompleted
            End If
            ' The Notes string is sent last, after the date.
            Me.InvokeAsync("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes}, Me.per__Call_Mistakes_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_AddOperationCompleted(ByVal arg As Object)
            ' A reply with no subscriber is dropped.
            If (Not (Me.per__Call_Mistakes_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any fault during the add reaches subscribers through Error instead of being
                ' thrown.
                RaiseEvent per__Call_Mistakes_AddCompleted(Me, New per__Call_Mistakes_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/per__Call_Mistakes_Load", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Load(ByRef Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is both sent and received and comes first in the request array, unlike the other
            ' operations where sBox leads, so it must stay in first place.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate})
            ' The returned Er is at index 1 and overwrites the caller's variable even when the
            ' main result is empty.
            Er = CType(results(1),String)
            ' Index 0 is the loaded data for the range from sDate to eDate as the server
            ' interprets it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Er is ByVal in the asynchronous forms, so its returned value is only available in
            ' the Results of the Completed args.
            Me.per__Call_Mistakes_LoadAsync(Er, sBox, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Wires the load handler once.
            If (Me.per__Call_Mistakes_LoadOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_LoadOperationCompleted = AddressOf Me.Onper__Call_Mistakes_LoadOperationCompleted
            End If
            ' Both dates are written as XML dateTime values in fourth and fifth place after Er,
            ' sBox and sCode.
            Me.InvokeAsync("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate}, Me.per__Call_Mistakes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_LoadOperationCompleted(ByVal arg As Object)
            ' Skips event building when no one listens.
            If (Not (Me.per__Call_Mistakes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the loaded string at index 0 and the returned Er at index 1.
                RaiseEvent per__Call_Mistakes_LoadCompleted(Me, New per__Call_Mistakes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/per__extra_info_Update", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' iPer is sent as a String; the reply string is the only output.
            Dim results() As Object = Me.Invoke("per__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with Nothing as state.
            Me.per__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Sets up the handler for extra-info updates on first use.
            If (Me.per__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.per__extra_info_UpdateOperationCompleted = AddressOf Me.Onper__extra_info_UpdateOperationCompleted
            End If
            ' Starts the request and returns without waiting for the reply.
            Me.InvokeAsync("per__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.per__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the reply through the update-specific args.
                RaiseEvent per__extra_info_UpdateCompleted(Me, New per__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/lsd__extra_info_Update", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Sends the same three strings as per__extra_info_Update; only the operation name, and
            ' so the SOAP action, differs.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Update", New Object() {sBox, sCode, iPer})
            ' Returns the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with Nothing as state.
            Me.lsd__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' This handler field is separate from the one for per__extra_info_Update, so the two
            ' events never receive each other's replies.
            If (Me.lsd__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_UpdateOperationCompleted = AddressOf Me.Onlsd__extra_info_UpdateOperationCompleted
            End If
            ' The operation name here selects its own SOAP action, separate from the per__
            ' variant.
            Me.InvokeAsync("lsd__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            ' No event is raised without a subscriber.
            If (Not (Me.lsd__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The single reply string is passed on in the args.
                RaiseEvent lsd__extra_info_UpdateCompleted(Me, New lsd__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service-host.example/pserv/per__extra_info_Load", RequestNamespace:="http://wser.service-host.example/pserv/", ResponseNamespace:="http://wser.service-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox is sent and also returned; the blocking form writes the returned value back
            ' into the caller's variable.
            Dim results() As Object = Me.Invoke("per__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Index 1 is the returned sBox, which replaces whatever the caller passed in.
            sBox = CType(results(1),String)
            ' Index 0 is the extra-info data for iPer.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' The ByVal sBox is only sent; its returned value is found in the event args.
            Me.per__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Stores the load handler on first use.
            If (Me.per__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.per__extra_info_LoadOperationCompleted = AddressOf Me.Onper__extra_info_LoadOperationCompleted
            End If
            ' Sends the same three values as the blocking form.
            Me.InvokeAsync("per__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.per__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__extra_info_LoadOperationCompleted(ByVal arg As Object)
            ' A reply with no subscriber is dropped, including the returned sBox.
            If (Not (Me.per__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the extra-info string at index 0 and the new sBox at index 1.
                RaiseEvent per__extra_info_LoadCompleted(Me, New per__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
