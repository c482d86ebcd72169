Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' Payroll, receivables, payables, billing and digital invoicing against the stand-in server,
' through TPop's own engine, web service proxy and record classes: a pay pull's week without jobs,
' the To-Do counts, the card lookup, the statement import, the billing profiles, the
' invoice books, the service agreements and the payables.
Partial Public Class ServerTests

    ''' <summary>
    ''' Every accounting request in this file goes through here, with location 1 and the Accounting
    ''' section. Any of s, l or g that the caller leaves out is passed on as Nothing.
    ''' </summary>
    Private Shared Function Accounting(header As Integer, Optional s() As String = Nothing, Optional l() As Long = Nothing, Optional g() As Guid = Nothing) As String
        Return WCF_Engine.Send_Data__Direct(header, 1, WCF_Engine.Sections.Accounting, s, l, g)
    End Function

    ''' <summary>A call taken for a tech (and an account), changed from the board (210) and closed (5001) with this packet.</summary>
    Private Function Closed_Job(tech As String, account As String, po As String, cp As Calls.Call_Close__Packet) As Calls.Call__Detail
        ' The tech, account and PO set here are what the pull, card and statement tests later
        ' search by. The dispatch dates are set to now, so the job falls between Today_From and
        ' Today_To.
        Dim c = New_Call(tech & " Caller")
        c.Tech_Direct = tech : c.RCName = account : c.RCPO = po
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        ' The board change (210) carries the compiled call encrypted with the TPop TripleDES key
        ' and Base64-encoded. The server must answer "True" before the close is sent.
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(210, td.Encrypt_B64(c.Compile_5()), "ADMIN", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' Closer and close status are overwritten for every job, so only the caller's amounts,
        ' invoice and process status in the packet take effect. The close (5001) is keyed by the
        ' call's UID and ID and must answer "1".
        cp.Closed_By = "ADMIN" : cp.Close_Status = 4
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, c.Call_UID.ToString, c.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Return c
    End Function

    ''' <summary>
    ''' The window runs from yesterday to tomorrow, so a job closed now lies inside it at any hour.
    ''' Both ends are computed once, when the class first loads.
    ''' </summary>
    Private Shared ReadOnly Today_From As String = Date_TS.get_SDT(Now.Date.AddDays(-1))
    Private Shared ReadOnly Today_To As String = Date_TS.get_SDT(Now.Date.AddDays(1))

    <Fact>
    Public Sub A_Pay_Pull_Gets_The_Techs_Job_And_X_For_A_Week_Without_Jobs()
        Signed_In()
        ' The 120 collected in cash at the close is the Payment_Cash the pull row is expected to
        ' carry.
        Dim c = Closed_Job("PAY32", "", "", New Calls.Call_Close__Packet With {.Invoice_Number = 5001, .Collected_Cash = 120})
        Dim j As New Accounting.ACall__Detail
        ' The request is s = {from, to, tech, "1"} and l = {1}. The reply is read as a single job
        ' row.
        j.DeCompile_v2(Accounting(5021, {Today_From, Today_To, "PAY32", "1"}, {1}), True)
        Assert.Equal(c.Call_UID, j.Call_UID)
        Assert.Equal(120D, j.Payment_Cash)
        ' frm_Accounting_v7's reader takes "" as a broken link and "X" as a week without jobs.
        Assert.Equal("X", Accounting(5021, {Date_TS.get_SDT(Now.Date.AddDays(-30)), Date_TS.get_SDT(Now.Date.AddDays(-24)), "PAY32", "1"}, {1}))
    End Sub

    <Fact>
    Public Sub The_To_Do_List_Counts_A_Techs_Jobs_By_Process_Flag()
        Signed_In()
        Closed_Job("TODO32", "", "", New Calls.Call_Close__Packet With {.Process_Status = 0})
        Closed_Job("TODO32", "", "", New Calls.Call_Close__Packet With {.Process_Status = 2})
        Dim rows As New List(Of frm_Accounting_ToDo_v7.To_Do__Detail)
        ' Only the date window is sent, so the reply can hold rows for several techs, read one
        ' after another.
        Dim s = WCF_Engine.Send_Data__Direct(WCF_Engine.Accounting_Headers.ToDo_Data, 1, WCF_Engine.Sections.Accounting, {Today_From, Today_To})
        Do Until String.IsNullOrEmpty(s)
            Dim d As New frm_Accounting_ToDo_v7.To_Do__Detail
            d.Decompile(s)
            rows.Add(d)
        Loop
        Dim t = rows.Single(Function(x) x.sTech = "TODO32")
        Assert.Equal({1L, 0L, 1L, 0L, 0L}, {t.lUnCon, t.lPen, t.lCon, t.lUnRep, t.lRecon})
    End Sub

    <Fact>
    Public Sub The_Square_Lookup_Lists_The_Card_Payments_The_Jobs_Were_Closed_With()
        Signed_In()
        Dim c = Closed_Job("CARD32", "", "", New Calls.Call_Close__Packet With {.Invoice_Number = 7007, .Collected_CC = 88.5D})
        ' The request is s = {tech, from, to} and l = {0, 0}.
        Dim s = Accounting(11510, {"CARD32", Today_From, Today_To}, {0, 0})
        Dim cc As New Accounting.CC.CC__Detail
        cc.DeCompile(s)
        Assert.Equal("", s)
        Assert.Equal(88.5D, cc.Amount)
        ' The close's invoice number, 7007, comes back in EI_Loc_ID.
        Assert.Equal(7007L, cc.EI_Loc_ID)
        Assert.Equal(c.Call_UID, cc.Call_UID)
    End Sub

    <Fact>
    Public Sub A_Statement_Row_Pays_The_Accounts_Job_With_Its_PO_Once()
        Signed_In()
        Closed_Job("AR32", "Importer Fleet", "PO3277", New Calls.Call_Close__Packet With {.Invoice_Number = 5003, .Collected_Account = 95})
        ' The statement row is: date, account, PO, amount, check, timestamp, "0".
        Dim row = {Today_From, "Importer Fleet", "PO3277", "40.00", "CK55", Date_TS.get_SDT(Now), "0"}
        ' 40 paid against 95 owed reads as Under Paid. Sending the identical row again is refused
        ' as Already Assigned, so one row pays only once.
        Assert.Equal("Updated: Under Paid $40.00 / $95.00", Accounting(6500, row, {1}))
        Assert.Equal("Not Updated:  Already Assigned", Accounting(6500, row, {1}))
        ' The account manager's pull (6000) shows the payment.
        Dim p As New Acc_Rec.Pull_Detail
        ' The account manager's pull for the account shows the 40 as Total_Collected.
        p.DeCompile(Accounting(6000, {Today_From, Today_To, "", "Importer Fleet", "1", "0"}, {1}))
        Assert.Equal(40D, p.Total_Collected)
        ' A PO that matches no job is refused with No Job Found.
        Assert.Equal("Not Updated:  No Job Found", Accounting(6500, {Today_From, "Importer Fleet", "NOPO", "1", "CK1", Date_TS.get_SDT(Now), "0"}, {1}))
    End Sub

    <Fact>
    Public Sub A_Billing_Profile_Added_Is_Listed_When_Billing_Opens()
        Signed_In()
        ' The profile is sent as title, call types and rate, with 77 in l. The reply must not be
        ' "0".
        Dim num = Accounting(9030, {"Standard", "0*3*", "1.5"}, {77})
        Assert.NotEqual("0", num)
        Dim p As New Billing.Profile__Detail
        ' Reading back with the same 77 must return the three fields as saved, with the rate
        ' parsed to 1.5.
        p.DeCompile(Accounting(9010, l:={77}))
        Assert.Equal(("Standard", "0*3*", 1.5D), (p.Title, p.Call_Types, p.Rate))
    End Sub

    ''' <summary>The boot's invoice books of master account 1 (6550), as Invoice_Books.Boot reads them.</summary>
    Private Shared Function Books() As List(Of EI.Invoice_Books.EI_Books__Detail)
        Dim l As New List(Of EI.Invoice_Books.EI_Books__Detail)
        ' The request is master account "1*", and the loop reads books until the reply is used up.
        Dim s = Settings(6550, {"1*", ""}, {0, 0})
        Do Until String.IsNullOrEmpty(s)
            Dim b As New EI.Invoice_Books.EI_Books__Detail
            b.DeCompile(s)
            l.Add(b)
        Loop
        Return l
    End Function

    <Fact>
    Public Sub Invoice_Books_Added_Changed_And_Deleted_Come_Back_In_The_Boot()
        Signed_In()
        Dim b As New EI.Invoice_Books.EI_Books__Detail With {.Title = "Book A", .MA_ID = 1}
        ' The insert replies with the new book's AutoNum as text. CLng throws if the reply is not
        ' a number.
        Dim num = CLng(Settings(6560, {b.Compile, ""}, {0, 0}))
        Assert.True(num > 0)
        Assert.Contains(Books(), Function(x) x.AutoNum = num AndAlso x.Title = "Book A" AndAlso x.MA_ID = 1)
        ' The update carries the AutoNum inside the compiled book. The delete below carries it in
        ' l(0) with an empty s.
        b.AutoNum = num : b.Title = "Book B"
        Assert.Equal("1", Settings(6570, {b.Compile, ""}, {0, 0}))
        Assert.Contains(Books(), Function(x) x.AutoNum = num AndAlso x.Title = "Book B")
        Assert.Equal("1", Settings(6580, {"", ""}, {num, 0}))
        Assert.DoesNotContain(Books(), Function(x) x.AutoNum = num)
        ' An empty title is refused, as the screen's "New Entry Failed" reads a 0.
        Assert.Equal("0", Settings(6560, {New EI.Invoice_Books.EI_Books__Detail With {.Title = "", .MA_ID = 1}.Compile, ""}, {0, 0}))
    End Sub

    <Fact>
    Public Sub A_Service_Agreement_Saved_Is_Listed_And_Deleted()
        Signed_In()
        Dim a As New EI.Service_Agreements__Detail With {.Title = "Lockout waiver", .Agreement = "No liability", .Agreement_Type = "2"}
        Dim back As New EI.Service_Agreements__Detail
        back.DeCompile(Settings(6591, {a.Compile}, {1, 2}))
        Assert.Equal(("Lockout waiver", "No liability"), (back.Title, back.Agreement))
        ' Listing with l = {1, 1} comes back empty, while the agreement was saved with {1, 2}.
        Assert.Equal("", Settings(6590, l:={1, 1}))
        ' The delete passes the AutoNum as the third long and answers "".
        Assert.Equal("", Settings(6592, l:={1, 2, back.AutoNum}))
    End Sub

    <Fact>
    Public Sub A_Payable_Is_Saved_Changed_Listed_And_Deleted_Through_The_TorbeRia_Service()
        ' Every call below passes the same key string "k".
        Dim ws As New torbeRia_p.Service1
        ' A payable record: id, date, owed and paid, then the fixed fields, each separated by Ǵ,
        ' with ǵ closing the record.
        Dim rec = Function(id As Long, owed As String, paid As String) id & "Ǵ" & Now.Date & "Ǵ" & owed & "Ǵ" & paid & "ǴParts Supply CoǴINV-9ǴǴLockout toolsǴ1Ǵǵ"
        ' The same record with its last field changed from 1 to 0 is refused with uid 0.
        Assert.Equal(0L, ws.Accounts_Payable__Insert("k", rec(0, "250", "").Replace("Ǵ1Ǵǵ", "Ǵ0Ǵǵ")))
        Dim uid = ws.Accounts_Payable__Insert("k", rec(0, "250", ""))
        Assert.True(uid > 0)
        ' The paid field holds its own "<"-separated values. The list below finds exactly that
        ' text again.
        Assert.True(ws.Accounts_Payable__Update("k", rec(uid, "250", Now.Date & "<100<1042<")))
        Dim list = ws.Accounts_Payable__GetData("k", Now.Date.AddDays(-1), Now.Date.AddDays(1), "1<1<")
        Assert.Contains(uid & "Ǵ", list)
        Assert.Contains("<100<1042<", list)
        ' The filter "1<1<" lists the payable and "1<2<" lists nothing.
        Assert.Equal("", ws.Accounts_Payable__GetData("k", Now.Date.AddDays(-1), Now.Date.AddDays(1), "1<2<"))
        Assert.True(ws.Accounts_Payable__Delete("k", uid))
        Assert.DoesNotContain(uid & "Ǵ", ws.Accounts_Payable__GetData("k", Now.Date.AddDays(-1), Now.Date.AddDays(1), "1<1<"))
    End Sub

    ''' <summary>
    ''' Accounts receivable (frm_Accounting_Manager): a job paid 25 and 125 under one check on one day;
    ''' the 25 picked in its payments list and removed is the only payment gone from the job the server
    ''' keeps, and the 125 stays whole.
    ''' </summary>
    <Fact>
    Public Sub A_Payment_Removed_Leaves_The_Jobs_Other_Payment_Whole()
        Signed_In()
        Closed_Job("AR61", "Removal Fleet", "PO6101", New Calls.Call_Close__Packet With {.Invoice_Number = 6101, .Collected_Account = 150})
        Dim pull = Function() Accounting(6000, {Today_From, Today_To, "", "Removal Fleet", "1", "0"}, {1})
        ' Paid as the statement importer pays a job (6500): 25, then 125 under the same check.
        Assert.Equal("Updated: Under Paid $25.00 / $150.00", Accounting(6500, {Today_From, "Removal Fleet", "PO6101", "25", "CK61", Date_TS.get_SDT(Now), "0"}, {1}))
        ' 25 + 125 = 150, the amount owed, so the second row reads Paid Full.
        Assert.Equal("Updated: Paid Full", Accounting(6500, {Today_From, "Removal Fleet", "PO6101", "125", "CK61", Date_TS.get_SDT(Now), "0"}, {1}))
        Dim p As New Acc_Rec.Pull_Detail
        p.DeCompile(pull())
        ' Account_Payments joins entries of the form amount<check<date< in the order they were
        ' paid, so the 25 comes before the 125.
        Dim small = "25<CK61<" & Now.Date.ToShortDateString & "<"
        Assert.Equal(small & "125<CK61<" & Now.Date.ToShortDateString & "<", p.Account_Payments)

        Dim f = Form("WelroTra.frm_Accounting_Manager")
        Try
            ' These fields are set by hand in place of the pull the screen would run. The remove
            ' handler reads them.
            f.GetType().GetField("Selected_Entry", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, p)
            f.GetType().GetField("Selected_MA", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, New Master_Account.Master_Account__Detail)
            ' A pull (Pull_Calls) starts the detail list empty: ReDim Working_AccountDetail(0).
            Dim detail = f.GetType().GetField("Working_AccountDetail", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' The array has length 1 with the field's own element type, matching ReDim (0).
            detail.SetValue(f, Array.CreateInstance(detail.FieldType.GetElementType(), 1))
            ' 6101 is the invoice number the job was closed with.
            f.GetType().GetField("Selected_Invoice", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, 6101)
            ' The payment's row as Refresh_Breakdown lays it out: amount, check, date, the stored entry.
            Dim payments = CType(Member(f, "lvPayments"), Windows.Forms.ListView)
            ' The list's window is made, so the row picked below counts as selected.
            payments.Handle.ToString()
            Dim row = payments.Items.Add("$25.00")
            ' The last subitem holds the stored entry, the same text as the first payment in
            ' Account_Payments.
            row.SubItems.AddRange({"CK61", Now.Date.ToShortDateString, small})
            row.Selected = True
            ' The queue is cleared so that Dequeue returns the request this click adds.
            Queued().Clear()
            Run(f, "buttRemovePayment_Click", Nothing, EventArgs.Empty)
            Assert.True(Send_Queued(Queued().Dequeue()))
        Finally
            ' The form is disposed in Finally, so a failed assertion still releases it.
            f.Dispose()
        End Try
        ' After the removal the pull keeps only the 125 entry: 150 − 25 = 125 collected.
        p.DeCompile(pull())
        Assert.Equal("125<CK61<" & Now.Date.ToShortDateString & "<", p.Account_Payments)
        Assert.Equal(125D, p.Total_Collected)
    End Sub

    ''' <summary>
    ''' uc_EI_Books: a book's new title saved (6570), and the other book's row picked before the reply
    ''' comes back; the reply changes the book it was sent for, and the book picked keeps its own.
    ''' </summary>
    <Fact>
    Public Sub A_Book_Picked_While_Another_Books_Save_Is_Answered_Keeps_Its_Own_Title()
        Signed_In()
        ' A new master account is created here, and its number in the reply keeps these books
        ' apart from other accounts.
        Dim ma = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Book Keeping Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        ' Invoice_Book_List is shared. Both books are removed from it in Finally so that other
        ' tests never see them.
        Dim list = EI.Invoice_Books.Invoice_Book_List
        Dim first As New EI.Invoice_Books.EI_Books__Detail With {.Title = "Book One", .MA_ID = ma}
        Dim second As New EI.Invoice_Books.EI_Books__Detail With {.Title = "Book Two", .MA_ID = ma}
        For Each b In {first, second}
            b.AutoNum = CLng(Settings(6560, {b.Compile, ""}, {0, 0}))
            list.Add(b)
        Next
        Dim ctx = Threading.SynchronizationContext.Current
        Try
            Using u As New uc_EI_Books
                ' The context is put back as soon as the control exists, as the screen tests above
                ' do.
                Threading.SynchronizationContext.SetSynchronizationContext(ctx)
                u.CreateControl()
                u.Setup_Screen()
                u.Refresh_Screen(New Master_Account.Master_Account__Detail With {.AutoNum = ma})
                Dim gx = CType(Field(u, "gxMainList"), Janus.Windows.GridEX.GridEX)
                ' Row 1 is picked and renamed. Row 0 is then picked before the queued save is
                ' sent.
                gx.MoveToRowIndex(1)
                CType(Member(u, "txtTitle"), Windows.Forms.TextBox).Text = "Book Two Renamed"
                Click(u, "buttSave")
                gx.MoveToRowIndex(0)
                ' The save is found by the control's page id and sent only after the other row is
                ' picked, so its reply arrives while Book One is selected.
                Assert.True(Send_Queued(Queued().Last(Function(x) x.Page_ID = CLng(Member(u, "my_page_id")))))
                u.Shutdown()
            End Using
        Finally
            list.Remove(first)
            list.Remove(second)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
        ' The reply must change the book it was sent for and leave the picked book's title alone.
        Assert.Equal("Book Two Renamed", second.Title)
        Assert.NotEqual(second.AutoNum, first.AutoNum)
        Assert.Equal("Book One", first.Title)
    End Sub
End Class
