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

    <Fact>
    Public Sub A_settings_save_of_another_screen_for_another_account_leaves_the_shown_account_alone()
        Using f As New frm_Master_Account
            Dim shown As New Master_Account.Master_Account__Detail With {.AutoNum = 1}
            shown.Swoop_Processing = 1
            GetType(frm_Master_Account).GetField("Selected_MA", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, shown)
            f.Handle.ToInt64()
            ' The Swoop tab of the verify screen saving account 2 (ucSwoopAPSettings: 5300, l = {account, 800, connection}), answered True.
            Dim r As New WCF_Engine.Request_Details With {.header = 5300, .Section = WCF_Engine.Sections.Location_Settings, .Page_ID = 4242,
                .s = {"SWPC:+:2k?v+"}, .l = {2, 800, 0}, .Results = "True"}
            GetType(frm_Master_Account).GetMethod("Connection__Data_Arrived", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {r})
            Assert.Equal(1, shown.Swoop_Processing)
        End Using
    End Sub
End Class
