Option Strict Off
Option Explicit On

' The completion callback of Load__Personnel__GetHeaders_NewAsync in the torbeRia_p.Service1
' web-service proxy, in the shape "Add Web Reference" generates.

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' InvokeAsync posts this when a Load__Personnel__GetHeaders_NewAsync call ends; it
        ''' repackages Results, Error, Cancelled and UserState into the operation's own event args.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_NewOperationCompleted(ByVal arg As Object)
            ' With no handler attached the event's backing field is Nothing, and the finished
            ' call's outcome, error included, is discarded.
            If (Not (Me.Load__Personnel__GetHeaders_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Personnel__GetHeaders_NewCompleted(Me, New Load__Personnel__GetHeaders_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
