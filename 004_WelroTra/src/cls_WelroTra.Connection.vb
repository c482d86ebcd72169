Partial Public Class cls_WelroTra

    ''' <summary>
    ''' The thread that Connect starts: connects to Client_IP:Client_Port, sends what was queued
    ''' meanwhile and raises Data_Arrival for each message received, split by EndKey into its
    ''' five-character header and the rest, until the server closes the connection or ShutDown is
    ''' called.
    ''' </summary>
    Private Sub Connection()
        Me_Running = True
        Try
            Client_Connection = New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            Client_Connection.Connect(New System.Net.IPEndPoint(Client_IP, Client_Port))
        Catch
            Me_Running = False
            RaiseEvent Fail_On_Connection()
            Exit Sub
        End Try
        RaiseEvent Connection_Made()
        Flush_Queue()

        Dim dec = System.Text.Encoding.UTF8.GetDecoder()
        Dim buf(8191) As Byte
        Dim chars(8199) As Char
        Try
            Do Until Abort_Abort
                Dim n As Integer = Client_Connection.Receive(buf)
                If n = 0 Then Exit Do
                Storage &= New String(chars, 0, dec.GetChars(buf, 0, n, chars, 0))
                Do While Storage.Contains(EndKey)
                    Dim Message As String = Cut(Storage, EndKey)
                    If Message.Length >= 5 Then RaiseEvent Data_Arrival(Message.Substring(0, 5), Message.Substring(5))
                Loop
            Loop
        Catch
        End Try
        Try
            Client_Connection.Close()
        Catch
        End Try
        Me_Running = False
        If Not Abort_Abort Then RaiseEvent TCP_Disconnected()
    End Sub

End Class
