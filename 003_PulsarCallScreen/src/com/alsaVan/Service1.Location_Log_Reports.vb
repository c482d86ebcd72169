' Exposes a set of report and log operations of a SOAP web service as client calls on the partial
' Service1 proxy, each offered as a blocking function and as an event-based asynchronous call.
' Blocking functions pass their arguments to the inherited Invoke in the service's parameter order
' and unpack the returned object array: the return value is at index 0, and where there is a ByRef
' Er it is at index 1. Async overloads pass the same arguments to InvokeAsync together with a
' per-operation completion delegate. That delegate is created on first use and cached in a class
' field, and it turns the untyped InvokeCompletedEventArgs into a typed completed event. The
' shorter async overloads only forward Nothing as the user state.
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
        ''' Starts the parts-per-tech load without blocking. Unlike the ByRef form used by blocking
        ''' calls, Er is taken ByVal here, so the caller's variable is never updated. Any value the
        ''' service sends back for Er travels inside the Results array handed to the completed
        ''' event's arguments.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The completion delegate is built only when the field is still Nothing, so every
            ' later call on the same proxy instance reuses one delegate instead of allocating a
            ' new one.
            If (Me.Report__Parts_Per_Tech_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Per_Tech_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Per_Tech_LoadOperationCompleted
            End If
            ' The array must list exactly the five values the service expects, in its order.
            ' InvokeAsync returns at once, and the cached delegate runs when the reply or an error
            ' arrives. userState is passed through untouched so handlers can tell overlapping
            ' calls apart.
            Me.InvokeAsync("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Parts_Per_Tech_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback given to InvokeAsync; it converts the untyped argument into this
        ''' operation's typed completed event.
        ''' </summary>
        Private Sub OnReport__Parts_Per_Tech_LoadOperationCompleted(ByVal arg As Object)
            ' Reading the event's backing field checks for subscribers; with no handler attached,
            ' the result, error or cancellation of the call is dropped without notice.
            If (Not (Me.Report__Parts_Per_Tech_LoadCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback an
                ' InvokeCompletedEventArgs; any other argument type would raise
                ' InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received, so failures
                ' reach handlers through Error and Cancelled rather than as an exception thrown
                ' from this method.
                RaiseEvent Report__Parts_Per_Tech_LoadCompleted(Me, New Report__Parts_Per_Tech_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document-style binding with literal use and wrapped parameters: the arguments become
        ''' child elements of a single request element named after the operation. The action and the
        ''' request and response namespaces decide what the service receives, so they must stay as
        ''' the service defines them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Parts_Totals_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or a transport
            ' error. The array it returns holds the return value first, then the ByRef values in
            ' declaration order.
            Dim results() As Object = Me.Invoke("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Five values go out and two come back. The report string is at index 0 and Er at
            ' index 1, which overwrites the caller's variable because Er is ByRef.
            Er = CType(results(1),String)
            ' CType of a Nothing element yields Nothing rather than failing, so an absent report
            ' string reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as the user state, so completed handlers get
        ''' no caller tag for this call.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Parts_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Same lazy creation of the cached delegate as the other async starters; the field is
            ' shared by every totals request made on this instance.
            If (Me.Report__Parts_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Totals_LoadOperationCompleted
            End If
            ' sLocs is sent fifth, after the date range, matching the blocking form's order. Er
            ' goes out by value only, and nothing here writes it back.
            Me.InvokeAsync("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Parts_Totals_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Parts_Totals_LoadOperationCompleted(ByVal arg As Object)
            ' The typed event is raised only when at least one handler is attached to it.
            If (Not (Me.Report__Parts_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Under the event-based async pattern, the completion is posted through the
                ' synchronization context captured when the call started. As a result, handlers
                ' attached from a UI thread normally run back on that thread.
                RaiseEvent Report__Parts_Totals_LoadCompleted(Me, New Report__Parts_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the other operations; only the action and the operation name
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Logs__Location", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location(ByVal sCode As String, ByVal loc As String) As String
            ' Two values are sent and there is no ByRef parameter, so the reply array carries just
            ' the return value at index 0.
            Dim results() As Object = Me.Invoke("Logs__Location", New Object() {sCode, loc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String)
            ' Forwards Nothing as the user state to the full overload.
            Me.Logs__LocationAsync(sCode, loc, Nothing)
        End Sub
        
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String, ByVal userState As Object)
            ' The location-log delegate is cached on first use, like the others.
            If (Me.Logs__LocationOperationCompleted Is Nothing) Then
                Me.Logs__LocationOperationCompleted = AddressOf Me.OnLogs__LocationOperationCompleted
            End If
            ' Sends sCode and loc in the order the blocking form uses; the string result arrives
            ' only through the completed event.
            Me.InvokeAsync("Logs__Location", New Object() {sCode, loc}, Me.Logs__LocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__LocationOperationCompleted(ByVal arg As Object)
            ' With no subscriber the callback does nothing, so a failed async call goes unnoticed
            ' unless a handler is attached.
            If (Not (Me.Logs__LocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__LocationCompleted(Me, New Logs__LocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Insert operation whose result is a Boolean rather than a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Logs__Location_Shutdown_Insert", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown_Insert(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String) As Boolean
            ' Four string values are sent, with sData second and sLoc and sPer after it.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer})
            ' The boxed Boolean at index 0 is unboxed; if that element were Nothing, CType would
            ' give False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String)
            Me.Logs__Location_Shutdown_InsertAsync(sCode, sData, sLoc, sPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the shutdown insert; the Boolean outcome is delivered in the Results array
        ''' passed to the completed event.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown_InsertOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown_InsertOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown_InsertOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer}, Me.Logs__Location_Shutdown_InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Shares the same pattern of checking for subscribers, casting and raising the event as
        ''' every completion callback here.
        ''' </summary>
        Private Sub OnLogs__Location_Shutdown_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown_InsertCompleted(Me, New Logs__Location_Shutdown_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load operation keyed only by sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Logs__Location_Shutdown__Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown__Load(ByVal sCode As String) As String
            ' Only sCode is sent, as a one-element array.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown__Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String)
            Me.Logs__Location_Shutdown__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its delegate on first use, then starts the call with sCode alone plus the
        ''' caller's state.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown__LoadOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown__LoadOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown__LoadOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown__Load", New Object() {sCode}, Me.Logs__Location_Shutdown__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__Location_Shutdown__LoadOperationCompleted(ByVal arg As Object)
            ' The completed event fires only if it has subscribers.
            If (Not (Me.Logs__Location_Shutdown__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown__LoadCompleted(Me, New Logs__Location_Shutdown__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The widest request here, with seven inputs: Er by reference, the date range, sLocs, sAcc
        ''' and Acc_NA.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Royalty_Totals_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Royalty_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String) As String
            ' Values go out in the order Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA. Only Er
            ' comes back beside the return value.
            Dim results() As Object = Me.Invoke("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA})
            ' Er is overwritten from index 1, after the blocking call has returned.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String)
            Me.Report__Royalty_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA, Nothing)
        End Sub
        
        ''' <summary>
        ''' Mirrors the blocking argument order exactly; a reordered array would bind values to the
        ''' wrong service parameters.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String, ByVal userState As Object)
            If (Me.Report__Royalty_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Royalty_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Royalty_Totals_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA}, Me.Report__Royalty_Totals_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Royalty_Totals_LoadOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the royalty result is discarded.
            If (Not (Me.Report__Royalty_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Royalty_Totals_LoadCompleted(Me, New Report__Royalty_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also sends an Integer selector and a Boolean flag alongside the string and date inputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SubArea_Volume", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Volume(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean) As String
            ' iWhich and Checked are boxed into the array and serialised by their runtime types,
            ' so passing iWhich = 2 sends 2 as an integer element, not as text.
            Dim results() As Object = Me.Invoke("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean)
            ' Forwards Nothing as the user state.
            Me.Report__SubArea_VolumeAsync(sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked, Nothing)
        End Sub
        
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_VolumeOperationCompleted Is Nothing) Then
                Me.Report__SubArea_VolumeOperationCompleted = AddressOf Me.OnReport__SubArea_VolumeOperationCompleted
            End If
            ' The seven values, including iWhich and Checked, must keep the same positions as in
            ' the blocking call.
            Me.InvokeAsync("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked}, Me.Report__SubArea_VolumeOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_VolumeOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is subscribed.
            If (Not (Me.Report__SubArea_VolumeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_VolumeCompleted(Me, New Report__SubArea_VolumeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the volume report but without the Integer selector; it sends five values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SubArea_Status", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Status(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean) As String
            ' Checked is sent last, after sLocs.
            Dim results() As Object = Me.Invoke("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean)
            Me.Report__SubArea_StatusAsync(sCode, sDate, eDate, sLocs, Checked, Nothing)
        End Sub
        
        ''' <summary>
        ''' Cached-delegate start for the status report; userState goes through unchanged to the
        ''' completed event.
        ''' </summary>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_StatusOperationCompleted Is Nothing) Then
                Me.Report__SubArea_StatusOperationCompleted = AddressOf Me.OnReport__SubArea_StatusOperationCompleted
            End If
            Me.InvokeAsync("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked}, Me.Report__SubArea_StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_StatusOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before casting, so the cast never runs when nobody is
            ' listening.
            If (Not (Me.Report__SubArea_StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_StatusCompleted(Me, New Report__SubArea_StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Tech report that returns both a string and an updated Er.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Tech_Completed_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Tech_ID is sent before sCode here, unlike the totals reports, where sCode comes
            ' first.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' The server's Er replaces the caller's value at index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_LoadCompleted(Me, New Report__Tech_Completed_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same five parameters and ByRef Er as the previous report, but a separate action and
        ''' operation name, so each call reaches a different service operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Tech_Completed_Calls_Load_II", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load_II(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The argument order matches the non-II variant: Er, Tech_ID, sCode, sDate, eDate.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' Er comes back at index 1, ahead of the return value being read.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_Load_IIAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async start for the II variant; its delegate field and completed event are separate from
        ''' the first variant's, so handlers of one never see the other's results.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_Load_IIOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_Load_IIOperationCompleted(ByVal arg As Object)
            ' The II completion event is raised only if subscribed.
            If (Not (Me.Report__Tech_Completed_Calls_Load_IICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_Load_IICompleted(Me, New Report__Tech_Completed_Calls_Load_IICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update call that returns a Boolean together with a ByRef Er.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Tech_Update_Completed_Calls", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Update_Completed_Calls(ByRef Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' ID goes out as a Long and P as an Integer, each boxed with its own type, between
            ' sCode and sValue.
            Dim results() As Object = Me.Invoke("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue})
            ' Er is taken from index 1 before the Boolean is read from index 0.
            Er = CType(results(1),String)
            ' A Nothing result element would convert to False through CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.Report__Tech_Update_Completed_CallsAsync(Er, sCode, ID, P, sValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the update. Er goes by value, so the caller's variable stays as it was;
        ''' the service's Er is found only in the event's Results.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.Report__Tech_Update_Completed_CallsOperationCompleted Is Nothing) Then
                Me.Report__Tech_Update_Completed_CallsOperationCompleted = AddressOf Me.OnReport__Tech_Update_Completed_CallsOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue}, Me.Report__Tech_Update_Completed_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Update_Completed_CallsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is attached.
            If (Not (Me.Report__Tech_Update_Completed_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Update_Completed_CallsCompleted(Me, New Report__Tech_Update_Completed_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Payroll log call that returns a string and has no ByRef parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LOG__Payroll_Changes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LOG__Payroll_Changes(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String) As String
            ' Five strings are sent in the order sCode, Tech_ID, sChanges, Change_Type, Change_To,
            ' and only index 0 is read back.
            Dim results() As Object = Me.Invoke("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String)
            Me.LOG__Payroll_ChangesAsync(sCode, Tech_ID, sChanges, Change_Type, Change_To, Nothing)
        End Sub
        
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String, ByVal userState As Object)
            If (Me.LOG__Payroll_ChangesOperationCompleted Is Nothing) Then
                Me.LOG__Payroll_ChangesOperationCompleted = AddressOf Me.OnLOG__Payroll_ChangesOperationCompleted
            End If
            ' Keeps the same five-value order as the blocking form; the delegate cached just above
            ' receives the reply.
            Me.InvokeAsync("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To}, Me.LOG__Payroll_ChangesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLOG__Payroll_ChangesOperationCompleted(ByVal arg As Object)
            ' The payroll completed event is raised only when a handler exists, so with none
            ' attached the outcome is lost.
            If (Not (Me.LOG__Payroll_ChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LOG__Payroll_ChangesCompleted(Me, New LOG__Payroll_ChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
