' Sends packets to a remote WCF service through one shared client that all four send_Packet
' overloads reuse. Each send first calls checkConnection, which builds and opens the client only
' when none is set up. A failed send logs the error, aborts and drops the client, and clears the
' flag, so the next send builds a fresh one. The string overloads call the service's send_Packet
' operation, and the array overloads call send_Packet_v2.
Namespace PRIRELOR.Outbound
Public Class Actions
    Private Const FILE_TAG As String = "Outbound.Actions"
    Private Const sKey As String = "YOUR_SERVICE_KEY"
    Private Shared Connection As com.outbound2.Service1Client = Nothing
    ''' <summary>
    ''' The flag and the client are shared by all callers and change together: set after a
    ''' successful Open, and cleared with the client after any failed send.
    ''' </summary>
    Private Shared Connection_Is_Setup As Boolean = False
    ''' <summary>
    ''' If constructing or opening the client throws, the error is logged and the flag stays False,
    ''' so the next send retries. The send itself then fails and takes the recovery path.
    ''' </summary>
    Private Shared Sub checkConnection()
        If Connection_Is_Setup = False Then
            Try
                If IsNothing(Connection) = True Then
                    Connection = New com.outbound2.Service1Client("BasicHttpsBinding_IService14")
                    Connection.Open()
                    Connection_Is_Setup = True
                End If
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "checkConnection", FILE_TAG, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The same key constant goes with every call, and the service's reply is returned unchanged.
    ''' </summary>
    Friend Shared Function send_Packet(targetID As Integer, targetData As String) As String
        Call checkConnection()
        Try
            Return Connection.send_Packet(sKey, targetID, targetData)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Packet", FILE_TAG, True)
            ' Aborting rather than closing ends a client that may be faulted, and setting
            ' Connection to Nothing lets checkConnection pass its IsNothing test and rebuild it.
            Connection_Is_Setup = False
            If Connection IsNot Nothing Then Connection.Abort()
            Connection = Nothing
            Return False
        End Try
    End Function
    Friend Shared Function send_Packet(targetID As Integer, targetData() As String) As String
        Call checkConnection()
        Try
            Return Connection.send_Packet_v2(sKey, targetID, targetData)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Packet_v2", FILE_TAG, True)
            Connection_Is_Setup = False
            If Connection IsNot Nothing Then Connection.Abort()
            Connection = Nothing
            Return False
        End Try
    End Function
    Friend Shared Async Function send_PacketAsync(targetID As Integer, targetData() As String) As Task(Of String)
        Call checkConnection()
        Try
            Return Await Connection.send_Packet_v2Async(sKey, targetID, targetData)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Packet_v2", FILE_TAG, True)
            Connection_Is_Setup = False
            If Connection IsNot Nothing Then Connection.Abort()
            Connection = Nothing
            Return False
        End Try
    End Function
    Friend Shared Async Function send_PacketAsync(targetID As Integer, targetData As String) As Task(Of String)
        Call checkConnection()

        Try
            Return Await Connection.send_PacketAsync(sKey, targetID, targetData)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Packet", FILE_TAG, True)
            Connection_Is_Setup = False
            If Connection IsNot Nothing Then Connection.Abort()
            Connection = Nothing
            Return False
        End Try
    End Function
End Class
End Namespace
