' Stand-in server (TPopServer): the NASTF forms reader's requests (frm_NASTF_Reader, Accounting
' 10000 / 10002 / 10010). The forms are filed by the maker's web form, which is not here, and no
' screen of the program sends one, so the `nastf_forms` table holds only what was put in it (one
' row a form as the reader reads it, key = the form's UID, group = its location): empty unless so.
Imports WelroTra.PRIRELOR

Public Module Nastf_Forms
    ' frm_NASTF_Reader.Decompile_Data: "oz`a" after each field (call UID, issued (UTC), printed, form UID), "iqfsl" after a row.
    Private Const f_mid As String = "oz`a"
    Private Const f_end As String = "iqfsl"

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 10000: s = {from, to} (UTC), l = the locations: the forms issued in the range; 10002: l alike, those not printed.
        add("Accounting", 10000, Function(r) Rows(r, Function(f) f(1) >= r.S_(0) AndAlso f(1) <= r.S_(1)))
        add("Accounting", 10002, Function(r) Rows(r, Function(f) Not CBool(f(2))))
        ' 10010: g1 = a form, printed.
        add("Accounting", 10010, AddressOf Printed)
    End Sub

    Private Function Rows(r As Req, match As Func(Of String(), Boolean)) As String
        Dim locs As New HashSet(Of Long)(r.l)
        Return String.Concat(Store.T("nastf_forms").All().Where(Function(x) locs.Contains(x.Group) AndAlso match(x.Data.Split({f_mid}, StringSplitOptions.None))) _
                                                   .OrderBy(Function(x) x.Data.Split({f_mid}, StringSplitOptions.None)(1)).Select(Function(x) x.Data & f_end))
    End Function

    Private Function Printed(r As Req) As String
        Dim t = Store.T("nastf_forms")
        Dim x = t.Get(r.G_(0).ToString)
        If x Is Nothing Then Return "False"
        Dim f = x.Data.Split({f_mid}, StringSplitOptions.None)
        f(2) = "True"
        t.Put(x.Key, x.Num, x.Group, String.Join(f_mid, f))
        Return "True"
    End Function
End Module
