Namespace PRIRELOR.Digital
Public Class Header_Detail
    Public d1 As Date
    Public d2 As Date
    Public v1 As String = ""
    Public v2 As String = ""
    Public Vis_ID As String = ""

    Public iSecs As Integer

    Public Secs_to_Expire As Integer

    Public v3 As String = ""
    Public v4 As String = ""
    Public v5 As String = ""
    Public PO As String = ""


    ''' <summary>
    ''' Each field comes from a Cut call with the same delimiter on the same ByRef string, taking
    ''' the third field for iSecs and the sixth for Vis_ID, so reordering these lines changes which
    ''' value lands in which field.
    ''' </summary>
    Sub Decompile(ByRef Header_Goodies As String)
        d1 = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        d2 = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        iSecs = sInt(Cut(Header_Goodies, "p{b_"))
        v1 = Cut(Header_Goodies, "p{b_")
        v2 = Cut(Header_Goodies, "p{b_")
        Vis_ID = Cut(Header_Goodies, "p{b_")
        v3 = Cut(Header_Goodies, "p{b_")
        v4 = Cut(Header_Goodies, "p{b_")
        v5 = Cut(Header_Goodies, "p{b_")
        PO = Cut(Header_Goodies, "p{b_")

        ' Allowed seconds less the time from d1 to d2, less 2 more. E.g. 60 allowed, d2 10s after
        ' d1, gives 48.
        Secs_to_Expire = iSecs - DateDiff(DateInterval.Second, d1, d2) - 2
    End Sub
End Class
End Namespace
