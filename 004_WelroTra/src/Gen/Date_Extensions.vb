''' <summary>
''' Date_TS.get_SDT as a Date extension (d.Get_SDT). In the root namespace, so the simple name
''' get_SDT still means the same function where Date_TS is imported too.
''' </summary>
Module Date_Extensions
    <System.Runtime.CompilerServices.Extension()>
    Public Function Get_SDT(ByVal d As Date) As String
        Return PRIRELOR.Date_TS.get_SDT(d)
    End Function
End Module
