' Caches a process-wide client key, fetching it with a Get_Registery_Key packet on first read.
Namespace PRIRELOR.Digital.Sybevia
Public Class Paths
    Private Shared _Client_Key As String = ""

    Friend Shared ReadOnly Property Client_Key As String
        Get

            ' An empty reply is not kept, so the next read sends the packet again.
            If String.IsNullOrEmpty(_Client_Key) Then _Client_Key = Outbound.Actions.send_Packet(Outbound.Packet_Types.Get_Registery_Key, {""})

            Return _Client_Key

        End Get
    End Property

End Class
End Namespace
