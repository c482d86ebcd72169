Option Strict Off
Option Explicit On

' The userState overload and completion callback of Accounts__GetData_v2Async in the torbeRia_b.Service1
' web-service proxy, in the shape "Add Web Reference" generates.

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Accounts__GetData_v2Async(ByVal sCode As String, ByVal sAcc_ID As String, ByVal userState As Object)
            ' The handler delegate is created once and kept in the field, so later calls reuse it
            ' instead of allocating a new one each time.
            If (Me.Accounts__GetData_v2OperationCompleted Is Nothing) Then
                Me.Accounts__GetData_v2OperationCompleted = AddressOf Me.OnAccounts__GetData_v2OperationCompleted
            End If
            ' The two arguments go out as the SOAP parameters in this order, and userState comes
            ' back in the completion arguments so a caller can tell overlapping calls apart.
            Me.InvokeAsync("Accounts__GetData_v2", New Object() {sCode, sAcc_ID}, Me.Accounts__GetData_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the request finishes, passing it the
        ''' InvokeCompletedEventArgs it built.
        ''' </summary>
        Private Sub OnAccounts__GetData_v2OperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the result is dropped silently.
            If (Not (Me.Accounts__GetData_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so a failed
                ' call reaches handlers through Error instead of as a thrown exception.
                RaiseEvent Accounts__GetData_v2Completed(Me, New Accounts__GetData_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
