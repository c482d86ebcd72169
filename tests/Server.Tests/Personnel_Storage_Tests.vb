Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The personnel screen's storage tab (a person put in storage is listed and restored), the access
' profiles screen's saves, the master account's ScanPay accounts, keys and prepay box, and its SMS
' tab's Delete, through TPop's own engine and record classes against the stand-in server.
Partial Public Class ServerTests

    Private Shared Function Personnel(header As Integer, Optional s() As String = Nothing, Optional l() As Long = Nothing) As String
        Return WCF_Engine.Send_Data__Direct(header, 0, WCF_Engine.Sections.Personnel, s, l, Nothing)
    End Function

    ''' <summary>The 7360 reply cut as uc_Personnel.Stored__Decompile cuts it: name, ID, Emp_ID, locations, by, on, Per_ID, location, UID.</summary>
    Private Shared Function Stored_Rows(reply As String) As List(Of String())
        Return reply.Split({"ca*ro"}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) r.Split({"}y`l"}, StringSplitOptions.None)).ToList()
    End Function

    <Fact>
    Public Sub A_Person_Put_In_Storage_Is_Listed_There_And_Restored()
        Dim me_ = Signed_In()
        ' A new person (5111), then put in storage as buttStoreEmp does: the record again, archived.
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(Personnel(110, {"ADMIN"}))
        p.ID = "STORE-" & Guid.NewGuid.ToString("N").Substring(0, 6)
        p.UID = Guid.NewGuid
        p.Emp_ID = 0
        p.Display_Name = "Stella Stored"
        Assert.Equal("True", Personnel(5111, {p.Compile_v5, "True", "New"}))
        p.Decompile_v5(Personnel(110, {p.ID}))
        p.Status = Sync.Sync_Status.Archived
        Assert.Equal("True", Personnel(5111, {p.Compile_v5, "False", "Stored"}))

        ' 7360: the master account's stored people whose name holds the filter.
        Dim rows = Stored_Rows(Personnel(7360, {"stella", ""}, {p.MA_ID, 0, 0, 0}))
        Dim row = rows.Single(Function(r) r(6) = p.ID)
        Assert.Equal("Stella Stored", row(0))
        Assert.Equal(p.Emp_ID.ToString, row(2))
        Assert.Equal(p.UID.ToString, row(8))
        Assert.True(Date_TS.set_SDT(row(5)) > Date.UtcNow.AddMinutes(-5))
        Assert.Empty(Stored_Rows(Personnel(7360, {"nobody by this name", ""}, {p.MA_ID, 0, 0, 0})))

        ' 7370 (buttUnStore): back on the roster, announced as a change the Syncer fetches (1020).
        Dim before = Newest(me_)
        Assert.Equal("True", Personnel(7370, {p.ID, p.UID.ToString}, {p.Emp_ID, p.Master_Location_New, p.MA_ID}))
        Dim back As New Personnel.Personnel__Detail
        back.Decompile_v5(Personnel(110, {p.ID}))
        Assert.Equal(0, back.Status)
        Assert.Contains(Updates(me_, before), Function(si) si.Data_Header = 1020 AndAlso si.Data_Target = p.ID)
        Assert.DoesNotContain(Stored_Rows(Personnel(7360, {"", ""}, {p.MA_ID, 0, 0, 0})), Function(r) r(6) = p.ID)
        ' A person not in storage is not restored again.
        Assert.Equal("False", Personnel(7370, {p.ID, p.UID.ToString}, {p.Emp_ID, p.Master_Location_New, p.MA_ID}))
    End Sub

    ''' <summary>The access profiles the boot's 7210 load gives (Mgr_Access reads Access_Profile__Detail records).</summary>
    Private Shared Function Profiles() As List(Of Access.Access_Profile__Detail)
        Dim s = Settings(7210)
        Dim l As New List(Of Access.Access_Profile__Detail)
        Do Until String.IsNullOrEmpty(s)
            Dim a As New Access.Access_Profile__Detail
            a.DeCompile(s)
            l.Add(a)
        Loop
        Return l
    End Function

    <Fact>
    Public Sub An_Access_Profile_Is_Created_Changed_And_Deleted_In_The_Profile_Load()
        Signed_In()
        ' 7220 (frm_AccessProfiles' Save of a new profile): answers its number, which the screen keeps.
        Dim a As New Access.Access_Profile__Detail With {.Title = "Field Tech", .Description = "Calls only", .MA_ID = 1}
        a.Levels.AddRange({3, 6})
        Dim num = CInt(Settings(7220, {a.Compile}))
        Assert.True(num > 0)
        Dim kept = Profiles().Single(Function(x) x.AutoNum = num)
        Assert.Equal("Field Tech", kept.Title)
        Assert.Equal({3, 6}, kept.Levels.ToArray)
        ' A profile without a title is refused (the screen shows "Failed to create profile").
        Assert.Equal("0", Settings(7220, {New Access.Access_Profile__Detail With {.Title = "", .MA_ID = 1}.Compile}))

        ' 7230: title and description only; 7240: with the levels.
        kept.Description = "Calls and status"
        kept.Levels.Clear()
        Assert.Equal("True", Settings(7230, {kept.Compile}))
        Dim changed = Profiles().Single(Function(x) x.AutoNum = num)
        Assert.Equal("Calls and status", changed.Description)
        Assert.Equal({3, 6}, changed.Levels.ToArray)
        changed.Levels.Add(9)
        Assert.Equal("True", Settings(7240, {changed.Compile}))
        Assert.Equal({3, 6, 9}, Profiles().Single(Function(x) x.AutoNum = num).Levels.ToArray)

        ' 7250: deleted by number.
        Assert.Equal("True", Settings(7250, {CStr(num)}))
        Assert.DoesNotContain(Profiles(), Function(x) x.AutoNum = num)
        Assert.Equal("False", Settings(7250, {CStr(num)}))
    End Sub

    <Fact>
    Public Sub ScanPay_Accounts_And_Keys_Are_Kept_With_The_Master_Account()
        Dim me_ = Signed_In()
        ' 5320 with key 202 (uc_ScanPay's Create Account): the accounts' JSON on the master account.
        Dim before = Newest(me_)
        Dim accounts = "[{""Status"":0,""Locs"":""1*"",""ID"":4242,""Title"":""Main Card"",""Targeted_Services"":[]}]"
        Assert.Equal("True", Settings(5320, {accounts, "202"}, {1}))
        Assert.Equal("True", Settings(5320, {"9", "200"}, {1}))
        ' Announced as a settings change (1006), and in the boot's master account list (240).
        Assert.Contains(Updates(me_, before), Function(si) si.Data_Header = 1006 AndAlso si.Location_ID = 1)
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(Settings(WCF_Engine.Commands.Get_MA_List))
        Assert.Equal(accounts, m.ScanPay__Accounts)
        Assert.Equal(9, m.ScanPay__Status)
        ' An unknown setting key changes nothing.
        Assert.Equal("False", Settings(5320, {"x", "999"}, {1}))

        ' 5330 (Set Key) keeps the keys; 5340 (Get Key) gives them back as the tab reads them.
        Assert.Equal("True", Settings(5330, {"{""4242"":""KEY-1""}", "201"}, {1}))
        Assert.Equal("{""4242"":""KEY-1""}", Settings(5340, {"201"}, {1}))
    End Sub

    <Fact>
    Public Sub ScanPay_Prepay_Clicked_On_And_Off_Is_Shown_And_Kept_Off()
        Signed_In()
        Dim ma = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Prepay Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Dim m = MA_Of(ma)
        Dim ctx = Threading.SynchronizationContext.Current
        Using u As New uc_ScanPay
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            Run(u, "Refresh_Screen", m)
            Dim cb = CType(Field(u, "cbPrePay_Dispatch"), CheckBox)
            Dim page = CLng(Member(u, "my_page_id"))
            ' The box clicked on, then off; each click's save (5300, section 20) sent as the engine's thread sends it.
            For Each wanted In {True, False}
                Run(u, "cbPrePay_Dispatch_MouseUp", cb, New MouseEventArgs(MouseButtons.Left, 1, 4, 4, 0))
                Assert.True(Send_Queued(Queued().Last(Function(x) x.Page_ID = page)))
                Assert.Equal(wanted, cb.Checked)
                Assert.Equal(wanted, m.ScanPay__PrePay)
                Assert.Equal(wanted, MA_Of(ma).ScanPay__PrePay)
            Next
            Run(u, "Shutdown")
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub

    <Fact>
    Public Sub An_SMS_Message_Picked_After_Another_Ones_Delete_Click_Asks_Again()
        Signed_In()
        Dim ma = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Text Line Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        For Each title In {"Arrived", "Delayed"}
            Assert.True(CLng(Settings(13010, {New SMS.SMS_Message__Detail With {.Title = title, .SMS_Msg = title, .MA_ID = ma}.Compile})) > 0)
        Next
        Dim ctx = Threading.SynchronizationContext.Current
        Using u As New uc_SMS_Messages
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            ' The master account's SMS tab viewed; its list (13000) sent as the engine's thread sends it.
            u.Refresh_Screen(New Master_Account.Master_Account__Detail With {.AutoNum = ma})
            u.Screen_Viewed()
            Dim page = CLng(Member(u, "my_page_id"))
            Assert.True(Send_Queued(Queued().Last(Function(x) x.Page_ID = page)))
            Dim gx = CType(Field(u, "gx"), Janus.Windows.GridEX.GridEX)
            Dim delete = CType(Field(u, "buttDelete"), Button)
            Assert.Equal(2, gx.RowCount)
            ' Delete clicked once on the second message, then the first picked and Delete clicked once.
            gx.MoveToRowIndex(1)
            Click(u, "buttDelete")
            Assert.Equal("Confirm", delete.Text)
            gx.MoveToRowIndex(0)
            Click(u, "buttDelete")
            Assert.Equal("Confirm", delete.Text)
            Assert.DoesNotContain(Queued().ToArray(), Function(x) x.Page_ID = page AndAlso x.header = 13030)
            u.Shutdown()
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class
