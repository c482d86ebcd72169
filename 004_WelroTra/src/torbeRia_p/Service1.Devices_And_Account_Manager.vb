' Calls remote SOAP operations that handle zip codes, allowed-device records, device registrants,
' inventory, admin area data and account-manager call records, each as a blocking call and as an
' event-based asynchronous call. A blocking method passes its arguments, in declared order, to the
' base class Invoke. Invoke sends one document/literal wrapped request and returns the response
' values, and the first value is cast to the method's return type. Each Async overload creates its
' completion delegate once, caches it in a field and starts InvokeAsync under the same operation
' name. The matching handler wraps the base-class result in a typed event argument and raises the
' completed event. Byte arrays travel as base64 text inside the XML.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub ZipCodes__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            ' The delegate is built on the first asynchronous update and kept in this field, so
            ' every later call reuses that one delegate instead of creating a new one.
            If (Me.ZipCodes__UpdateOperationCompleted Is Nothing) Then
                Me.ZipCodes__UpdateOperationCompleted = AddressOf Me.OnZipCodes__UpdateOperationCompleted
            End If
            ' The operation name must equal the name of the blocking method that carries the
            ' SoapDocumentMethod attribute, because the base class looks that method up by name to
            ' get the action, namespaces and parameter layout. The array must list sCode then
            ' bData in that method's parameter order. userState is passed through untouched and
            ' comes back on the completed event, which lets a caller tell overlapping calls apart.
            Me.InvokeAsync("ZipCodes__Update", New Object() {sCode, bData}, Me.ZipCodes__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the queued request, and arg is the
        ''' InvokeCompletedEventArgs the base class built, which is why the direct cast below holds.
        ''' </summary>
        Private Sub OnZipCodes__UpdateOperationCompleted(ByVal arg As Object)
            ' ZipCodes__UpdateCompletedEvent is the backing field Visual Basic keeps for the
            ' ZipCodes__UpdateCompleted event. It is Nothing while no handler is attached, and in
            ' that case the outcome, including any error or cancellation, is dropped without
            ' notice.
            If (Not (Me.ZipCodes__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a subscriber
                ' should look at Error and Cancelled before it uses the result.
                RaiseEvent ZipCodes__UpdateCompleted(Me, New ZipCodes__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/ZipCodes__Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZipCodes__Delete(ByVal sCode As String, ByVal ZipCode As String) As Integer
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault or a
            ' transport failure surfaces as an exception here, so the cast below runs only on a
            ' successful reply.
            Dim results() As Object = Me.Invoke("ZipCodes__Delete", New Object() {sCode, ZipCode})
            ' Index 0 holds the operation's return value, and any ByRef values would follow it.
            ' This operation declares none, so only index 0 is read and unboxed to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ZipCodes__DeleteAsync(ByVal sCode As String, ByVal ZipCode As String)
            ' Forwarding Nothing as userState means that completed events from several overlapping
            ' deletes carry no state to tell them apart.
            Me.ZipCodes__DeleteAsync(sCode, ZipCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ZipCodes__DeleteAsync(ByVal sCode As String, ByVal ZipCode As String, ByVal userState As Object)
            ' Both ZipCodes__DeleteAsync overloads go through this field, so every asynchronous
            ' delete ends in OnZipCodes__DeleteOperationCompleted.
            If (Me.ZipCodes__DeleteOperationCompleted Is Nothing) Then
                Me.ZipCodes__DeleteOperationCompleted = AddressOf Me.OnZipCodes__DeleteOperationCompleted
            End If
            ' This name and the blocking ZipCodes__Delete must stay identical, because the
            ' asynchronous path also finds its SOAP metadata by looking up that method.
            Me.InvokeAsync("ZipCodes__Delete", New Object() {sCode, ZipCode}, Me.ZipCodes__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync captures the caller's synchronization context and posts this handler through
        ''' it, so a Windows Forms or WPF caller receives the event on the thread that started the
        ''' request.
        ''' </summary>
        Private Sub OnZipCodes__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZipCodes__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same response array the blocking path reads, with the Integer
                ' return value at index 0.
                RaiseEvent ZipCodes__DeleteCompleted(Me, New ZipCodes__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Per_Devices__Allowed__Load", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Per_Devices__Allowed__Load(ByVal sCode As String, ByVal Per_ID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Per_ID is sent as a string element named Per_ID, and the service matches wrapped
            ' literal parameters by element name, so the argument order here must follow the
            ' declared parameter list.
            Dim results() As Object = Me.Invoke("Per_Devices__Allowed__Load", New Object() {sCode, Per_ID})
            ' The reply element is base64 text that the serializer has already decoded into bytes.
            ' The bytes are returned as received, and interpreting them is left to the caller.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__LoadAsync(ByVal sCode As String, ByVal Per_ID As String)
            ' The two-argument form forwards Nothing as userState.
            Me.Per_Devices__Allowed__LoadAsync(sCode, Per_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__LoadAsync(ByVal sCode As String, ByVal Per_ID As String, ByVal userState As Object)
            If (Me.Per_Devices__Allowed__LoadOperationCompleted Is Nothing) Then
                Me.Per_Devices__Allowed__LoadOperationCompleted = AddressOf Me.OnPer_Devices__Allowed__LoadOperationCompleted
            End If
            ' Caches the handler delegate on first use and then queues the load with the same two
            ' arguments that the blocking load sends.
            Me.InvokeAsync("Per_Devices__Allowed__Load", New Object() {sCode, Per_ID}, Me.Per_Devices__Allowed__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnPer_Devices__Allowed__LoadOperationCompleted(ByVal arg As Object)
            ' The check on the backing field skips building event arguments when nobody is
            ' listening.
            If (Not (Me.Per_Devices__Allowed__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Per_Devices__Allowed__LoadCompleted(Me, New Per_Devices__Allowed__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Per_Devices__Allowed__Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Per_Devices__Allowed__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is a 64-bit Long and travels as an XML long, so the full range of identifiers
            ' reaches the service without narrowing.
            Dim results() As Object = Me.Invoke("Per_Devices__Allowed__Delete", New Object() {sCode, lID})
            ' The Boolean reply is unboxed from index 0, and a fault raises an exception instead
            ' of returning False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards Nothing as userState, as the other short overloads do.
            Me.Per_Devices__Allowed__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Per_Devices__Allowed__DeleteOperationCompleted Is Nothing) Then
                Me.Per_Devices__Allowed__DeleteOperationCompleted = AddressOf Me.OnPer_Devices__Allowed__DeleteOperationCompleted
            End If
            ' Queues the delete, and the Boolean outcome is available only through the completed
            ' event, not through a return value.
            Me.InvokeAsync("Per_Devices__Allowed__Delete", New Object() {sCode, lID}, Me.Per_Devices__Allowed__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnPer_Devices__Allowed__DeleteOperationCompleted(ByVal arg As Object)
            ' With no subscriber the Boolean result and any error are discarded here.
            If (Not (Me.Per_Devices__Allowed__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Per_Devices__Allowed__DeleteCompleted(Me, New Per_Devices__Allowed__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Per_Devices__Allowed__Insert", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Per_Devices__Allowed__Insert(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' The XmlElement attribute on bData makes the serializer write the byte array as
            ' base64 text inside the bData element of the request.
            Dim results() As Object = Me.Invoke("Per_Devices__Allowed__Insert", New Object() {sCode, bData})
            ' Index 0 carries the service's Boolean reply to the insert.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__InsertAsync(ByVal sCode As String, ByVal bData() As Byte)
            ' Forwards Nothing as userState.
            Me.Per_Devices__Allowed__InsertAsync(sCode, bData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Allowed__InsertAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.Per_Devices__Allowed__InsertOperationCompleted Is Nothing) Then
                Me.Per_Devices__Allowed__InsertOperationCompleted = AddressOf Me.OnPer_Devices__Allowed__InsertOperationCompleted
            End If
            ' The async insert sends the same sCode and bData pair as the blocking insert, and the
            ' handler is bound once through the cached field.
            Me.InvokeAsync("Per_Devices__Allowed__Insert", New Object() {sCode, bData}, Me.Per_Devices__Allowed__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnPer_Devices__Allowed__InsertOperationCompleted(ByVal arg As Object)
            ' The handler is reached only after the whole request and reply have completed, and it
            ' raises the event only when a handler is attached.
            If (Not (Me.Per_Devices__Allowed__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Per_Devices__Allowed__InsertCompleted(Me, New Per_Devices__Allowed__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Per_Devices__Registrants__Update", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Per_Devices__Registrants__Update(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' Sends the registrant payload as base64 under the Per_Devices__Registrants__Update
            ' action and waits for the reply.
            Dim results() As Object = Me.Invoke("Per_Devices__Registrants__Update", New Object() {sCode, bData})
            ' The Boolean reply is read from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Registrants__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte)
            ' Forwards Nothing as userState.
            Me.Per_Devices__Registrants__UpdateAsync(sCode, bData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Registrants__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.Per_Devices__Registrants__UpdateOperationCompleted Is Nothing) Then
                Me.Per_Devices__Registrants__UpdateOperationCompleted = AddressOf Me.OnPer_Devices__Registrants__UpdateOperationCompleted
            End If
            ' Queues the same two-value request as the blocking update.
            Me.InvokeAsync("Per_Devices__Registrants__Update", New Object() {sCode, bData}, Me.Per_Devices__Registrants__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPer_Devices__Registrants__UpdateOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when nobody is subscribed to
            ' Per_Devices__Registrants__UpdateCompleted.
            If (Not (Me.Per_Devices__Registrants__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Per_Devices__Registrants__UpdateCompleted(Me, New Per_Devices__Registrants__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Per_Devices__Registrants__Load", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Per_Devices__Registrants__Load(ByVal sCode As String, ByVal lID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends sCode and the Long lID and receives the registrant data back as base64.
            Dim results() As Object = Me.Invoke("Per_Devices__Registrants__Load", New Object() {sCode, lID})
            ' The decoded byte array at index 0 is returned without further processing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Registrants__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards Nothing as userState.
            Me.Per_Devices__Registrants__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Per_Devices__Registrants__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Per_Devices__Registrants__LoadOperationCompleted Is Nothing) Then
                Me.Per_Devices__Registrants__LoadOperationCompleted = AddressOf Me.OnPer_Devices__Registrants__LoadOperationCompleted
            End If
            ' The operation name, the argument order and the cached completion delegate follow the
            ' same rules as the blocking load.
            Me.InvokeAsync("Per_Devices__Registrants__Load", New Object() {sCode, lID}, Me.Per_Devices__Registrants__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnPer_Devices__Registrants__LoadOperationCompleted(ByVal arg As Object)
            ' Raises Per_Devices__Registrants__LoadCompleted only when a handler is attached.
            If (Not (Me.Per_Devices__Registrants__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Per_Devices__Registrants__LoadCompleted(Me, New Per_Devices__Registrants__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Inventory", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Inventory(ByVal sCode As String, ByVal header As Long, ByVal v1 As String, ByVal v2 As String, ByVal v3 As String, ByVal v4 As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends six values in this order: sCode, header, v1, v2, v3 and v4. They travel as
            ' separate elements named after the parameters, so swapping two strings at the call
            ' site sends them under the wrong names, and nothing fails locally.
            Dim results() As Object = Me.Invoke("Inventory", New Object() {sCode, header, v1, v2, v3, v4})
            ' The inventory reply arrives as base64 and is returned as the decoded bytes.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub InventoryAsync(ByVal sCode As String, ByVal header As Long, ByVal v1 As String, ByVal v2 As String, ByVal v3 As String, ByVal v4 As String)
            ' Forwards all six values and Nothing as userState.
            Me.InventoryAsync(sCode, header, v1, v2, v3, v4, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InventoryAsync(ByVal sCode As String, ByVal header As Long, ByVal v1 As String, ByVal v2 As String, ByVal v3 As String, ByVal v4 As String, ByVal userState As Object)
            If (Me.InventoryOperationCompleted Is Nothing) Then
                Me.InventoryOperationCompleted = AddressOf Me.OnInventoryOperationCompleted
            End If
            ' The object array must repeat the six values in the same order as the blocking
            ' Inventory call, or the request no longer matches the parameter layout the base class
            ' looks up.
            Me.InvokeAsync("Inventory", New Object() {sCode, header, v1, v2, v3, v4}, Me.InventoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnInventoryOperationCompleted(ByVal arg As Object)
            ' The InventoryCompleted event is raised only when a handler is attached.
            If (Not (Me.InventoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InventoryCompleted(Me, New InventoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Update__Admin_Area__GetData", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            ' oLocID is a Single, so it travels as a 32-bit float. Whole numbers above 16,777,216
            ' are not all representable; for example, 16,777,217 is held as 16,777,216 before it
            ' is sent.
            Dim results() As Object = Me.Invoke("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            ' The string reply is read from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            ' Forwards Nothing as userState.
            Me.Update__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.Update__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.Update__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnUpdate__Admin_Area__GetDataOperationCompleted
            End If
            ' The Single oLocID is boxed into the argument array with the same precision limits as
            ' in the blocking call.
            Me.InvokeAsync("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.Update__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            ' The Update__Admin_Area__GetDataCompleted event is raised only when a handler is
            ' attached.
            If (Not (Me.Update__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Update__Admin_Area__GetDataCompleted(Me, New Update__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Delete__Admin_Area_Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete__Admin_Area_Delete(ByVal sCode As String, ByVal sWhat As String) As String
            ' Sends sCode and sWhat under the Delete__Admin_Area_Delete action.
            Dim results() As Object = Me.Invoke("Delete__Admin_Area_Delete", New Object() {sCode, sWhat})
            ' The result comes back as text rather than as a Boolean or a count, and it is
            ' returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards Nothing as userState.
            Me.Delete__Admin_Area_DeleteAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Delete__Admin_Area_DeleteOperationCompleted Is Nothing) Then
                Me.Delete__Admin_Area_DeleteOperationCompleted = AddressOf Me.OnDelete__Admin_Area_DeleteOperationCompleted
            End If
            ' Queues the delete and binds the cached handler, using the same operation name as the
            ' blocking method.
            Me.InvokeAsync("Delete__Admin_Area_Delete", New Object() {sCode, sWhat}, Me.Delete__Admin_Area_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelete__Admin_Area_DeleteOperationCompleted(ByVal arg As Object)
            ' With no subscriber the text result and any error are dropped.
            If (Not (Me.Delete__Admin_Area_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Delete__Admin_Area_DeleteCompleted(Me, New Delete__Admin_Area_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/AccMgr__Pull_Calls", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As String
            ' dStart and dEnd are written as xsd:dateTime text. The serializer includes a
            ' time-zone offset depending on each Date's Kind, so callers should pass both bounds
            ' with the same Kind to get a consistent range.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            ' The call records come back as one string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Forwards Nothing as userState.
            Me.AccMgr__Pull_CallsAsync(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_CallsOperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_CallsOperationCompleted = AddressOf Me.OnAccMgr__Pull_CallsOperationCompleted
            End If
            ' Sends the same six values in the same order as the blocking AccMgr__Pull_Calls.
            Me.InvokeAsync("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Pull_CallsOperationCompleted(ByVal arg As Object)
            ' The AccMgr__Pull_CallsCompleted event is raised only when a handler is attached.
            If (Not (Me.AccMgr__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Pull_CallsCompleted(Me, New AccMgr__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/AccMgr__Pull_Calls__v2", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls__v2(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends exactly the same six arguments as AccMgr__Pull_Calls, and only the reply
            ' differs: it arrives as base64 and is decoded to bytes instead of a string.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            ' The decoded byte array at index 0 is returned as is.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Forwards Nothing as userState.
            Me.AccMgr__Pull_Calls__v2Async(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_Calls__v2OperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_Calls__v2OperationCompleted = AddressOf Me.OnAccMgr__Pull_Calls__v2OperationCompleted
            End If
            ' This operation name differs from AccMgr__Pull_Calls only by its suffix, and it must
            ' match the blocking __v2 method exactly for the lookup to succeed.
            Me.InvokeAsync("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_Calls__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Pull_Calls__v2OperationCompleted(ByVal arg As Object)
            ' The AccMgr__Pull_Calls__v2Completed event is raised only when a handler is attached.
            If (Not (Me.AccMgr__Pull_Calls__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Pull_Calls__v2Completed(Me, New AccMgr__Pull_Calls__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/AccMgr__Save_Call", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Save_Call(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' Sends the call data as a string together with the Long lID.
            Dim results() As Object = Me.Invoke("AccMgr__Save_Call", New Object() {sCode, sData, lID})
            ' The service's string reply at index 0 is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Forwards Nothing as userState.
            Me.AccMgr__Save_CallAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.AccMgr__Save_CallOperationCompleted Is Nothing) Then
                Me.AccMgr__Save_CallOperationCompleted = AddressOf Me.OnAccMgr__Save_CallOperationCompleted
            End If
            ' Queues the save with the same three values as the blocking call.
            Me.InvokeAsync("AccMgr__Save_Call", New Object() {sCode, sData, lID}, Me.AccMgr__Save_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Save_CallOperationCompleted(ByVal arg As Object)
            ' The AccMgr__Save_CallCompleted event is raised only when a handler is attached.
            If (Not (Me.AccMgr__Save_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Save_CallCompleted(Me, New AccMgr__Save_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/AccMgr__Save_Call_v2", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Save_Call_v2(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal Call_ID_Tracker As Long, ByVal sOwner As String) As String
            ' Extends the earlier save with Call_ID_Tracker and sOwner, placed after lID. Both
            ' Long values travel as XML long, and each value is matched to its element by name.
            Dim results() As Object = Me.Invoke("AccMgr__Save_Call_v2", New Object() {sCode, sData, lID, Call_ID_Tracker, sOwner})
            ' The string reply at index 0 is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_Call_v2Async(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal Call_ID_Tracker As Long, ByVal sOwner As String)
            ' Forwards all five values and Nothing as userState.
            Me.AccMgr__Save_Call_v2Async(sCode, sData, lID, Call_ID_Tracker, sOwner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_Call_v2Async(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal Call_ID_Tracker As Long, ByVal sOwner As String, ByVal userState As Object)
            If (Me.AccMgr__Save_Call_v2OperationCompleted Is Nothing) Then
                Me.AccMgr__Save_Call_v2OperationCompleted = AddressOf Me.OnAccMgr__Save_Call_v2OperationCompleted
            End If
            ' The five-value array must keep the blocking method's order: sCode, sData, lID,
            ' Call_ID_Tracker, sOwner.
            Me.InvokeAsync("AccMgr__Save_Call_v2", New Object() {sCode, sData, lID, Call_ID_Tracker, sOwner}, Me.AccMgr__Save_Call_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Save_Call_v2OperationCompleted(ByVal arg As Object)
            ' The AccMgr__Save_Call_v2Completed event is raised only when a handler is attached.
            If (Not (Me.AccMgr__Save_Call_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Save_Call_v2Completed(Me, New AccMgr__Save_Call_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Acc_Mgr__Import", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Acc_Mgr__Import(ByVal sCode As String, ByVal sLocs As String, ByVal DT As Date, ByVal Account As String, ByVal Account_PO As String, ByVal new_amt As Decimal, ByVal new_ref As String, ByVal new_dt As Date) As String
            ' new_amt is a Decimal and is written as xsd:decimal text, so an amount such as 12.50
            ' keeps its exact value rather than passing through binary floating point. DT and
            ' new_dt are sent as two separate dateTime elements.
            Dim results() As Object = Me.Invoke("Acc_Mgr__Import", New Object() {sCode, sLocs, DT, Account, Account_PO, new_amt, new_ref, new_dt})
            ' The import's string reply is read from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Acc_Mgr__ImportAsync(ByVal sCode As String, ByVal sLocs As String, ByVal DT As Date, ByVal Account As String, ByVal Account_PO As String, ByVal new_amt As Decimal, ByVal new_ref As String, ByVal new_dt As Date)
            ' Forwards all eight import values unchanged and passes Nothing as userState.
            Me.Acc_Mgr__ImportAsync(sCode, sLocs, DT, Account, Account_PO, new_amt, new_ref, new_dt, Nothing)
        End Sub
        
    End Class
    
End Namespace
