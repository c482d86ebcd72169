' Stand-in server (TPopServer): a master account's digital invoicing settings — its invoice books
' (uc_EI_Books; the boot pages them as Location_Settings 6550, Handlers.vb) in `invoice_books`
' (EI_Books__Detail, group = the master account) and its service agreements (uc_Digital_Agreements)
' in `agreements` (Service_Agreements__Detail, group = the master account).
Imports WelroTra.PRIRELOR.EI
Imports Book = WelroTra.PRIRELOR.EI.Invoice_Books.EI_Books__Detail

Public Module Invoice_Settings
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' Invoice books: 6560 a new one (s1; answers its number, 0 refused), 6570 a change (s1; "1"
        ' once kept), 6580 a delete (l1 = its number; "1").
        add("Location_Settings", 6560, Function(r) Save_Book(r, True))
        add("Location_Settings", 6570, Function(r) Save_Book(r, False))
        add("Location_Settings", 6580, Function(r) If(Store.T("invoice_books").Remove(r.L_(0).ToString), "1", "0"))
        ' Agreements: l = {MA_ID, version, number}; 6590 the list, 6591 a save (s1, number 0 = new),
        ' 6592 a delete; each answers the account's agreements of that version.
        add("Location_Settings", 6590, AddressOf Agreements)
        add("Location_Settings", 6591, AddressOf Save_Agreement)
        add("Location_Settings", 6592, Function(r)
                                           Store.T("agreements").Remove(r.L_(2).ToString)
                                           Return Agreements(r)
                                       End Function)
    End Sub

    Private Function Save_Book(r As Req, is_New As Boolean) As String
        Dim b As New Book
        b.DeCompile(r.S_(0))
        Dim t = Store.T("invoice_books")
        SyncLock Lock
            If is_New Then
                If b.MA_ID = 0 OrElse String.IsNullOrEmpty(b.Title) Then Return "0"
                b.AutoNum = t.Next_Num(1)
            ElseIf t.Get(b.AutoNum.ToString) Is Nothing Then
                Return "0"
            End If
            t.Put(b.AutoNum.ToString, b.AutoNum, b.MA_ID, b.Compile())
        End SyncLock
        Return If(is_New, b.AutoNum.ToString, "1")
    End Function

    Private Function Agreement_Of(rec As Record) As Service_Agreements__Detail
        Dim a As New Service_Agreements__Detail
        a.DeCompile(rec.Data & "")
        Return a
    End Function

    ''' <summary>The agreements of master account l1 whose type is version l2, oldest first.</summary>
    Private Function Agreements(r As Req) As String
        Return String.Concat(Store.T("agreements").All().Where(Function(x) x.Group = r.L_(0) AndAlso Agreement_Of(x).Agreement_Type = r.L_(1).ToString) _
                                 .OrderBy(Function(x) x.Num).Select(Function(x) x.Data))
    End Function

    Private Function Save_Agreement(r As Req) As String
        Dim a As New Service_Agreements__Detail
        a.DeCompile(r.S_(0))
        Dim t = Store.T("agreements")
        SyncLock Lock
            If a.AutoNum = 0 Then a.AutoNum = CInt(t.Next_Num(1))
            t.Put(a.AutoNum.ToString, a.AutoNum, r.L_(0), a.Compile())
        End SyncLock
        Return Agreements(r)
    End Function
End Module
