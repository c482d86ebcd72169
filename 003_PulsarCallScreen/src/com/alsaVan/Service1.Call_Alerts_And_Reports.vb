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
        ''' Each operation here follows one pattern: a blocking method, two async overloads and a
        ''' private relay that turns the completion into a public event. Because the binding is
        ''' literal and wrapped, parameter names become request element names, so renaming a
        ''' parameter changes what goes over the wire even though every caller still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Log_Payroll_Changes_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Log_Payroll_Changes_Load(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke looks up this operation's SOAP metadata by the method name in this string, so
            ' it must match the proxy method's own name exactly; renaming one without the other
            ' fails only when the call runs.
            Dim results() As Object = Me.Invoke("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate})
            ' If the response carries no result, CType yields Nothing rather than an empty string,
            ' so callers must handle both.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload, so the relay setup and the InvokeAsync call sit
        ''' in one place; a change to the request array belongs there, not here.
        ''' </summary>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' This overload passes Nothing as userState, so its completions carry no token to tell
            ' concurrent calls apart.
            Me.Report__Log_Payroll_Changes_LoadAsync(Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued, before any response exists; the outcome
        ''' reaches the caller only through the completed event that the private relay below raises.
        ''' The userState given here is also the token the inherited CancelAsync takes to stop this
        ''' call, and a cancelled call still reaches the relay with Cancelled set.
        ''' </summary>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The relay delegate is built on the first async call and then reused by every later
            ' call of this operation on the same client instance.
            If (Me.Report__Log_Payroll_Changes_LoadOperationCompleted Is Nothing) Then
                ' AddressOf binds the relay to this instance, so the cached delegate keeps sending
                ' completions to this client's own events. The Nothing check has no lock, so two
                ' threads starting the first call together may each assign an equivalent delegate
                ' to the same relay.
                Me.Report__Log_Payroll_Changes_LoadOperationCompleted = AddressOf Me.OnReport__Log_Payroll_Changes_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once; completion is posted through the synchronization
            ' context captured when the call starts, so a call begun on the Windows Forms UI
            ' thread raises its event on that thread.
            Me.InvokeAsync("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate}, Me.Report__Log_Payroll_Changes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished async call of this operation. The base class passes an
        ''' InvokeCompletedEventArgs as arg, which is why the cast below targets that type and no
        ''' other.
        ''' </summary>
        Private Sub OnReport__Log_Payroll_Changes_LoadOperationCompleted(ByVal arg As Object)
            ' With no handler attached the completion is dropped, including any Error, so an async
            ' call started without a subscriber never reports a failure.
            If (Not (Me.Report__Log_Payroll_Changes_LoadCompletedEvent) Is Nothing) Then
                ' The whole Results array, not only its first element, is handed to the event
                ' args, so the event args type decides how to read the value the response carried.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed back as given, so a handler can tell apart several
                ' outstanding calls of this operation.
                RaiseEvent Report__Log_Payroll_Changes_LoadCompleted(Me, New Report__Log_Payroll_Changes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction header, and the two namespace
        ''' settings give the namespace of the request and response wrapper elements. Editing any of
        ''' them changes the request the service receives, even though every caller still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Nothing in this method checks its arguments, so a Nothing string or an inverted date
            ' range goes to the server as given.
            Dim results() As Object = Me.Invoke("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs})
            ' Reaching this line means Invoke parsed a response. A SOAP fault from the service
            ' comes out of Invoke as a SoapException, and a transport failure comes out as a
            ' WebException, so neither case gets here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Every call made through this overload completes with a Nothing UserState, so handlers
        ''' cannot tell its calls apart by token.
        ''' </summary>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__SEM_Calls_LoadAsync(sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array below must list the values in the blocking method's order, because Invoke and
        ''' InvokeAsync both look up the attributed method by name and serialize the array by
        ''' position against its parameters.
        ''' </summary>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__SEM_Calls_LoadOperationCompleted
            End If
            ' A Date is serialized as xsd:dateTime, so the time of day goes on the wire too: a
            ' Date built with no time part is sent as midnight, and the value's Kind decides
            ' whether an offset is written.
            Me.InvokeAsync("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs}, Me.Report__SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' Report__SEM_Calls_LoadCompletedEvent is the hidden backing field Visual Basic
            ' creates for the event. Testing it skips building event args when nobody listens,
            ' although RaiseEvent would do nothing on its own with no handlers.
            If (Not (Me.Report__SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SEM_Calls_LoadCompleted(Me, New Report__SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the previous report call without sLocs, so the request wrapper holds three
        ''' child elements: sCode, sDate and eDate, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Admin_SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Admin_SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The blocking call holds the calling thread until the HTTP exchange ends or the
            ' inherited Timeout runs out. Timeout defaults to 100000 milliseconds, and running out
            ' surfaces as an exception from Invoke.
            Dim results() As Object = Me.Invoke("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Admin_SEM_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached relay field belongs to this operation alone, so the first call of this
        ''' operation creates it even if other operations have already run on the same client.
        ''' </summary>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Admin_SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Admin_SEM_Calls_LoadOperationCompleted
            End If
            ' Every call of this operation on this instance gets the same cached callback. The
            ' userState passed alongside is the only thing that tells concurrent completions apart
            ' inside the handler.
            Me.InvokeAsync("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__Admin_SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A failed call shows up only in the Error property built here. Nothing is thrown back to
        ''' the code that started the call, so a handler that never looks at Error cannot see the
        ''' failure.
        ''' </summary>
        Private Sub OnReport__Admin_SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Admin_SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Admin_SEM_Calls_LoadCompleted(Me, New Report__Admin_SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six request values mixing strings, dates and an Integer. iWhich is boxed into the Object
        ''' array and goes out as an xsd:int element, whatever number the caller picks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Pulsar_Billing(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer) As String
            ' Adding or reordering a parameter here also requires the same change in both async
            ' overloads and their InvokeAsync array.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich})
            ' The String comes back exactly as the response element held it. Nothing here parses
            ' or trims it, so any structure inside the text is for the caller to read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer)
            Me.Report__Pulsar_BillingAsync(sCode, sDate, eDate, sLocs, sAccount, iWhich, Nothing)
        End Sub
        
        ''' <summary>
        ''' Seven parameters: the six request values in the blocking method's order, then userState.
        ''' userState never goes on the wire; it only travels with the completion.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer, ByVal userState As Object)
            If (Me.Report__Pulsar_BillingOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_BillingOperationCompleted = AddressOf Me.OnReport__Pulsar_BillingOperationCompleted
            End If
            Me.InvokeAsync("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich}, Me.Report__Pulsar_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Cancelled is True here when CancelAsync was called with this call's userState before the
        ''' response arrived. In that case the Results are not a usable answer.
        ''' </summary>
        Private Sub OnReport__Pulsar_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_BillingCompleted(Me, New Report__Pulsar_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the report loads, this call returns Boolean. No parameter is ByRef, so the
        ''' response holds a single value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing_Done", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Pulsar_Billing_Done(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' Two strings go out. With Nothing for either one, the XmlSerializer writes no element
            ' for it, so the service sees that value as absent rather than empty.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing_Done", New Object() {sCode, sBox})
            ' CType turns a Nothing result into False, so a response without a value reads the
            ' same as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Report__Pulsar_Billing_DoneAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' A caller that starts several of these at once can pass sBox itself as userState and read
        ''' it back from the completed event to match each result to its request.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Report__Pulsar_Billing_DoneOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_Billing_DoneOperationCompleted = AddressOf Me.OnReport__Pulsar_Billing_DoneOperationCompleted
            End If
            Me.InvokeAsync("Report__Pulsar_Billing_Done", New Object() {sCode, sBox}, Me.Report__Pulsar_Billing_DoneOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' For this operation the Results array handed on has one element, the boxed Boolean,
        ''' because no ByRef value comes back alongside it.
        ''' </summary>
        Private Sub OnReport__Pulsar_Billing_DoneOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_Billing_DoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_Billing_DoneCompleted(Me, New Report__Pulsar_Billing_DoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef and works both ways: its current value is sent as the first request element,
        ''' and the response's value replaces it when the call returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Call_Alerts_Load(ByRef Er As String, ByVal sCode As String) As String
            ' Worked case: a response carrying return text R and Er text E yields results = {R,
            ' E}. The next line sets Er to E, and R is returned, whatever Er held before the call.
            Dim results() As Object = Me.Invoke("Call_Alerts_Load", New Object() {Er, sCode})
            ' The response array holds the return value at index 0 and the updated Er at index 1,
            ' while the request array sends Er first; swapping these indices would give the caller
            ' each string in the other's place.
            Er = CType(results(1),String)
            ' Er was reassigned only because Invoke returned normally. When Invoke throws, the
            ' assignment is skipped and the caller's Er keeps the value it had going in.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async form takes Er by value, so the caller's variable is never updated; whatever Er
        ''' the server sends back arrives only inside the completed event's results.
        ''' </summary>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String)
            Me.Call_Alerts_LoadAsync(Er, sCode, Nothing)
        End Sub
        
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Call_Alerts_LoadOperationCompleted Is Nothing) Then
                Me.Call_Alerts_LoadOperationCompleted = AddressOf Me.OnCall_Alerts_LoadOperationCompleted
            End If
            ' Er is sent with the request even on the async path, so its current value still
            ' reaches the server.
            Me.InvokeAsync("Call_Alerts_Load", New Object() {Er, sCode}, Me.Call_Alerts_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' For this operation the Results array passed on holds two elements, {return text, Er},
        ''' the same layout and indices the blocking method reads.
        ''' </summary>
        Private Sub OnCall_Alerts_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_LoadCompleted(Me, New Call_Alerts_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here sDate and eDate are Integer, not Date as in the report calls, so they go out as
        ''' xsd:int. No conversion happens in this method; turning any date into a number is left to
        ''' the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Call_Alerts_Add(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' The request array sends Er first, ahead of sCode, matching the ByRef parameter's
            ' position in the signature.
            Dim results() As Object = Me.Invoke("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate})
            ' The server's Er replaces the caller's value even on success, so any text the caller
            ' put in Er is lost after the call.
            Er = CType(results(1),String)
            ' The main result and Er are handed back independently. Nothing here checks Er before
            ' returning results(0), so a caller has to read both to learn the outcome.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_AddAsync(Er, sCode, sData, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Eight parameters: seven fill the request array in the blocking method's order, and
        ''' userState only travels with the completion.
        ''' </summary>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_AddOperationCompleted Is Nothing) Then
                Me.Call_Alerts_AddOperationCompleted = AddressOf Me.OnCall_Alerts_AddOperationCompleted
            End If
            ' The completed event is the only place the async Add result and returned Er can be
            ' read.
            Me.InvokeAsync("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate}, Me.Call_Alerts_AddOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_AddCompleted(Me, New Call_Alerts_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Compared with the add call, this one inserts sVal between sData and iMake. Moving sVal
        ''' in the array without moving the parameter would shift every later value into the wrong
        ''' request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Call_Alerts_Update(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Argument order here is Er, sCode, sData, sVal, iMake, iMod, sDate, eDate; eight
            ' entries, one per declared parameter.
            Dim results() As Object = Me.Invoke("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate})
            ' Er sits at index 1 because the response array lists ByRef values after the return
            ' value. With a second ByRef parameter, that second value would sit at index 2.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_UpdateAsync(Er, sCode, sData, sVal, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Every value here, Er included, is passed by value. The update's returned text and any Er
        ''' text come back only in the completed event's Results.
        ''' </summary>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_UpdateOperationCompleted Is Nothing) Then
                Me.Call_Alerts_UpdateOperationCompleted = AddressOf Me.OnCall_Alerts_UpdateOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}, Me.Call_Alerts_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_UpdateCompleted(Me, New Call_Alerts_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sVal is an Integer here, while the update call's sVal is a String. The two operations
        ''' therefore send different XML types under the same element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Call_Alerts_Delete(ByRef Er As String, ByVal sCode As String, ByVal sVal As Integer) As String
            Dim results() As Object = Me.Invoke("Call_Alerts_Delete", New Object() {Er, sCode, sVal})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer)
            Me.Call_Alerts_DeleteAsync(Er, sCode, sVal, Nothing)
        End Sub
        
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_DeleteOperationCompleted Is Nothing) Then
                Me.Call_Alerts_DeleteOperationCompleted = AddressOf Me.OnCall_Alerts_DeleteOperationCompleted
            End If
            ' Delete returns a String and an Er, like the other alert operations, not a Boolean
            ' like Report__Pulsar_Billing_Done.
            Me.InvokeAsync("Call_Alerts_Delete", New Object() {Er, sCode, sVal}, Me.Call_Alerts_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A cancelled or failed delete still arrives here with Cancelled or Error set, but only
        ''' reaches user code when a handler is attached.
        ''' </summary>
        Private Sub OnCall_Alerts_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_DeleteCompleted(Me, New Call_Alerts_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same in/out Er shape as the alert calls, with only sCode as its other request
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Load__Makes_Get_Data", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Load__Makes_Get_Data(ByRef Er As String, ByVal sCode As String) As String
            ' Like the alert operations, this call returns its data at index 0 and the updated Er
            ' at index 1.
            Dim results() As Object = Me.Invoke("Load__Makes_Get_Data", New Object() {Er, sCode})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String)
            Me.Load__Makes_Get_DataAsync(Er, sCode, Nothing)
        End Sub
        
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__Makes_Get_DataOperationCompleted Is Nothing) Then
                Me.Load__Makes_Get_DataOperationCompleted = AddressOf Me.OnLoad__Makes_Get_DataOperationCompleted
            End If
            Me.InvokeAsync("Load__Makes_Get_Data", New Object() {Er, sCode}, Me.Load__Makes_Get_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If a handler attached to this event starts another call of the same operation, that call
        ''' uses the cached relay delegate again instead of creating a new one.
        ''' </summary>
        Private Sub OnLoad__Makes_Get_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Makes_Get_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Makes_Get_DataCompleted(Me, New Load__Makes_Get_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three request values with Date bounds. The range is sent exactly as the caller built it,
        ''' including any time of day in either bound.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Total_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__BRAVEBEX_Total_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The call waits at most the inherited Timeout. The async overloads below keep the
            ' calling thread free while the request runs.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Total_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted
            End If
            ' Both bounds are boxed Dates in this array. Replacing them with strings would change
            ' the XML type sent, even though the method signatures would still accept the same
            ' caller code.
            Me.InvokeAsync("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Total_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Total_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name appears in the SOAPAction, in the method name and in the strings
        ''' given to Invoke and InvokeAsync. The two strings have to match the method name, while
        ''' the SOAPAction has to match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted
            End If
            ' Each operation keeps its own relay delegate, so completions of different operations
            ' never share a handler.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no synchronization context existed when the call started, as in a console or service
        ''' host, this relay runs on a thread-pool thread. Handlers there must marshal any UI work
        ''' themselves.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reading results from these event args is meaningful only when Error is Nothing
                ' and Cancelled is False.
                RaiseEvent Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
