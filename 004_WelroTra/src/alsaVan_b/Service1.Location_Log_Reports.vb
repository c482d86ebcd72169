' Client-side SOAP proxy members that send report, log and error-note requests to a remote web
' service and return its string or Boolean replies. Each remote operation has a blocking method
' and a pair of Async overloads. The blocking method packs its arguments into an object array for
' Invoke and unpacks the reply array. The Async overloads start the same call through InvokeAsync.
' When an asynchronous call finishes, the base class calls a private completion handler, which
' wraps the outcome in a typed event-args object and raises the matching Completed event.
' Completion delegates are created on first asynchronous use and kept on the instance, so later
' calls of the same operation reuse them.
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
        
        ''' <summary>
        ''' Starts the error-note save without blocking. The values go out in the order Er, sCode,
        ''' sBox, iRef, because array positions are matched against the parameters of the operation
        ''' named in the first argument. Er is passed ByVal here, so any text the service returns
        ''' for it reaches the caller only through the completed event's results, never through the
        ''' caller's variable.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and stored in the
            ' field. Repeated calls then share one SendOrPostCallback instead of creating a new
            ' one each time.
            If (Me.call_Error_Manager__Save_NotesOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Save_NotesOperationCompleted = AddressOf Me.Oncall_Error_Manager__Save_NotesOperationCompleted
            End If
            ' userState is passed through unchanged and comes back in the event args, which lets a
            ' caller tell overlapping calls apart. The base class rejects a non-Nothing userState
            ' that still belongs to a pending call, so concurrent calls need distinct state
            ' objects or Nothing.
            Me.InvokeAsync("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef}, Me.call_Error_Manager__Save_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked by the base class when the asynchronous request ends. It runs through the
        ''' synchronization context captured when InvokeAsync was called, so a UI caller receives
        ''' the event on its own thread.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Save_NotesOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome is discarded, including any exception carried
            ' in Error. Nothing else reports the result of such a call.
            If (Not (Me.call_Error_Manager__Save_NotesCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the callback argument. The
                ' cast recovers the reply array, the error, the cancellation flag and the caller's
                ' state object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded exactly as received, with Me as the sender.
                ' Handlers therefore see the proxy instance that started the call.
                RaiseEvent call_Error_Manager__Save_NotesCompleted(Me, New call_Error_Manager__Save_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with the Wrapped parameter style means the arguments are serialized as child
        ''' elements of one wrapper element named after the operation, in the request namespace. The
        ''' reply is read from a wrapper in the response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Parts_Per_Tech_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke blocks until the reply is parsed, and a SOAP fault in the reply is raised as
            ' a SoapException instead of a return value. Er goes first, so the caller's current Er
            ' text is sent as input as well as being replaced afterwards.
            Dim results() As Object = Me.Invoke("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' The reply array holds the return value at index 0 and the ByRef out value at index
            ' 1. For a reply carrying a report string and an error text, results(1) overwrites the
            ' caller's Er before the report is returned.
            Er = CType(results(1),String)
            ' CType of Nothing to String yields Nothing. A reply element that deserializes to null
            ' therefore comes back as Nothing rather than as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState, so the event args report Nothing as UserState.
        ''' Several such calls cannot be told apart by that value.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Parts_Per_Tech_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er travels as an ordinary input here. The updated Er that the blocking method copies
        ''' back is available only from the completed event's results.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Parts_Per_Tech_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Per_Tech_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Per_Tech_LoadOperationCompleted
            End If
            ' The argument order must match the blocking method exactly: Er, Tech_ID, sCode,
            ' sDate, eDate. A swap between the two dates would not fail to compile and would
            ' silently send the range reversed.
            Me.InvokeAsync("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Parts_Per_Tech_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion of the parts-per-technician report, following the same
        ''' subscribed-only rule as the other handlers.
        ''' </summary>
        Private Sub OnReport__Parts_Per_Tech_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Per_Tech_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Parts_Per_Tech_LoadCompleted(Me, New Report__Parts_Per_Tech_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the other operations. Only the action and the wrapper element
        ''' name change with the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Parts_Totals_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' sLocs is passed unchanged. Whatever string the caller builds is what the service
            ' receives, since this proxy does no formatting or splitting.
            Dim results() As Object = Me.Invoke("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Same two-slot reply layout as the other Er-bearing reports: report text at index 0,
            ' error text at index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Parts_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' sLocs sits between the date range and userState. Its position here must match the
        ''' blocking method's parameter list.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Parts_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Totals_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Parts_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the totals-report completion event only when a handler is attached.
        ''' </summary>
        Private Sub OnReport__Parts_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Parts_Totals_LoadCompleted(Me, New Report__Parts_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries no ByRef parameter, so the reply array has only the return value. Any failure
        ''' reported by the service surfaces as an exception from Invoke, not as error text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Logs__Location", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location(ByVal sCode As String, ByVal loc As String) As String
            ' The request has just two elements, sCode and loc, in that order.
            Dim results() As Object = Me.Invoke("Logs__Location", New Object() {sCode, loc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String)
            Me.Logs__LocationAsync(sCode, loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on first use, then starts the request.
        ''' </summary>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String, ByVal userState As Object)
            If (Me.Logs__LocationOperationCompleted Is Nothing) Then
                Me.Logs__LocationOperationCompleted = AddressOf Me.OnLogs__LocationOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location", New Object() {sCode, loc}, Me.Logs__LocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the result array and status of the location-log call into its event args.
        ''' </summary>
        Private Sub OnLogs__LocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__LocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__LocationCompleted(Me, New Logs__LocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean rather than a string. The reply element is deserialized as an
        ''' xsd:boolean value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Logs__Location_Shutdown_Insert", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown_Insert(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String) As Boolean
            ' Sends the four strings in the order sCode, sData, sLoc, sPer. None of them is
            ' checked or altered before sending.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer})
            ' CType of Nothing to Boolean gives False. So a reply whose result deserializes to
            ' null reads the same as an explicit false from the service.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String)
            Me.Logs__Location_Shutdown_InsertAsync(sCode, sData, sLoc, sPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Fire-and-continue variant. The Boolean outcome is only readable from the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown_InsertOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown_InsertOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown_InsertOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer}, Me.Logs__Location_Shutdown_InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the shutdown-insert completion event when a handler is attached.
        ''' </summary>
        Private Sub OnLogs__Location_Shutdown_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown_InsertCompleted(Me, New Logs__Location_Shutdown_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request takes a single argument, sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Logs__Location_Shutdown__Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown__Load(ByVal sCode As String) As String
            ' The one-element array still has to be an Object array, because Invoke accepts
            ' parameters only in that form.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown__Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String)
            Me.Logs__Location_Shutdown__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored completion delegate after the first asynchronous call.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown__LoadOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown__LoadOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown__LoadOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown__Load", New Object() {sCode}, Me.Logs__Location_Shutdown__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the shutdown-load completion event when a handler is attached.
        ''' </summary>
        Private Sub OnLogs__Location_Shutdown__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown__LoadCompleted(Me, New Logs__Location_Shutdown__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The seven-argument royalty report also returns error text through Er.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Royalty_Totals_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Royalty_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String) As String
            ' Array order is Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA. Both account strings
            ' are sent unchanged and appear nowhere else in this proxy.
            Dim results() As Object = Me.Invoke("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA})
            ' Index 1 holds the updated Er and index 0 the report string, as in the other
            ' Er-bearing operations.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all seven values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String)
            Me.Report__Royalty_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the royalty report; the ByVal Er value is sent as input only.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String, ByVal userState As Object)
            If (Me.Report__Royalty_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Royalty_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Royalty_Totals_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA}, Me.Report__Royalty_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the royalty-report completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__Royalty_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Royalty_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Royalty_Totals_LoadCompleted(Me, New Report__Royalty_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes value types into the request. iWhich is serialized as xsd:int and Checked as
        ''' xsd:boolean, so 3 and True go out as the text 3 and true.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__SubArea_Volume", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Volume(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean) As String
            ' The Integer and Boolean are boxed into the Object array. Invoke serializes them
            ' according to the blocking method's declared parameter types.
            Dim results() As Object = Me.Invoke("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked})
            ' Only a return value comes back; there is no error text slot.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean)
            Me.Report__SubArea_VolumeAsync(sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order must stay sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked.
        ''' </summary>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_VolumeOperationCompleted Is Nothing) Then
                Me.Report__SubArea_VolumeOperationCompleted = AddressOf Me.OnReport__SubArea_VolumeOperationCompleted
            End If
            ' Date values travel as xsd:dateTime, so the time-of-day part of sDate and eDate is
            ' sent as well. This code does not widen a midnight end date to the end of that day.
            Me.InvokeAsync("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked}, Me.Report__SubArea_VolumeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the sub-area volume completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__SubArea_VolumeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_VolumeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_VolumeCompleted(Me, New Report__SubArea_VolumeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as the volume report, minus sStatus and iWhich.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__SubArea_Status", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Status(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean) As String
            ' Five-element request: sCode, sDate, eDate, sLocs, Checked.
            Dim results() As Object = Me.Invoke("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean)
            Me.Report__SubArea_StatusAsync(sCode, sDate, eDate, sLocs, Checked, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the status report through the shared asynchronous path.
        ''' </summary>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_StatusOperationCompleted Is Nothing) Then
                Me.Report__SubArea_StatusOperationCompleted = AddressOf Me.OnReport__SubArea_StatusOperationCompleted
            End If
            Me.InvokeAsync("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked}, Me.Report__SubArea_StatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the sub-area status completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__SubArea_StatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_StatusCompleted(Me, New Report__SubArea_StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical signature to the _II variant. Only the operation name string decides which
        ''' remote operation runs, so each wrapper must pass its own name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Tech_Completed_Calls_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er leads the array here, followed by Tech_ID, sCode and the dates.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the first completed-calls operation name. A copy-paste slip to the _II name would
        ''' compile and still call the other operation.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the first completed-calls completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__Tech_Completed_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_LoadCompleted(Me, New Report__Tech_Completed_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Separate remote operation with the same parameters and reply layout as the previous one.
        ''' Its results reach the caller through its own Completed event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Tech_Completed_Calls_Load_II", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load_II(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is replaced from results(1) and the report string returned from results(0),
            ' exactly as in the first variant.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_Load_IIAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the second completed-calls variant asynchronously.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_Load_IIOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the _II completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__Tech_Completed_Calls_Load_IIOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_Load_IICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_Load_IICompleted(Me, New Report__Tech_Completed_Calls_Load_IICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Combines a Boolean result with returned error text. The service can therefore report
        ''' both success or failure and a message in one reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Tech_Update_Completed_Calls", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Update_Completed_Calls(ByRef Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' ID is a Long sent as xsd:long and P an Integer sent as xsd:int. An ID above
            ' Integer.MaxValue, such as 3000000000, fits here without overflow.
            Dim results() As Object = Me.Invoke("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue})
            ' For a reply of True and an empty message, Er becomes that empty string and True is
            ' returned.
            Er = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.Report__Tech_Update_Completed_CallsAsync(Er, sCode, ID, P, sValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking, sending Er, sCode, ID, P and sValue in that order.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.Report__Tech_Update_Completed_CallsOperationCompleted Is Nothing) Then
                Me.Report__Tech_Update_Completed_CallsOperationCompleted = AddressOf Me.OnReport__Tech_Update_Completed_CallsOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue}, Me.Report__Tech_Update_Completed_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the update completion event when a handler is attached.
        ''' </summary>
        Private Sub OnReport__Tech_Update_Completed_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Update_Completed_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Update_Completed_CallsCompleted(Me, New Report__Tech_Update_Completed_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All five arguments are strings and the reply is a single string, with no Er slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/LOG__Payroll_Changes", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LOG__Payroll_Changes(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String) As String
            ' Array order is sCode, Tech_ID, sChanges, Change_Type, Change_To. Note that Tech_ID
            ' follows sCode here.
            Dim results() As Object = Me.Invoke("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String)
            Me.LOG__Payroll_ChangesAsync(sCode, Tech_ID, sChanges, Change_Type, Change_To, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the payroll-change log asynchronously through the stored delegate.
        ''' </summary>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String, ByVal userState As Object)
            If (Me.LOG__Payroll_ChangesOperationCompleted Is Nothing) Then
                Me.LOG__Payroll_ChangesOperationCompleted = AddressOf Me.OnLOG__Payroll_ChangesOperationCompleted
            End If
            Me.InvokeAsync("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To}, Me.LOG__Payroll_ChangesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the payroll-change completion event when a handler is attached.
        ''' </summary>
        Private Sub OnLOG__Payroll_ChangesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LOG__Payroll_ChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LOG__Payroll_ChangesCompleted(Me, New LOG__Payroll_ChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most reports here, Tech_ID comes before sCode. Callers must keep that order when
        ''' changing either side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/Report__Log_Payroll_Changes_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Log_Payroll_Changes_Load(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Four-element request with no Er. Any failure reported by the service surfaces as an
            ' exception from Invoke.
            Dim results() As Object = Me.Invoke("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the four values to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Log_Payroll_Changes_LoadAsync(Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
    End Class
    
End Namespace
