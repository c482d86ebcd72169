Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Complaints
Imports Xunit

' Follow-up on a call from the board: updating its ETA, asking the club for a GOA,
' closing it, changing its schedule, and the complaint records. The screens are made and shown
' as the board's menu makes them (under Xvfb). No server runs: WCF_Engine.Req is made at start
' but only started by the sign-in, so what a job sends stays in its queue and is read from there.

Friend Module Board
    Friend Const Menu_Type As String = "WelroTra.PRIRELOR.Callsx.Call_List"
    Private Const Locations_Type As String = "WelroTra.PRIRELOR.Location.Locations"

    ''' <summary>What the sign-in and the boot leave for the screens: the user (MeMe) and the font size.</summary>
    Friend Sub Signed_In()
        Dim st = Asm.GetType("WelroTra.mod_Local", True).GetField("My_Settings").GetValue(Nothing)
        st.GetType().GetField("MeMe").SetValue(st, New Personnel.Personnel__Detail With {.ID = "D7", .Display_Name = "Dana", .Emp_ID = 7})
        Friend_Call("WelroTra.PRIRELOR.Core", "setupSelected_Font_Size")
        Sent()
    End Sub

    ''' <summary>The requests queued for the server since the last look.</summary>
    Friend Function Sent() As List(Of WCF_Engine.Request_Details)
        Dim q = CType(GetType(WCF_Engine.Requester__Thread).GetField("Request_List", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Req), Queue(Of WCF_Engine.Request_Details))
        SyncLock q
            Dim l = q.ToList()
            q.Clear()
            Return l
        End SyncLock
    End Function

    ''' <summary>The call the board's right-click menu was opened on (Call_List.menu__Setup keeps it).</summary>
    Friend Sub Right_Clicked(c As Call__Detail)
        Asm.GetType(Menu_Type, True).GetField("menu__Selected_Call", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, c)
    End Sub

    Friend Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A push as the Syncer raises it (Syncer.New_Data).</summary>
    Friend Sub Push(header As Integer, s1 As String)
        Dim d = CType(GetType(WCF_Engine.Syncer__Thread).GetField("New_DataEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Syncer), [Delegate])
        d.DynamicInvoke(New WCF_Engine.New_Data__Details(header, s1))
    End Sub

    ''' <summary>A location as the boot's location sync loads it (Loc_List, then the Locs array); taken off again by the returned action.</summary>
    Friend Function Location_Loaded(l As Location.Location__Detail) As Action
        Dim list = CType(Friend_Call(Locations_Type, "Loc_List"), List(Of Location.Location__Detail))
        Dim was = Location.Locations.Location_Loaded
        list.Add(l)
        Friend_Call(Locations_Type, "Sync__DL__Finished", "", "", "", False)
        Return Sub()
                   list.Remove(l)
                   Friend_Call(Locations_Type, "Sync__DL__Finished", "", "", "", False)
                   Location.Locations.Location_Loaded = was
               End Sub
    End Function
End Module

Public Class CallFollowUpTests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>
    ''' Club calls: the new ETA is the upper end of the current one plus the minutes typed;
    ''' Submit stays off until a number and a reason are given, and "Unexpected Delay" needs details.
    ''' </summary>
    <Fact>
    Public Sub Update_ETA_needs_minutes_and_a_reason_and_sends_the_highest_ETA_plus_the_extension()
        Dim c As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910001, .Loc_ID = 5, .RCName = "Torsarix", .ETA_Given = "20-30"}
        Using f As New frm_ETA_Update
            f.GetType().GetMethod("Setup", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, {c, 77L})
            f.Show()
            Dim submit = Ctl(Of Button)(f, "buttSubmit")
            Assert.Equal("30", Ctl(Of TextBox)(f, "txtCurrent_ETA").Text)

            Ctl(Of TextBox)(f, "txtETA").Text = "abc"
            Assert.False(submit.Enabled)
            Ctl(Of TextBox)(f, "txtETA").Text = "15"
            Assert.Equal("ETA Delay Reason is required.", submit.Text)
            Ctl(Of RadioButton)(f, "RadioButton1").Checked = True
            Assert.Equal("Additional Details is required.", submit.Text)
            Ctl(Of TextBox)(f, "txtAdditional").Text = "flat tire"
            Assert.True(submit.Enabled)
            Assert.Equal("Submit: +15 mins for a new ETA of 45", submit.Text)

            submit.PerformClick()
            Dim r = Sent().Single(Function(x) x.header = 1500)
            Assert.Equal({45L, 1L, 910001L, 15L}, r.l)
            Assert.Equal({"Unexpected Delay: flat tire", "Dana"}, r.s)
            Assert.Equal(77L, r.Page_ID)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    ''' <summary>
    ''' The board's Request GOA opens the request; after Submit it waits for the club's answer
    ''' (push 5006 "tracking*status*PO"), ignores answers for other jobs, shows this one's and
    ''' reports the shown answer to the call's history (4020).
    ''' </summary>
    <Theory>
    <InlineData("0", "Approved")>
    <InlineData("1", "Declined: Customer still needs Service")>
    <InlineData("2", "Declined: not eligible")>
    Public Sub GOA_request_shows_and_reports_the_clubs_answer_for_its_own_job(code As String, answer As String)
        Dim c As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910002, .Loc_ID = 5, .RCName = "Torsarix", .Account__Tracking_ID = "A77" & code}
        Right_Clicked(c)
        Friend_Call(Menu_Type, "menu__Request_GOA", Nothing, EventArgs.Empty)
        Dim f = Application.OpenForms.OfType(Of frm_Request_GOA)().Last()
        Try
            Dim submit = Ctl(Of Button)(f, "buttSubmit")
            Ctl(Of ComboBox)(f, "cmbGOA_Reason").SelectedItem = "Cannot contact customer"
            Assert.True(submit.Enabled)
            submit.PerformClick()
            Assert.False(submit.Enabled)

            Push(5006, "B99*0*PO9")
            Assert.Equal("Submit", submit.Text)
            Assert.Empty(Sent().Where(Function(x) x.header = 4020))

            Push(5006, c.Account__Tracking_ID & "*" & code & "*PO1")
            Assert.Equal(answer, submit.Text)
            Dim r = Sent().Single(Function(x) x.header = 4020)
            Assert.Equal({"", "Torsarix", answer}, r.s)
            Assert.Equal({910002L, 311L}, r.l)
            Assert.Equal({c.Call_UID}, r.g)
        Finally
            f.Close()
        End Try
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>
    ''' A club call is charged to its account, whose amount follows the status (GOA amount,
    ''' quoted price, 0.00 on cancel); cash on a complete starts at the quote; a locksmith job's
    ''' total time is its length from ten minutes before en-route plus the typed cycle adjustment.
    ''' </summary>
    <Fact>
    Public Sub Close_call_fills_the_payment_by_status_and_adds_the_cycle_time_to_the_LS_length()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Loc_ID = 9005 : loc.ID_Num = 905 : loc.Auth_Adj = "" : loc.Settings = ""
        Dim unload = Location_Loaded(loc)
        Try
            Dim c As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910003, .Loc_ID = 9005, .Task = "LS.Lockout",
                                            .RCName = "Torsarix", .Price_Quoted = 125.5D, .GOA_Amt = 40D, .Auth_Adj = ""}
            c.StatusGMTDate.Enroute = Now.ToUniversalTime.AddMinutes(-45)
            Right_Clicked(c)
            Friend_Call(Menu_Type, "menu__Close_Job", Nothing, EventArgs.Empty)
            Dim f = Application.OpenForms.OfType(Of frm_CloseCall)().Last()
            Try
                Dim account = Ctl(Of TextBox)(f, "txtAccount")
                Assert.True(account.Visible)
                Ctl(Of RadioButton)(f, "rbGOA").Checked = True
                Assert.Equal(CStr(40.0), account.Text)
                Ctl(Of RadioButton)(f, "rbComplete").Checked = True
                Assert.Equal(CStr(125.5), account.Text)
                Ctl(Of CheckBox)(f, "cbCash").Checked = True
                Assert.Equal(125.5.ToString("0.00"), Ctl(Of TextBox)(f, "txtCash").Text)
                Ctl(Of RadioButton)(f, "rbCancel").Checked = True
                Assert.Equal("0.00", account.Text)

                Dim length = CInt(Ctl(Of TextBox)(f, "txtLSLength").Text)
                Assert.InRange(length, 55, 56)
                Ctl(Of TextBox)(f, "txtCycleTime").Text = "-5"
                Assert.Equal(CStr(length - 5), Ctl(Of TextBox)(f, "txtLSTotal").Text)
            Finally
                f.Close()
            End Try
        Finally
            unload()
        End Try
    End Sub

    ''' <summary>
    ''' The board's ETA list: each club's column shows the location's ETA without its "%", unless
    ''' that club's account at this location has an ETA of its own.
    ''' </summary>
    <Fact>
    Public Sub ETA_list_shows_the_locations_ETA_unless_the_clubs_account_there_has_its_own()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Loc_ID = 9006 : loc.ID_Num = 906 : loc.ETA_RC = " 45% " : loc.Settings = ""
        Dim own As New Accountsx.Account__Detail With {.Account_Name = "Torsarix", .Loc_ID__Old = 906, .ETA_TC1 = "60 mins"}
        Dim elsewhere As New Accountsx.Account__Detail With {.Account_Name = "Allied", .Loc_ID__Old = 907, .ETA_TC1 = "90"}
        Dim unload = Location_Loaded(loc)
        Accounts.Acc_List.AddRange({own, elsewhere})
        Dim f As New frm_ETA
        Try
            f.Visible = True
            Dim row = Ctl(Of Janus.Windows.GridEX.GridEX)(f, "gx").GetRows().Single()
            Assert.Equal("60 mins", row.Cells("Torsarix").Value)
            Assert.Equal("45", row.Cells("Allied").Value)
        Finally
            f.Close()
            Accounts.Acc_List.Remove(own)
            Accounts.Acc_List.Remove(elsewhere)
            unload()
        End Try
    End Sub

    ''' <summary>
    ''' A scheduled call's status change from the board menu puts the new status on the
    ''' first line of its notes (replacing a status the menu wrote, keeping any other line as
    ''' history) and a slot change sets the slot; both go out as the encrypted call record (210).
    ''' </summary>
    <Fact>
    Public Sub Schedule_status_and_slot_changes_go_out_in_the_encrypted_call_record()
        Dim c As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910004, .Loc_ID = 5, .Task = "LS.Rekey"}
        Dim Sent_Schedule = Function() As Scheduled__Detail
                                Dim r = Sent().Single(Function(x) x.header = 210)
                                Dim back As New Call__Detail
                                back.DeCompile_5(New cls_TripleDes(CStr(Settings()("TripleDES_Key"))).Decrypt_B64(r.s(0)))
                                Assert.Equal(c.Call_UID, back.Call_UID)
                                Dim sd As New Scheduled__Detail
                                sd.DeCompile(back.Schedule_Details)
                                Return sd
                            End Function
        Right_Clicked(c)

        c.Schedule_Details = New Scheduled__Detail With {.Notes = "Pending" & vbCrLf & "Wants mornings", .Slot = 2}.Compile()
        Friend_Call(Menu_Type, "menu__Change_Status", New MenuItem("Waiting on Parts"), EventArgs.Empty)
        Dim after_Status = Sent_Schedule()
        Assert.Equal("Waiting on Parts" & vbCrLf & "Wants mornings", after_Status.Notes)
        Assert.Equal("Waiting on Parts", after_Status.get_Status.Trim)
        Assert.Equal(2, after_Status.Slot)

        c.Schedule_Details = New Scheduled__Detail With {.Notes = "Called twice", .Slot = 2}.Compile()
        Friend_Call(Menu_Type, "menu__Change_Status", New MenuItem("Scheduled"), EventArgs.Empty)
        Assert.Equal("Scheduled" & vbCrLf & "Called twice", Sent_Schedule().Notes)

        Friend_Call(Menu_Type, "menu__Change_Slot", New MenuItem("7"), EventArgs.Empty)
        Dim after_Slot = Sent_Schedule()
        Assert.Equal(7, after_Slot.Slot)
        Assert.Equal("Scheduled" & vbCrLf & "Called twice", after_Slot.Notes)
    End Sub

    ''' <summary>
    ''' Complaints come from the server as a run of records (pull 9000) and go back one at a
    ''' time (save 9060), the selected one's notes likewise; each must read back as written. The
    ''' incident date alone comes back in local time.
    ''' </summary>
    <Fact>
    Public Sub Complaints_and_their_notes_read_back_one_record_at_a_time()
        Dim n As Integer = 0
        Dim first = CType(Fill(New Complaint__Detail, n), Complaint__Detail)
        Dim second = CType(Fill(New Complaint__Detail, n), Complaint__Detail)
        first.Complaint_Status = Complaint_Status.Customer_Needs_Contacted
        Dim wire = first.Compile() & second.Compile()

        For Each c In {first, second}
            Dim back As New Complaint__Detail
            back.DeCompile(wire)
            Assert.Equal(Date.SpecifyKind(c.C_Date_Of_Incident, DateTimeKind.Utc).ToLocalTime, back.C_Date_Of_Incident)
            back.C_Date_Of_Incident = c.C_Date_Of_Incident
            Assert_Same_Record(c.Compile(), back.Compile(), "wv|n")
        Next
        Assert.Equal("", wire)

        Dim note1 = CType(Fill(New Complaint_Note__Detail, n), Complaint_Note__Detail)
        Dim note2 = CType(Fill(New Complaint_Note__Detail, n), Complaint_Note__Detail)
        Dim notes = note1.Compile() & note2.Compile()
        For Each x In {note1, note2}
            Dim back As New Complaint_Note__Detail
            back.DeCompile(notes)
            Assert_Same_Record(x.Compile(), back.Compile(), "jvzy")
        Next
        Assert.Equal("", notes)
    End Sub

    ''' <summary>
    ''' The board's Message Location prefixes the typed message with the call's address; a box
    ''' cancelled (or left empty) sends no message to the location (2310).
    ''' </summary>
    <Fact>
    Public Sub Message_Location_cancelled_sends_no_message()
        Right_Clicked(New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910005, .Loc_ID = 5, .Address = "12 Main St", .Loc_FullName = "North"})
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault()
                               If box Is Nothing Then Return
                               t.Stop()
                               box.Close()
                           End Sub
        t.Start()
        Friend_Call(Menu_Type, "menu__Message_Location", Nothing, EventArgs.Empty)
        t.Stop()
        Assert.Empty(Sent().Where(Function(x) x.header = 2310))
    End Sub
End Class
