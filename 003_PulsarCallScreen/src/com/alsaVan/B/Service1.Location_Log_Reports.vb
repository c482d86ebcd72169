' Calls a set of SOAP report and log operations on a remote service through the inherited
' SoapHttpClientProtocol. Most operations come as a blocking function plus a pair of event-based
' overloads. The blocking function passes its arguments, in declaration order, to Invoke and
' unpacks the reply array: index 0 is returned, and index 1 is written back into a ByRef Er where
' the operation has one. The event-based form creates a per-operation completion delegate on first
' use, gives InvokeAsync the same argument array, and later wraps the library's
' InvokeCompletedEventArgs in an operation-specific args object raised through that operation's
' Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts Report__Parts_Per_Tech_Load without blocking. The string given to InvokeAsync
        ''' names the blocking method of this class whose SOAP attribute and parameter list describe
        ''' the message, so this array must follow that parameter order. Er is passed by value here,
        ''' so the caller sees the returned Er only through the reply array carried by the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The delegate is created on the first call and reused by every later call on this
            ' instance. It must point at this operation's own On…Completed method, because that
            ' method decides which event is raised and which args type is built.
            If (Me.Report__Parts_Per_Tech_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Per_Tech_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Per_Tech_LoadOperationCompleted
            End If
            ' userState goes out with the call untouched and comes back as UserState in the
            ' completed args. It is also the key CancelAsync uses to pick out this particular
            ' call.
            Me.InvokeAsync("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Parts_Per_Tech_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the call succeeded, failed or was cancelled. The
        ''' library posts it through the synchronization context captured when the call started, so
        ''' in a UI application handlers run on that UI thread.
        ''' </summary>
        Private Sub OnReport__Parts_Per_Tech_LoadOperationCompleted(ByVal arg As Object)
            ' Report__Parts_Per_Tech_LoadCompletedEvent is the hidden backing field Visual Basic
            ' creates for the event. It is Nothing while nobody has subscribed, and then the
            ' reply, including any error, is dropped without notice.
            If (Not (Me.Report__Parts_Per_Tech_LoadCompletedEvent) Is Nothing) Then
                ' The untyped callback argument is cast back to the library's result holder so its
                ' reply array, error, cancel flag and user state can be copied into the typed
                ' args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, so the typed args see the return value
                ' at index 0 and the returned Er at index 1. This is the same layout the blocking
                ' calls read.
                RaiseEvent Report__Parts_Per_Tech_LoadCompleted(Me, New Report__Parts_Per_Tech_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOATorbeRia and both namespaces must match what the service declares. In wrapped
        ''' literal style the request element is named after the operation and its children after
        ''' the parameters, so renaming a parameter changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Parts_Totals_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke finds this method's metadata by the name in the string, so that string must
            ' stay equal to the method's own name. It then serializes the array by position
            ' against the parameters, which keeps the order Er, sCode, sDate, eDate, sLocs. Er
            ' goes out with whatever value the caller holds.
            Dim results() As Object = Me.Invoke("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Index 1 holds the ByRef Er part coming back. Example: with Er = "a" and a reply
            ' whose return is "r" and whose Er is "b", results is {"r", "b"}, so Er becomes "b"
            ' and "r" is returned. If Invoke throws, this line never runs and Er keeps the value
            ' passed in.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload: it forwards with userState Nothing, so the completed args report
        ''' no user state for this call.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Parts_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as Report__Parts_Per_Tech_LoadAsync. The array order must match
        ''' the blocking Report__Parts_Totals_Load, because InvokeAsync reads that method's
        ''' attribute and parameters for the given name.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Parts_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Totals_LoadOperationCompleted
            End If
            ' sLocs is the last element, matching its place as the final parameter of the blocking
            ' method; moving it would send its value under a different element name.
            Me.InvokeAsync("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Parts_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the typed result for Report__Parts_Totals_LoadCompleted, and does nothing at all
        ''' when that event has no handlers.
        ''' </summary>
        Private Sub OnReport__Parts_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Parts_Totals_LoadCompleted(Me, New Report__Parts_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no Er part. Both arguments are plain inputs, and the reply array
        ''' holds only the return string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Logs__Location", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location(ByVal sCode As String, ByVal loc As String) As String
            Dim results() As Object = Me.Invoke("Logs__Location", New Object() {sCode, loc})
            ' results(0) is the only element here, since the operation declares no ByRef
            ' parameter.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState so callers that never cancel or tag calls can use the
        ''' shorter signature.
        ''' </summary>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String)
            Me.Logs__LocationAsync(sCode, loc, Nothing)
        End Sub
        
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String, ByVal userState As Object)
            If (Me.Logs__LocationOperationCompleted Is Nothing) Then
                Me.Logs__LocationOperationCompleted = AddressOf Me.OnLogs__LocationOperationCompleted
            End If
            ' The two-element array mirrors the blocking Logs__Location parameters sCode and loc,
            ' in that order.
            Me.InvokeAsync("Logs__Location", New Object() {sCode, loc}, Me.Logs__LocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__LocationOperationCompleted(ByVal arg As Object)
            ' With no subscriber on Logs__LocationCompleted the outcome of the asynchronous call
            ' is discarded.
            If (Not (Me.Logs__LocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__LocationCompleted(Me, New Logs__LocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four strings in the order sCode, sData, sLoc, sPer and returns the service's
        ''' Boolean reply. Because all four share a type, swapping two of them still compiles and
        ''' would only show up as wrong data at the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Logs__Location_Shutdown_Insert", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown_Insert(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String) As Boolean
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer})
            ' The Boolean comes back boxed in the Object array; CType unboxes it from the sole
            ' element.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String)
            Me.Logs__Location_Shutdown_InsertAsync(sCode, sData, sLoc, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String, ByVal userState As Object)
            ' Same create-once delegate as the other operations, bound here to the shutdown-insert
            ' handler.
            If (Me.Logs__Location_Shutdown_InsertOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown_InsertOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown_InsertOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer}, Me.Logs__Location_Shutdown_InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the reply in Logs__Location_Shutdown_InsertCompletedEventArgs, whose result is the
        ''' boxed Boolean at index 0 of the array.
        ''' </summary>
        Private Sub OnLogs__Location_Shutdown_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown_InsertCompleted(Me, New Logs__Location_Shutdown_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and returns a string. The operation name has a double underscore before
        ''' Load, and the Invoke string below must match the method name character for character.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Logs__Location_Shutdown__Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown__Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown__Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String)
            Me.Logs__Location_Shutdown__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes a one-element array, so the service receives only sCode for this request.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown__LoadOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown__LoadOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown__LoadOperationCompleted
            End If
            Me.InvokeAsync("Logs__Location_Shutdown__Load", New Object() {sCode}, Me.Logs__Location_Shutdown__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__Location_Shutdown__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown__LoadCompleted(Me, New Logs__Location_Shutdown__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven inputs, with Er first as an in-out part. sLocs, sAcc and Acc_NA are all strings,
        ''' so their relative order in the array below is checked only by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Royalty_Totals_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Royalty_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String) As String
            Dim results() As Object = Me.Invoke("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA})
            ' Same unpacking as the other Er operations: index 1 back into Er, then index 0
            ' returned.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is accepted by value and forwarded unchanged; it reaches the service as the first
        ''' part, just as in the blocking call.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String)
            Me.Report__Royalty_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA, Nothing)
        End Sub
        
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String, ByVal userState As Object)
            If (Me.Report__Royalty_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Royalty_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Royalty_Totals_LoadOperationCompleted
            End If
            ' The seven-element array must keep the blocking method's order, since InvokeAsync
            ' serializes by position against Report__Royalty_Totals_Load.
            Me.InvokeAsync("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA}, Me.Report__Royalty_Totals_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Royalty_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Royalty_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Royalty_Totals_LoadCompleted(Me, New Report__Royalty_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes strings, two Date values, an Integer and a Boolean. The serializer writes each one
        ''' with its XML schema type, so changing the type of iWhich or Checked changes the message
        ''' on the wire, not just the Visual Basic signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__SubArea_Volume", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Volume(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean) As String
            Dim results() As Object = Me.Invoke("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean)
            Me.Report__SubArea_VolumeAsync(sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes all seven inputs positionally, with Checked last, followed by the userState used
        ''' for cancellation and tagging.
        ''' </summary>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_VolumeOperationCompleted Is Nothing) Then
                Me.Report__SubArea_VolumeOperationCompleted = AddressOf Me.OnReport__SubArea_VolumeOperationCompleted
            End If
            Me.InvokeAsync("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked}, Me.Report__SubArea_VolumeOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_VolumeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_VolumeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Report__SubArea_VolumeCompleted with the reply string at index 0 of
                ' Results.
                RaiseEvent Report__SubArea_VolumeCompleted(Me, New Report__SubArea_VolumeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the date range, sLocs and Checked with Report__SubArea_Volume but omits sStatus
        ''' and iWhich; only a string comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__SubArea_Status", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Status(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean) As String
            Dim results() As Object = Me.Invoke("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean)
            Me.Report__SubArea_StatusAsync(sCode, sDate, eDate, sLocs, Checked, Nothing)
        End Sub
        
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_StatusOperationCompleted Is Nothing) Then
                Me.Report__SubArea_StatusOperationCompleted = AddressOf Me.OnReport__SubArea_StatusOperationCompleted
            End If
            Me.InvokeAsync("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked}, Me.Report__SubArea_StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_StatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_StatusCompleted(Me, New Report__SubArea_StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the report string and writes the service's Er back. sCode comes after Tech_ID
        ''' here, while in operations such as Report__Parts_Totals_Load it follows Er directly, so
        ''' an argument array copied from a neighbour would misplace the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Tech_Completed_Calls_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, leaving the completed args without a tag.
        ''' </summary>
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Tech_Completed_Calls_Load_II", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load_II(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' This has the same inputs and response layout as Report__Tech_Completed_Calls_Load.
            ' Only the operation name and SOATorbeRia differ, so the two must not be swapped by
            ' editing just one of them.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' Unpacked exactly as in Report__Tech_Completed_Calls_Load: the returned Er first,
            ' then the string result.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_Load_IIAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Names Report__Tech_Completed_Calls_Load_II, so the request uses that method's SOAP
        ''' attribute even though the arguments are identical to the non-II call.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_Load_IIOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_Load_IIOperationCompleted(ByVal arg As Object)
            ' Raises only the _II event, so handlers subscribed to
            ' Report__Tech_Completed_Calls_LoadCompleted never see these replies.
            If (Not (Me.Report__Tech_Completed_Calls_Load_IICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_Load_IICompleted(Me, New Report__Tech_Completed_Calls_Load_IICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ID is a Long and P an Integer. Together with sValue they follow Er and sCode in that
        ''' order, and the reply carries a Boolean at index 0 and the returned Er at index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Tech_Update_Completed_Calls", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Update_Completed_Calls(ByRef Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            Dim results() As Object = Me.Invoke("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue})
            Er = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Er is sent by value; any Er the service returns is available only through the completed
        ''' args.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.Report__Tech_Update_Completed_CallsAsync(Er, sCode, ID, P, sValue, Nothing)
        End Sub
        
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.Report__Tech_Update_Completed_CallsOperationCompleted Is Nothing) Then
                Me.Report__Tech_Update_Completed_CallsOperationCompleted = AddressOf Me.OnReport__Tech_Update_Completed_CallsOperationCompleted
            End If
            ' The array mirrors the blocking signature, so ID stays a Long and P an Integer when
            ' boxed and serialized.
            Me.InvokeAsync("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue}, Me.Report__Tech_Update_Completed_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Update_Completed_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Update_Completed_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Update_Completed_CallsCompleted(Me, New Report__Tech_Update_Completed_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five string inputs with no Er part; the reply string at index 0 is returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LOG__Payroll_Changes", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LOG__Payroll_Changes(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String) As String
            Dim results() As Object = Me.Invoke("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String)
            ' Forwards with a Nothing userState so the completed args carry no tag.
            Me.LOG__Payroll_ChangesAsync(sCode, Tech_ID, sChanges, Change_Type, Change_To, Nothing)
        End Sub
        
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String, ByVal userState As Object)
            If (Me.LOG__Payroll_ChangesOperationCompleted Is Nothing) Then
                Me.LOG__Payroll_ChangesOperationCompleted = AddressOf Me.OnLOG__Payroll_ChangesOperationCompleted
            End If
            ' Tech_ID follows sCode here, unlike the report operations where it comes first.
            Me.InvokeAsync("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To}, Me.LOG__Payroll_ChangesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other completion handlers, it raises nothing when LOG__Payroll_ChangesCompleted
        ''' has no subscribers.
        ''' </summary>
        Private Sub OnLOG__Payroll_ChangesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LOG__Payroll_ChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LOG__Payroll_ChangesCompleted(Me, New LOG__Payroll_ChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
