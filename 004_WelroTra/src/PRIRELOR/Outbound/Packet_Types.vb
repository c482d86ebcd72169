Namespace PRIRELOR.Outbound
    ''' <summary>
    ''' Named target IDs of Actions.send_Packet; the other calls pass their number directly. The
    ''' numbers are ones no other send_Packet call uses.
    ''' </summary>
    Public Enum Packet_Types As Integer
        Get_Registery_Key = 1000
    End Enum
End Namespace
