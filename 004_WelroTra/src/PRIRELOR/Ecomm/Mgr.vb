' Requests a remote refresh of one location, master account or profile by posting to a refresh URL
' that carries the ID under lid, mid or pid plus the current tick count.
Namespace PRIRELOR.Ecomm
Public Class Mgr

    Friend Shared EComm_Settings_Clipboard__Loc_ID As Long = 0

    Friend Shared Sub Force_Ecom_Refresh__Location(locid As Long)
        ' The tick count makes repeated refreshes of one ID use distinct URLs, e.g.
        ' lid=42&x=<ticks>.
        html.Post("https://lookup-service.example/refresh.ashx?lid=" & locid & "&x=" & Now.Ticks, "x", New String() {}, New String() {})
    End Sub

    Friend Shared Sub Force_Ecom_Refresh__MasterAccount(maid As Long)
        html.Post("https://lookup-service.example/refresh.ashx?mid=" & maid & "&x=" & Now.Ticks, "x", New String() {}, New String() {})
    End Sub

    Friend Shared Sub Force_Ecom_Refresh__LORRILIA_Profile(profileid As Long)
        html.Post("https://lookup-service.example/refresh.ashx?pid=" & profileid & "&x=" & Now.Ticks, "x", New String() {}, New String() {})
    End Sub

End Class
End Namespace
