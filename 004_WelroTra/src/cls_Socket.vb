''' <summary>
''' A text connection that local programs (the call map) open to this one: Listen accepts them on
''' the port given to New, Send_Data writes to every connected client, New_Data brings what they
''' send, SError reports failures, Close ends it all.
''' </summary>
Public Class cls_Socket
    ''' <summary>
    ''' Raised on a client's receive thread, once per read that yields characters, so one sent text
    ''' may arrive in pieces or joined with the next; handlers do not run on the UI thread.
    ''' </summary>
    Public Event New_Data(ByVal Data As String)
    Public Event SError(ByVal Section As String, ByVal ex As Exception)

    Private ReadOnly Port As Integer
    Private Listener As System.Net.Sockets.TcpListener
    Private ReadOnly Clients As New List(Of System.Net.Sockets.TcpClient)

    Public Sub New(ByVal Port As Integer)
        Me.Port = Port
    End Sub

    Public Sub Listen()
        ' Repeat calls while listening do nothing; after Close, Listen can start again.
        If Listener IsNot Nothing Then Exit Sub
        Try
            ' Bound to loopback, so only programs on this machine can connect.
            Listener = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, Port)
            Listener.Start()
            Listener.BeginAcceptTcpClient(AddressOf Accepted, Listener)
        Catch ex As Exception
            Listener = Nothing
            RaiseEvent SError("Listen", ex)
        End Try
    End Sub

    Private Sub Accepted(ByVal ar As IAsyncResult)
        Dim l = CType(ar.AsyncState, System.Net.Sockets.TcpListener)
        Dim c As System.Net.Sockets.TcpClient
        Try
            c = l.EndAcceptTcpClient(ar)
            ' Accepting again at once keeps further clients coming; once Close stops the listener,
            ' EndAcceptTcpClient throws ObjectDisposedException and the chain ends quietly.
            l.BeginAcceptTcpClient(AddressOf Accepted, l)
        Catch ex As ObjectDisposedException
            Exit Sub 'closed
        Catch ex As Exception
            RaiseEvent SError("Accept", ex)
            Exit Sub
        End Try
        SyncLock Clients
            Clients.Add(c)
        End SyncLock
        Dim t As New Threading.Thread(AddressOf Receive) With {.IsBackground = True, .Name = "cls_Socket " & Port}
        t.Start(c)
    End Sub

    Private Sub Receive(ByVal o As Object)
        Dim c = CType(o, System.Net.Sockets.TcpClient)
        ' The decoder carries an incomplete UTF-8 sequence into the next read, so a character
        ' split across two reads comes out whole.
        Dim dec = System.Text.Encoding.UTF8.GetDecoder()
        Dim buf(8191) As Byte
        Dim chars(8199) As Char
        Try
            Dim st = c.GetStream()
            Do
                Dim n As Integer = st.Read(buf, 0, buf.Length)
                If n = 0 Then Exit Do
                Dim nc As Integer = dec.GetChars(buf, 0, n, chars, 0)
                If nc > 0 Then RaiseEvent New_Data(New String(chars, 0, nc))
            Loop
        Catch ex As Exception
            ' Close clears Listener first, so errors from the sockets it closes are not reported.
            If Listener IsNot Nothing Then RaiseEvent SError("Receive", ex)
        End Try
        SyncLock Clients
            Clients.Remove(c)
        End SyncLock
        c.Close()
    End Sub

    Public Sub Send_Data(ByVal Data As String)
        Dim b As Byte() = System.Text.Encoding.UTF8.GetBytes(Data)
        ' Writes run under the lock, so a slow client delays the others; a failing client is
        ' reported and kept until its receive loop removes it.
        SyncLock Clients
            For Each c In Clients
                Try
                    c.GetStream().Write(b, 0, b.Length)
                Catch ex As Exception
                    RaiseEvent SError("Send_Data", ex)
                End Try
            Next
        End SyncLock
    End Sub

    Public Sub Close()
        Dim l = Listener
        Listener = Nothing
        If l IsNot Nothing Then l.Stop()
        SyncLock Clients
            For Each c In Clients
                c.Close()
            Next
            Clients.Clear()
        End SyncLock
    End Sub
End Class
