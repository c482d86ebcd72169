' Stand-in server (TPopServer): the digital monitor's accounts tab (frm_RSO.Refresh_List), which
' lists the digital accounts (digital_accounts, Digital.Account__Detail.Compile_v2 records by
' location, see Digital.vb) of the locations it asks for, and what it changes in one account (its
' right-click menu); and the location screen's digital account settings (uc_Digital_Settings),
' which add and remove accounts. The clubs' own log-in services can't be had, so a log in or off
' only sets the account's status.
Imports WelroTra.PRIRELOR

Public Module Digital_Accounts
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 6700 (s1 = the filter option, always "0"; l = the locations): their digital accounts.
        add("Location_Settings", 6700, Function(r) Paging.Concat(Store.T("digital_accounts").All().Where(Function(x) r.l.Contains(x.Group)).OrderBy(Function(x) x.Num)))
        ' 6510 (s1 = the new account, Compile_v2; l1 = its location): kept with the others, numbered; "True".
        add("Location_Settings", 6510, AddressOf Account_Add)
        ' 6520 (g1 = the account): removed; "True", or "False" when there is no such account.
        add("Location_Settings", 6520, Function(r) Store.T("digital_accounts").Remove(r.G_(0).ToString).ToString)
        ' 6600 log in, 6610 log off (g1 = the account): its status Online / Offline, answered 800 (the client's success code).
        add("Location_Settings", 6600, Function(r) Change(r.G_(0), Sub(a) a.Status = "Online", "800"))
        add("Location_Settings", 6610, Function(r) Change(r.G_(0), Sub(a) a.Status = "Offline", "800"))
        ' 6620 (Inspect Token): the account's token (Option1).
        add("Location_Settings", 6620, Function(r) Account(r.G_(0))?.Option1)
        ' 6631 (Swoop: Clean Up Subscriptions): the account's subscriptions; none are kept here, so none.
        add("Location_Settings", 6631, Function(r) "")
        ' 6710 (s = {what, value}, g1 = the account): 1 the token (Option1), 2 disabled, 3 deleted, 4 the club location id, 5 the status.
        add("Location_Settings", 6710, AddressOf Account_Change)
        ' 6720 (s = {online "True"/"False", the client id}) and 6800 (s1 = Option2): set on the account; "True".
        add("Location_Settings", 6720, Function(r) Change(r.G_(0), Sub(a)
                                                                      a.Status = If(r.S_(0) = "True", "Online", "Offline")
                                                                      a.Client_ID = r.S_(1)
                                                                  End Sub, "True"))
        add("Location_Settings", 6800, Function(r) Change(r.G_(0), Sub(a) a.Option2 = r.S_(0), "True"))
    End Sub

    Private Function Account(uid As Guid) As Digital.Account__Detail
        Dim x = Store.T("digital_accounts").Get(uid.ToString)
        If x Is Nothing Then Return Nothing
        Dim a As New Digital.Account__Detail
        a.DeCompile_v2(String.Copy(x.Data))
        Return a
    End Function

    ''' <summary>Changes the kept account and answers ok, or "False" when there is no such account.</summary>
    Private Function Change(uid As Guid, what As Action(Of Digital.Account__Detail), ok As String) As String
        Dim a = Account(uid)
        If a Is Nothing Then Return "False"
        what(a)
        a.Status_Updated = Now.ToUniversalTime
        Store.T("digital_accounts").Put(uid.ToString, a.Auto_Num, a.Loc_ID, a.Compile_v2())
        Return ok
    End Function

    Private Function Account_Add(r As Req) As String
        Dim a As New Digital.Account__Detail
        a.DeCompile_v2(r.S_(0))
        a.Auto_Num = Store.T("digital_accounts").Next_Num()
        Store.T("digital_accounts").Put(a.Account_UID.ToString, a.Auto_Num, a.Loc_ID, a.Compile_v2())
        Return "True"
    End Function

    Private Function Account_Change(r As Req) As String
        If r.S_(0) = "3" Then Return Store.T("digital_accounts").Remove(r.G_(0).ToString).ToString
        Return Change(r.G_(0), Sub(a)
                                   Select Case r.S_(0)
                                       Case "1" : a.Option1 = r.S_(1)
                                       Case "2" : a.Status = "Disabled"
                                       Case "4" : a.Club_Loc_ID = r.S_(1)
                                       Case "5" : a.Status = r.S_(1)
                                   End Select
                               End Sub, "True")
    End Function
End Module
