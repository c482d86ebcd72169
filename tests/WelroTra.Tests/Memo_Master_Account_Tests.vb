Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR
Imports Xunit

' The memos screen's Edit and the master account screen's settings replies. No server runs: what
' a screen sends is read from the engine's queue, and a reply is handed to the screen's handler.
Public Class Memo_Master_Account_Tests
    Public Sub New()
        Signed_In()
    End Sub

    <Fact>
    Public Sub Saving_an_edited_memo_keeps_its_target_locations()
        ' frm_Memos' Edit of a stored memo that goes to locations 1 and 2 (no one has acknowledged it yet).
        Dim m As New Memos.Memo__Detail With {.AutoNum = 77, .Title = "Yard gate", .MA_ID = 1, .Target_Type = Memos.Target_Types.Target_Locations,
            .Ack_Type = Memos.Ack_Types.Simple, .Length_Type = Memos.Length_Types.Forever, .Expire_Date_UT = New Date(2030, 1, 1), .Memo = "New gate code", .Target_IDs = "1*2*"}
        Using f As New frm_Memos__Edit(1, m.Compile, "zk&a2zk&a2")
            f.Show()
            Ctl(Of Button)(f, "buttSave").PerformClick()
            Dim saved As New Memos.Memo__Detail
            saved.DeCompile(String.Copy(Sent().Single(Function(r) r.header = 14050).s(0)))
            Assert.Equal("1*2*", saved.Target_IDs)
        End Using
    End Sub
End Class
