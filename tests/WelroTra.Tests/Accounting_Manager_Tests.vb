Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The accounts receivable screens: the statement importer.
Public Class Accounting_Manager_Tests
    Public Sub New()
        ' Signed_In puts a fresh user in My_Settings.MeMe and empties the engine's queue, so each
        ' test starts with nothing queued and a user whose fields it can set.
        Signed_In()
    End Sub

    ''' <summary>The importer filled by account name and locations text sends each row's payment (6500) under the user's master account.</summary>
    <Fact>
    Public Sub The_Importer_Filled_By_Location_Text_Sends_The_Users_Master_Account()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        ' Location, its master account and the user's master location all share 9061, so the 6500
        ' request's last value can be traced back to that one number.
        loc.Loc_ID = 9061 : loc.MA_ID = 9061 : loc.Settings = ""
        Dim ma As New Master_Account.Master_Account__Detail With {.Title = "Night Towing", .AutoNum = 9061}
        Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim st = Asm.GetType("WelroTra.mod_Local", True).GetField("My_Settings").GetValue(Nothing)
        CType(st.GetType().GetField("MeMe").GetValue(st), Personnel.Personnel__Detail).Master_Location_New = 9061
        ' The returned action takes the location off again; the Finally block runs it.
        Dim unload = Location_Loaded(loc)
        Dim row As New AR_Importer.Torsarix_Detail With {.PO = "PO77", .Check_Num = "C1", .PaidAmount = 50, .Paid_date = Date.Today, .Service_Date = Date.Today}
        Dim f As New frm_Accounting_Manager__Importer
        Try
            f.Show()
            f.Import_Torsarix({row}.ToList(), "Springfield<", "Torsarix")
            ' Emptying the queue here keeps anything the import sent out of the Single lookup
            ' below.
            Sent()
            CType(f.GetType().GetProperty("StartImportToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), ToolStripMenuItem).PerformClick()
            Dim r = Sent().Single(Function(x) x.header = 6500)
            ' Passes only if the user's master account, 9061, is the request's last string.
            Assert.Equal("9061", r.s.Last())
        Finally
            f.Dispose()
            unload()
            Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
        End Try
    End Sub
End Class
