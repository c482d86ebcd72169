' Stand-in server (TPopServer): the digital monitor's accounts tab (frm_RSO.Refresh_List), which
' lists the digital accounts (digital_accounts, Digital.Account__Detail.Compile_v2 records by
' location, see Digital.vb) of the locations it asks for.
Imports WelroTra.PRIRELOR

Public Module Board_Extra
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 6700 (s1 = the filter option, always "0"; l = the locations): their digital accounts.
        add("Location_Settings", 6700, Function(r) Paging.Concat(Store.T("digital_accounts").All().Where(Function(x) r.l.Contains(x.Group)).OrderBy(Function(x) x.Num)))
    End Sub
End Module
