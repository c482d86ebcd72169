' Plain data holder pairing a batch string with one option value.
Namespace PRIRELOR.Digital.Sybevia
Friend Class Sybevia_GPS_Batch_Detail
    Public Batch As String
    Public Opt1 As String
End Class
End Namespace
