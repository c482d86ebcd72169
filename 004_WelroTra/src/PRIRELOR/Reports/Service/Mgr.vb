' Sends requests to the reporting web service through one client held in shared fields. Send_Data
' rebuilds the client when it has not been set up or has faulted, returns "" when no token is
' held, and otherwise builds a Submit_Details from the header, the arrays, the current user and
' codeReport. It then runs the blocking call on a thread-pool task and awaits it. Setup and
' Cleanup attach and detach the WCF_Engine.Req.Response handler.
Imports WelroTra.com.pulsar.reporting

Namespace PRIRELOR.Reports.Service
Public Class Mgr
    Private Shared Connection As Service1Client
    Private Shared isSetup As Boolean = False
    Private Shared codeReport As String = ""
    Private Shared Active_Token As Security.Token = Nothing


    Friend Shared Sub Setup()
        AddHandler WCF_Engine.Req.Response, AddressOf PConnection__Response
    End Sub
    Friend Shared Sub Cleanup()
        RemoveHandler WCF_Engine.Req.Response, AddressOf PConnection__Response
    End Sub
    Private Shared Sub PConnection__Response(r As WCF_Engine.Request_Details)

    End Sub

    ''' <summary>
    ''' If any step throws, isSetup stays False, so the next Send_Data call tries again.
    ''' </summary>
    Private Shared Sub Setup__Connection()
        Try
            WCF_Engine.Req.setupReportingConnection(Active_Token, codeReport)
            Connection = New Service1Client("BasicHttpBinding_IService112")
            Connection.Open()
            isSetup = True
        Catch ex As Exception

        End Try
    End Sub

    Private Shared Function Send_Data_GO(ByVal token As Guid, x As Submit_Details) As String
        Return Connection.Send_Data(token, x).Result

    End Function


    Friend Shared Async Function Send_Data(ByVal Header As Integer, Optional ByVal s() As String = Nothing, Optional ByVal l() As Long = Nothing, Optional ByVal g() As Guid = Nothing) As Task(Of String)


        ' OrElse skips reading Connection.State until setup has succeeded at least once.
        If Not isSetup OrElse Connection.State = System.ServiceModel.CommunicationState.Faulted Then
            If Connection IsNot Nothing Then Connection.Abort()
            Setup__Connection()
        End If

        If IsNothing(Active_Token) Then
            Return ""
        End If
        Dim detail As New WelroTra.com.pulsar.reporting.Submit_Details()
        detail.DID = 0
        detail.EID = 0
        detail.LID = 0
        detail.PUID = My_Settings.MeMe.UID
        detail.header = Header
        detail.PID = My_Settings.MeMe.ID
        detail.eCode = codeReport
        detail.pKey = ""
        detail.s = s
        detail.g = g
        detail.l = l


        ' Send_Data_GO blocks on the service call's Result, so it runs on the thread pool to keep
        ' the caller's thread free. A fault surfaces when Result is read below.
        Dim waitingFor__Data As Task(Of String) = Task.Run(Function() Send_Data_GO(Active_Token.ID, detail))
        Await waitingFor__Data.ContinueWith(Sub(completed As Task)
                                                If completed.IsFaulted Then


                                                Else

                                                End If
                                            End Sub)
        Return waitingFor__Data.Result

    End Function

End Class
End Namespace
