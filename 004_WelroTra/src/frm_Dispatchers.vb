''' <summary>
''' Builds dispatcher workload reports for the day picked in dtpWhen. One view is a per-dispatcher
''' summary in lvDispatchers; the other is an hourly grid in lvHourly. Each refresh or test button
''' builds a location list from Locs.Location and calls the matching report method on one of three
''' web-service proxies, chosen by IP_Active_Now. It then passes the returned '&lt;'-delimited text
''' to a Reply method that parses it and fills a list view. Login names in replies are resolved
''' against Personnel_OLD_LIST, and cmbDispCenter filters rows by dispatch center while a reply is
''' being parsed. Form-level fields hold the shell slot, the column-sort state and whether the test
''' buttons have been unlocked.
''' </summary>
Public Class frm_Dispatchers
    ''' <summary>
    ''' Slot in form_shell_ID that this form owns; it is set to 0 when the form is disposed.
    ''' </summary>
    Private my_ID As Byte
    ''' <summary>
    ''' Set after one correct password entry and never reset, so later clicks on either test button
    ''' skip the prompt for as long as the form lives.
    ''' </summary>
    Private oUnlock As Boolean = False
    ''' <summary>
    ''' Last lvDispatchers column clicked; clicking the same column again toggles oFlip instead of
    ''' resetting it.
    ''' </summary>
    Private iLastCol As Integer
    ''' <summary>
    ''' Direction handed to SORTER_Subitem: True sorts the clicked column ascending by text, False
    ''' descending.
    ''' </summary>
    Private oFlip As Boolean
    ''' <summary>
    ''' Takes the shell slot index from the caller so the Disposed handler can clear it.
    ''' </summary>
    Public Sub New(ByVal bID As Byte)
        ' This call is required by the form designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID
    End Sub
    ''' <summary>
    ''' The button stays disabled until Dispatch_DV_Reply re-enables it at the end of parsing.
    ''' </summary>
    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click
        buttRefresh.Enabled = False
        lblStatus.Text = "Please wait..."

        ' Each location contributes its name and its ID string, each followed by a backtick; the
        ' loop starts at 1, so element 0 of Locs.Location is not sent.
        Dim sTest As String = ""
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            sTest &= Locs.Location(i).Loc_Name & "`"
            sTest &= Locs.Location(i).ID_String & "`"
        Next
        Dim sMisc As String = ""
        Dim oData As String = ""
        ' A value other than 0, 1 or 2 leaves oData empty; Dispatch_DV_Reply then reads a record
        ' count of zero and shows only the total row.
        Select Case IP_Active_Now
            Case 0
                ' The day range is built by appending a time to the picked date's text and parsing
                ' it back with CDate, giving midnight to 23:59:59 of that date; sMisc is sent
                ' empty.
                oData = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_DV("REPORTS_SERVICE_KEY_PLACEHOLDER", CDate(dtpWhen.Value.Date & " 00:00:00"), CDate(dtpWhen.Value.Date & " 23:59:59"), sTest, My_Settings.MeMe.Location, sMisc)
            Case 1
                oData = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_DV("REPORTS_SERVICE_KEY_PLACEHOLDER", CDate(dtpWhen.Value.Date & " 00:00:00"), CDate(dtpWhen.Value.Date & " 23:59:59"), sTest, My_Settings.MeMe.Location, sMisc)
            Case 2
                oData = My.WebServices.WelroTra_Reports_t_reports.report__Dispatch_DV("REPORTS_SERVICE_KEY_PLACEHOLDER", CDate(dtpWhen.Value.Date & " 00:00:00"), CDate(dtpWhen.Value.Date & " 23:59:59"), sTest, My_Settings.MeMe.Location, sMisc)
        End Select
        Dispatch_DV_Reply(oData)
    End Sub
    Private Sub frm_Dispatchers_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clearing the slot lets whoever manages form_shell_ID see that this form is gone.
        form_shell_ID(my_ID) = 0
    End Sub
    Private Sub frm_Dispatchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report
        ' Builds 74 columns: the dispatcher name, then a T, C and % column for each of 24 hours,
        ' then Total. The hours are labelled 12a, 1a to 11a, 12p, 1p to 11p.
        lvHourly.Columns.Add("Dispatcher", 100)
        lvHourly.Columns.Add("12a -T", 40)
        lvHourly.Columns.Add("12a -C", 40)
        lvHourly.Columns.Add("12a -%", 40)
        For i As Byte = 1 To 11
            lvHourly.Columns.Add(i & "a -T", 40)
            lvHourly.Columns.Add(i & "a -C", 40)
            lvHourly.Columns.Add(i & "a -%", 40)
        Next
        lvHourly.Columns.Add("12p -T", 40)
        lvHourly.Columns.Add("12p -C", 40)
        lvHourly.Columns.Add("12p -%", 40)
        For i As Byte = 1 To 11
            lvHourly.Columns.Add(i & "p -T", 40)
            lvHourly.Columns.Add(i & "p -C", 40)
            lvHourly.Columns.Add(i & "p -%", 40)
        Next
        lvHourly.Columns.Add("Total", 40)
        lvHourly.Items.Clear()
        dtpWhen.Value = Now
        cmbDispCenter.Items.Clear()
        ' The blank first entry means no center filter; the Reply methods treat empty combo text
        ' as all centers.
        cmbDispCenter.Items.Add("")
        For Each DC As IDSS.Dispatch_Centers.Dispatch_Center__Detail In IDSS.Dispatch_Centers.Main_List
            cmbDispCenter.Items.Add(DC.Center_Name)
        Next
        ' Only JobTitle 100 sees the connections button.
        If My_Settings.MeMe.JobTitle = 100 Then buttConnections.Visible = True
    End Sub
    ''' <summary>
    ''' Parses records made of a login name followed by 24 hourly counts. Without Ctrl held, the
    ''' rows go into lvHourly, the five largest day totals are shaded green, and users with JobTitle
    ''' 31 or more get two summary rows. With Ctrl held, the same work runs on an off-screen lvTemp,
    ''' and only its count row is appended to lvHourly.
    ''' </summary>
    Public Sub Dispatch_Hourly_Reply(ByVal Data As String)
        Dim iRecords As Integer
        Dim sUser As String
        Dim lvi As ListViewItem
        Dim iValue As Integer
        Dim t_Hourly As Integer
        Dim i As Integer
        Dim o As Integer
        Dim t_User_Frame As Integer
        Dim t_Avg As Integer
        ' t_Totals starts with a single 0 at index 0; after sorting, that zero sits at the low
        ' end, where the colouring loop stops.
        Dim t_Totals(0) As Integer
        If Not My.Computer.Keyboard.CtrlKeyDown Then
            lvHourly.Items.Clear()
            ' The loop ends only when Data is empty, so it depends on each CutIt call taking its
            ' field off the front of Data.
            While Not Data = ""
                t_User_Frame = 0
                sUser = CutIt(Data, "<")
                ' If no login matches, o finishes at the upper bound plus one, which the center
                ' filter below tests. The match compares against the upper-cased login, so the
                ' reply's name must already be upper case to be found.
                For o = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If sUser = Personnel_OLD_LIST(o).Login_Name.ToUpper Then Exit For
                Next

                lvi = New ListViewItem(sUser)
                t_Hourly = 0
                iRecords = 0
                ' Reads exactly 24 values, indices 0 to 23; zero counts are shown as blank cells.
                While iRecords <= 23
                    iValue = Val(CutIt(Data, "<"))
                    t_User_Frame += iValue
                    lvi.SubItems.Add(IIf(iValue = 0, "", iValue))
                    iRecords += 1
                End While
                ' The row is kept when no center is chosen, or when the login was found and its
                ' center equals the combo text; unknown logins are dropped once a center is
                ' selected.
                If cmbDispCenter.Text = "" OrElse (o <= Personnel_OLD_LIST.GetUpperBound(0) AndAlso Personnel_OLD_LIST(o).Dispatch_Center = cmbDispCenter.Text) Then
                    ' t_Hourly is zeroed per record, so it ends up equal to that record's day
                    ' total.
                    t_Hourly += t_User_Frame
                    ReDim Preserve t_Totals(t_Totals.GetUpperBound(0) + 1)
                    t_Totals(t_Totals.GetUpperBound(0)) = t_Hourly

                    lvi.SubItems.Add(t_Hourly)
                    ' A blank login still adds its total to t_Totals, but no row is shown for it.
                    If sUser <> "" Then lvHourly.Items.Add(lvi)
                End If
            End While
            'Now lets color it
            Array.Sort(t_Totals)
            t_Avg = 0
            ' Walks totals from largest down and shades at most five rows green, stopping at the
            ' first zero. For totals {0,3,9,9,12}, 12 shades its row; the two 9s shade two
            ' different rows because already-shaded rows are skipped; 3 shades a fourth row, then
            ' 0 ends the loop.
            For i = t_Totals.GetUpperBound(0) To 0 Step -1
                If t_Avg = 5 Then Exit For
                If t_Totals(i) = 0 Then Exit For
                For Each item As ListViewItem In lvHourly.Items
                    If item.BackColor = Color.LightGreen Then Continue For
                    ' SubItems(25) is the day total: index 0 is the name, 1 to 24 are the hours
                    ' and 25 is the total. The text is compared with the integer through VB
                    ' conversion.
                    If item.SubItems(25).Text = t_Totals(i) Then
                        item.BackColor = Color.LightGreen
                        t_Avg += 1
                        Exit For
                    End If
                Next
            Next

            buttRefreshNew.Enabled = True
            tcDispatchers.SelectTab(1)
            ' Sorts once by the first column, then turns sorting off so the summary rows added
            ' next stay at the bottom.
            lvHourly.Sorting = SortOrder.Ascending
            lvHourly.Sort()
            lvHourly.Sorting = SortOrder.None

            If My_Settings.MeMe.JobTitle >= 31 Then
                lvi = New ListViewItem("Totals - " & lvHourly.Items.Count & " Disp")
                ' M from 0 to 24 sums subitems 1 to 25, covering the 24 hours and the day total;
                ' blank cells count as 0 through Val.
                For M As Integer = 0 To 24
                    t_User_Frame = 0
                    For Each item As ListViewItem In lvHourly.Items
                        t_User_Frame += Val(item.SubItems(M + 1).Text)
                    Next
                    lvi.SubItems.Add(t_User_Frame)
                Next
                lvHourly.Items.Add(lvi)

                lvi = New ListViewItem("Disp Count - " & dtpWhen.Value.Date)
                ' iValue starts at -1 because the Totals row just added is also in Items and is
                ' nonzero whenever any dispatcher worked that hour. For hour values 2, 0 and 5,
                ' the Totals row holds 7, so the count is -1+3=2. When every value is 0, iValue
                ' stays -1 and is reset to 0.
                For M As Integer = 1 To 24
                    iValue = -1
                    For Each item As ListViewItem In lvHourly.Items
                        If Val(item.SubItems(M).Text) > 0 Then iValue += 1
                    Next
                    If iValue = -1 Then iValue = 0
                    lvi.SubItems.Add(iValue)
                Next
                lvHourly.Items.Add(lvi)
            End If
        Else
            'Do a shift report
            Dim lvTemp As New ListView
            While Not Data = ""
                t_User_Frame = 0
                sUser = CutIt(Data, "<")
                For o = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If sUser = Personnel_OLD_LIST(o).Login_Name.ToUpper Then Exit For
                Next

                lvi = New ListViewItem(sUser)
                t_Hourly = 0
                iRecords = 0
                While iRecords <= 23
                    iValue = Val(CutIt(Data, "<"))
                    t_User_Frame += iValue
                    lvi.SubItems.Add(IIf(iValue = 0, "", iValue))
                    iRecords += 1
                End While
                If cmbDispCenter.Text = "" OrElse (o <= Personnel_OLD_LIST.GetUpperBound(0) AndAlso Personnel_OLD_LIST(o).Dispatch_Center = cmbDispCenter.Text) Then
                    t_Hourly += t_User_Frame
                    ReDim Preserve t_Totals(t_Totals.GetUpperBound(0) + 1)
                    t_Totals(t_Totals.GetUpperBound(0)) = t_Hourly

                    lvi.SubItems.Add(t_Hourly)
                    If sUser <> "" Then lvTemp.Items.Add(lvi)
                End If
            End While
            'Now lets color it
            Array.Sort(t_Totals)
            t_Avg = 0
            For i = t_Totals.GetUpperBound(0) To 0 Step -1
                If t_Avg = 5 Then Exit For
                If t_Totals(i) = 0 Then Exit For
                For Each item As ListViewItem In lvTemp.Items
                    If item.BackColor = Color.LightGreen Then Continue For
                    If item.SubItems(25).Text = t_Totals(i) Then
                        item.BackColor = Color.LightGreen
                        t_Avg += 1
                        Exit For
                    End If
                Next
            Next

            buttRefreshNew.Enabled = True
            tcDispatchers.SelectTab(1)
            lvTemp.Sorting = SortOrder.Ascending
            lvTemp.Sort()
            lvTemp.Sorting = SortOrder.None
            If My_Settings.MeMe.JobTitle >= 31 Then
                lvi = New ListViewItem("Totals - " & lvTemp.Items.Count & " Disp")
                For M As Integer = 0 To 24
                    t_User_Frame = 0
                    For Each item As ListViewItem In lvTemp.Items
                        t_User_Frame += Val(item.SubItems(M + 1).Text)
                    Next
                    lvi.SubItems.Add(t_User_Frame)
                Next
                lvTemp.Items.Add(lvi)

                lvi = New ListViewItem("Disp Count - " & dtpWhen.Value.Date)
                For M As Integer = 1 To 24
                    iValue = -1
                    For Each item As ListViewItem In lvTemp.Items
                        If Val(item.SubItems(M).Text) > 0 Then iValue += 1
                    Next
                    If iValue = -1 Then iValue = 0
                    lvi.SubItems.Add(iValue)
                Next
                ' Only this count row goes to lvHourly; the per-dispatcher rows and Totals row
                ' stay in lvTemp.
                lvHourly.Items.Add(lvi)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Parses records of a login, 24 hourly totals and 24 hourly completions into parallel arrays
    ''' indexed from 1, with slot 0 unused. It then writes one block per dispatch center: a blank
    ''' row, a center name row, optional per-dispatcher rows and a Total row. Each of those rows has
    ''' a total, completed and percent cell for every hour, followed by the same three cells for the
    ''' whole day.
    ''' </summary>
    Public Sub Dispatch_CHourly_Reply(ByVal Data As String)
        lvHourly.Items.Clear()
        Dim t_Totals(0) As Integer
        Dim iRecords As Integer
        Dim sUser As String
        Dim lvi As ListViewItem
        Dim t_User_Name(0) As String
        Dim t_User_Center(0) As String
        ' Hour is the first index because ReDim Preserve can only grow the last dimension of a
        ' two-dimensional array.
        Dim t_User_Hourly(23, 0) As Integer
        Dim t_User_Comp(23, 0) As Integer
        Dim r_User_Name(0) As String
        Dim r_User_Center(0) As String
        Dim i As Integer
        Dim t As Integer
        Dim tT As Integer
        Dim tC As Integer
        While Data <> ""
            sUser = CutIt(Data, "<")
            ' When the login is new, i ends at the upper bound plus one, and that becomes its
            ' slot; a repeated login reuses its first slot.
            For i = 1 To t_User_Name.GetUpperBound(0)
                If sUser = t_User_Name(i) Then Exit For
            Next
            iRecords = i
            ' A new login grows every parallel array to the same bound, so one index addresses the
            ' name, display name, center and both hour tables.
            If i > t_User_Name.GetUpperBound(0) Then
                ReDim Preserve t_User_Name(i)
                ReDim Preserve r_User_Name(i)
                ReDim Preserve t_User_Hourly(23, i)
                ReDim Preserve t_User_Comp(23, i)
                ReDim Preserve t_User_Center(i)
                t_User_Name(i) = sUser
                For o As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    ' The match here ignores case on both sides, unlike Dispatch_Hourly_Reply.
                    If sUser.ToUpper = Personnel_OLD_LIST(o).Login_Name.ToUpper Then
                        r_User_Name(iRecords) = Personnel_OLD_LIST(o).Per_Name
                        t_User_Center(iRecords) = Personnel_OLD_LIST(o).Dispatch_Center
                        ' i is reused to search the distinct center list; this is harmless because
                        ' the user's slot is already saved in iRecords.
                        For i = 1 To r_User_Center.GetUpperBound(0)
                            If r_User_Center(i) = Personnel_OLD_LIST(o).Dispatch_Center Then Exit For
                        Next
                        ' The center is already listed, so only the user's own center is recorded.
                        If i <= r_User_Center.GetUpperBound(0) Then Exit For
                        ' A center not seen before is appended, so centers appear in the order
                        ' their first user arrives.
                        ReDim Preserve r_User_Center(i)
                        r_User_Center(i) = Personnel_OLD_LIST(o).Dispatch_Center
                        Exit For
                    End If
                Next
                ' An unmatched login shows its login as the name and is grouped under "Other".
                ' IndexOf returns -1 when "Other" is absent, so "Other" is added once only.
                If r_User_Name(iRecords) = "" Then
                    r_User_Name(iRecords) = t_User_Name(iRecords)
                    t_User_Center(iRecords) = "Other"
                    If Array.IndexOf(r_User_Center, "Other") < 1 Then
                        ReDim Preserve r_User_Center(r_User_Center.GetUpperBound(0) + 1)
                        r_User_Center(r_User_Center.GetUpperBound(0)) = "Other"
                    End If
                End If
            End If
            ' Values are assigned, not added, so a repeated login's later record replaces the
            ' earlier one.
            For i = 0 To 23
                t_User_Hourly(i, iRecords) = Val(CutIt(Data, "<"))
            Next
            For i = 0 To 23
                t_User_Comp(i, iRecords) = Val(CutIt(Data, "<"))
            Next
        End While

        'Build Hourly Totals
        Dim c_Total(23) As Double
        ' Center totals are reset for each center, so each Total row covers only that center's
        ' users.
        Dim c_Comp(23) As Double
        For i = 1 To r_User_Center.GetUpperBound(0)
            For t = 0 To 23
                c_Total(t) = 0
                c_Comp(t) = 0
            Next
            lvHourly.Items.Add("")
            lvHourly.Items.Add(r_User_Center(i))
            For iRecords = 1 To t_User_Name.GetUpperBound(0)
                If t_User_Center(iRecords) = r_User_Center(i) Then
                    tT = 0 'Total
                    tC = 0 'Comp
                    lvi = New ListViewItem(r_User_Name(iRecords))
                    For t = 0 To 23
                        lvi.SubItems.Add(Pretty_Total(t_User_Hourly(t, iRecords)))
                        lvi.SubItems.Add(Pretty_Total(t_User_Comp(t, iRecords)))
                        ' Integer / Integer gives a Double. An hour with 0 total and 0 completed
                        ' yields NaN, which Pretty_Divide shows as blank.
                        lvi.SubItems.Add(Pretty_Divide(t_User_Comp(t, iRecords) / t_User_Hourly(t, iRecords)))
                        tT = tT + t_User_Hourly(t, iRecords)
                        tC = tC + t_User_Comp(t, iRecords)
                        c_Total(t) += t_User_Hourly(t, iRecords)
                        c_Comp(t) += t_User_Comp(t, iRecords)
                    Next
                    lvi.SubItems.Add(Pretty_Total(tT))
                    lvi.SubItems.Add(Pretty_Total(tC))
                    ' Day rate for the user from the summed completions and totals; 0/0 again
                    ' shows blank.
                    lvi.SubItems.Add(Pretty_Divide(tC / tT))
                    ' Per-dispatcher rows are added only if Shift is held while the reply is
                    ' processed; otherwise each center shows just its Total row.
                    If My.Computer.Keyboard.ShiftKeyDown Then lvHourly.Items.Add(lvi)
                End If
            Next
            'Do totals
            tT = 0 'Total
            tC = 0 'Comp
            lvi = New ListViewItem("Total")
            For t = 0 To 23
                lvi.SubItems.Add(Pretty_Total(c_Total(t)))
                lvi.SubItems.Add(Pretty_Total(c_Comp(t)))
                lvi.SubItems.Add(Pretty_Divide(c_Comp(t) / c_Total(t)))
                tT = tT + c_Total(t)
                tC = tC + c_Comp(t)
            Next
            lvi.SubItems.Add(Pretty_Total(tT))
            lvi.SubItems.Add(Pretty_Total(tC))
            lvi.SubItems.Add(Pretty_Divide(tC / tT))
            lvHourly.Items.Add(lvi)
        Next
    End Sub
    ''' <summary>
    ''' The ratio arrives as text; NaN, matched by its text, becomes blank, and anything else is
    ''' scaled to a percent. For example, 2 of 3 gives 0.666..., then 66.666..., then "66.7%".
    ''' </summary>
    Private Function Pretty_Divide(ByVal s As String) As String
        If s = "NaN" Then
            Return ""
        Else
            Return Format(Val(s) * 100, "##0.#") & "%"
        End If
    End Function
    ''' <summary>
    ''' Zero is shown as a blank cell so that empty hours don't clutter the grid.
    ''' </summary>
    Private Function Pretty_Total(ByVal i As Integer) As String
        If i = 0 Then
            Return ""
        Else
            Return i
        End If
    End Function
    ''' <summary>
    ''' The first field is the record count. Each record then has 14 fields in fixed order:
    ''' dispatcher, core, LS, quotes, total, core length, LS length, quote length, public, public
    ''' length, acc, acc length, completes and quote calls. Kept records become rows and feed the p_
    ''' sums for the green *Total* row.
    ''' </summary>
    Public Sub Dispatch_DV_Reply(ByVal Data As String)
        Dim p_Core, p_LS, p_Quotes, p_QuoteCalls, p_Total, p_CoreLen, p_Completes, p_LSLen, p_QuoteLen, p_Public, p_PublicLen, p_Acc, p_AccLen As Long
        ' A Byte holds the count, so the loop runs at most 255 times.
        Dim iLoops As Byte = Val(CutIt(Data, "<"))
        lvDispatchers.Items.Clear()
        Dim iPer As Integer
        For i As Byte = 1 To iLoops
            Dim sDispatcher As String = CutIt(Data, "<")
            Dim iCore As Long = Val(CutIt(Data, "<"))
            Dim iLS As Long = Val(CutIt(Data, "<"))
            Dim iQuotes As Long = Val(CutIt(Data, "<"))
            Dim iTotal As Long = Val(CutIt(Data, "<"))
            ' The total column shown includes quotes.
            iTotal += iQuotes
            Dim iCoreLen As Long = Val(CutIt(Data, "<"))
            Dim iLSLen As Long = Val(CutIt(Data, "<"))
            Dim iQuoteLen As Long = Val(CutIt(Data, "<"))
            Dim iPublic As Long = Val(CutIt(Data, "<"))
            Dim iPublicLen As Long = Val(CutIt(Data, "<"))
            Dim iAcc As Long = Val(CutIt(Data, "<"))
            Dim iAccLen As Long = Val(CutIt(Data, "<"))
            Dim iCompletes As Long = Val(CutIt(Data, "<"))
            Dim iQuoteCalls As Long = Val(CutIt(Data, "<"))
            ' All 14 fields are read before any skip, so a skipped record still consumes its
            ' fields and the next record starts in the right place.
            If sDispatcher = "" Then Continue For
            For iPer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(iPer).Login_Name.ToUpper = sDispatcher.ToUpper Then Exit For
            Next
            ' Logins missing from Personnel_OLD_LIST are left out of both the rows and the totals.
            If iPer > Personnel_OLD_LIST.GetUpperBound(0) Then Continue For
            If cmbDispCenter.Text <> "" AndAlso Personnel_OLD_LIST(iPer).Dispatch_Center <> cmbDispCenter.Text Then Continue For
            sDispatcher = Personnel_OLD_LIST(iPer).Per_Name & "   (" & Personnel_OLD_LIST(iPer).Login_Name & ")"
            ' Sums are taken only for rows that passed the name and center checks, so the total
            ' row matches the visible rows.
            p_Core += iCore
            p_LS += iLS
            p_Quotes += iQuotes
            p_QuoteCalls += iQuoteCalls
            p_Total += iTotal
            p_CoreLen += iCoreLen
            p_Completes += iCompletes
            p_LSLen += iLSLen
            p_QuoteLen += iQuoteLen
            p_Public += iPublic
            p_PublicLen += iPublicLen
            p_Acc += iAcc
            p_AccLen += iAccLen
            Dim lviT As New ListViewItem(sDispatcher)
            lviT.SubItems.Add(iCore)
            lviT.SubItems.Add(iLS)
            lviT.SubItems.Add(iQuotes)
            lviT.SubItems.Add(iTotal)
            lviT.SubItems.Add(iCompletes)
            ' The "%" format multiplies by 100; 45 completes of 60 shows "75.0%".
            lviT.SubItems.Add(Format(iCompletes / iTotal * 1, "#0.0%"))
            ' Average seconds per call is length divided by count, converted to text and read back
            ' with Val. 0/0 gives NaN, which Val reads as 0 and shows as "-". For 754 seconds over
            ' 10 calls, 75.4 stored in a Long becomes 75, which shows as "1min 15sec"; 120 shows
            ' as "2min".
            Dim iValue As Long = Val(iCoreLen / iCore & "")
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                ' Subtracting the whole minutes leaves the seconds part; when it is zero, only
                ' minutes are shown.
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            iValue = Val(iLSLen / iLS & "")
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            iValue = Val(iQuoteLen / iQuoteCalls & "")
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            iValue = Val(iPublicLen / iPublic & "")
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            iValue = Val(iAccLen / iAcc & "")
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            ' A combined average over quote calls, core and LS, weighted by their counts; the
            ' guard avoids dividing by zero.
            If iQuoteCalls + iCore + iLS = 0 Then
                iValue = 0
            Else
                iValue = Val((iQuoteLen + iCoreLen + iLSLen) / (iQuoteCalls + iCore + iLS))
            End If
            If iValue = 0 Then
                lviT.SubItems.Add("-")
            ElseIf iValue < 60 Then
                lviT.SubItems.Add(iValue & "sec")
            Else
                If iValue - (Fix(iValue / 60) * 60) = 0 Then
                    lviT.SubItems.Add(Fix(iValue / 60) & "min")
                Else
                    lviT.SubItems.Add(Fix(iValue / 60) & "min " & iValue - (Fix(iValue / 60) * 60) & "sec")
                End If
            End If
            lvDispatchers.Items.Add(lviT)
        Next
        ' The total row uses the same formats as the per-dispatcher rows, but is built from the p_
        ' sums.
        Dim lvi As New ListViewItem("*Total*")
        lvi.BackColor = Color.LightGreen
        lvi.SubItems.Add(p_Core)
        lvi.SubItems.Add(p_LS)
        lvi.SubItems.Add(p_Quotes)
        lvi.SubItems.Add(p_Total)
        lvi.SubItems.Add(p_Completes)
        lvi.SubItems.Add(Format(p_Completes / p_Total * 1, "#0.0%"))
        Dim iLen As Long = Val(p_CoreLen / p_Core & "")
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If
        End If
        iLen = Val(p_LSLen / p_LS & "")
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If
        End If
        iLen = Val(p_QuoteLen / p_QuoteCalls & "")
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If
        End If
        iLen = Val(p_PublicLen / p_Public & "")
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If
        End If
        iLen = Val(p_AccLen / p_Acc & "")
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If
        End If
        If p_QuoteCalls + p_Core + p_LS = 0 Then
            iLen = 0
        Else
            iLen = Val((p_QuoteLen + p_CoreLen + p_LSLen) / (p_QuoteCalls + p_Core + p_LS))
        End If
        If iLen = 0 Then
            lvi.SubItems.Add("-")
        ElseIf iLen < 60 Then
            lvi.SubItems.Add(iLen & "sec")
        Else
            If iLen - (Fix(iLen / 60) * 60) = 0 Then
                lvi.SubItems.Add(Fix(iLen / 60) & "min")
            Else
                lvi.SubItems.Add(Fix(iLen / 60) & "min " & iLen - (Fix(iLen / 60) * 60) & "sec")
            End If

        End If
        lvDispatchers.Items.Add(lvi)
        ' Closing step of the buttRefresh flow: status reset, button re-enabled and the summary
        ' tab shown.
        lblStatus.Text = "Done"
        buttRefresh.Enabled = True
        tcDispatchers.SelectTab(0)
    End Sub
    ''' <summary>
    ''' Replaces lvDispatchers with a list of names: the first field is the count, followed by that
    ''' many names.
    ''' </summary>
    Public Sub Admin_Whos_Online(ByVal Data As String)
        Dim tCount As Integer = Val(CutIt(Data, "<"))
        lvDispatchers.Items.Clear()
        For i As Integer = 1 To tCount
            lvDispatchers.Items.Add(CutIt(Data, "<"))
        Next
    End Sub
    Private Sup_Dispatch As frm_Sup_Dispatchers
    ''' <summary>
    ''' Each click opens a new form; the field keeps a reference only to the latest one.
    ''' </summary>
    Private Sub buttConnections_Click(sender As Object, e As EventArgs) Handles buttConnections.Click
        Sup_Dispatch = New frm_Sup_Dispatchers
        Sup_Dispatch.Visible = True
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Without Ctrl, lvHourly is reset to 26 columns: the name, 24 hours and Total, which matches
    ''' the 25 subitems Dispatch_Hourly_Reply adds per row. With Ctrl held, the existing columns and
    ''' rows are kept.
    ''' </summary>
    Private Sub buttRefreshNew_Click(sender As Object, e As EventArgs) Handles buttRefreshNew.Click
        buttRefreshNew.Enabled = False
        lblStatus.Text = "Please wait..."
        Dim iError As String = ""
        Dim i As Integer = 0
        Dim sTest As String = ""
        Dim tResults As String = ""
        If Not My.Computer.Keyboard.CtrlKeyDown Then
            lvHourly.Items.Clear()
            lvHourly.Columns.Clear()
            lvHourly.Columns.Add("Dispatcher", 100)
            lvHourly.Columns.Add("12a", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "a", 40)
            Next
            lvHourly.Columns.Add("12p", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "p", 40)
            Next
            lvHourly.Columns.Add("Total", 40)
        End If
        Try
            ' Here each location sends its name, ID string and TimeAdj, each followed by '<'.
            For i = 1 To Locs.Location.GetUpperBound(0)
                sTest &= Locs.Location(i).Loc_Name & "<"
                sTest &= Locs.Location(i).ID_String & "<"
                sTest &= Locs.Location(i).TimeAdj & "<"
            Next
            Select Case IP_Active_Now
                Case 0
                    tResults = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_Hourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest)
                Case 1
                    tResults = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_Hourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest)
                Case 2
                    tResults = My.WebServices.WelroTra_Reports_t_reports.report__Dispatch_Hourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest)
            End Select
            ' A service error message is shown, but the returned text is still parsed.
            If iError <> "" Then MessageBox.Show(iError)
            Dispatch_Hourly_Reply(tResults)
        Catch ex As Exception
            ' Only failures re-enable the button here; on success, Dispatch_Hourly_Reply
            ' re-enables it.
            buttRefreshNew.Enabled = True
            lblStatus.Text = ""
            MessageBox.Show(ex.Message, "Call Search")
        End Try
    End Sub

    Private Sub buttExport_Excel_Click(sender As Object, e As EventArgs) Handles buttExport_Excel.Click
        ' Exports whichever list view belongs to the selected tab.
        If tcDispatchers.SelectedIndex = 0 Then
            IDSS.Export_PHASEOUT.v2(lvDispatchers, "Dispatchers", "", "")
        Else
            IDSS.Export_PHASEOUT.v2(lvHourly, "Dispatchers Hourly", "", "")
        End If
    End Sub

    Private Sub lvDispatchers_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvDispatchers.ColumnClick
        Dim lvData As New ArrayList
        ' Cloned items are kept in the ArrayList and re-added after Clear; the *Total* row is
        ' sorted along with the rest.
        For i As Integer = 0 To lvDispatchers.Items.Count - 1 'This loop copies listitems to the new arraylist
            lvData.Add(lvDispatchers.Items(i).Clone)
        Next
        ' A newly clicked column always starts ascending.
        If iLastCol <> e.Column Then
            iLastCol = e.Column
            oFlip = True
        Else
            oFlip = Not oFlip
        End If

        Dim oCompare As New SORTER_Subitem(e.Column, oFlip)
        lvData.Sort(oCompare)
        lvDispatchers.Items.Clear()

        For i As Integer = 0 To lvData.Count - 1
            lvDispatchers.Items.Add(lvData(i))
        Next
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of one subitem. Because the comparison is on text, numbers
    ''' order as strings: ascending puts "10" before "9".
    ''' </summary>
    Private Class SORTER_Subitem
        Implements IComparer

        Private iTarget As Integer
        Private oDir_ As Boolean
        Sub New(ByVal iSubItem As Integer, Optional ByVal oDir As Boolean = False)
            iTarget = iSubItem
            oDir_ = oDir
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If oDir_ Then
                If CType(x, ListViewItem).SubItems(iTarget).Text > CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 1
                ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                ' Descending is produced by returning 1 when x is smaller.
                If CType(x, ListViewItem).SubItems(iTarget).Text < CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 1
                ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 0
                Else
                    Return -1
                End If
            End If
        End Function
    End Class

    Private Sub buttTest_Click(sender As Object, e As EventArgs) Handles buttTest.Click
        ' Cancel or wrong input returns "" or other text that fails the check, so the click does
        ' nothing. The input is upper-cased, so letter case does not matter.
        If Not oUnlock Then
            Dim oPass As String = InputBox("Password", , "")
            If oPass.ToUpper <> "UNLOCK_PASSWORD_PLACEHOLDER" Then Exit Sub
            oUnlock = True
        End If
        If oUnlock Then
            lblStatus.Text = "Please wait..."
            lvHourly.Items.Clear()
            lvHourly.Columns.Clear()
            ' Lays out the name, then T, C and % columns for each hour, then Total, for the
            ' three-cells-per-hour rows of Dispatch_CHourly_Reply.
            lvHourly.Columns.Add("Dispatcher", 100)
            lvHourly.Columns.Add("12a -T", 40)
            lvHourly.Columns.Add("12a -C", 40)
            lvHourly.Columns.Add("12a -%", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "a -T", 40)
                lvHourly.Columns.Add(k & "a -C", 40)
                lvHourly.Columns.Add(k & "a -%", 40)
            Next
            lvHourly.Columns.Add("12p -T", 40)
            lvHourly.Columns.Add("12p -C", 40)
            lvHourly.Columns.Add("12p -%", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "p -T", 40)
                lvHourly.Columns.Add(k & "p -C", 40)
                lvHourly.Columns.Add(k & "p -%", 40)
            Next
            lvHourly.Columns.Add("Total", 40)
            Dim iError As String = ""
            Dim i As Integer = 0
            Dim sTest As String = ""
            Dim tResults As String = ""
            Try
                For i = 1 To Locs.Location.GetUpperBound(0)
                    sTest &= Locs.Location(i).Loc_Name & "<"
                    sTest &= Locs.Location(i).ID_String & "<"
                    sTest &= Locs.Location(i).TimeAdj & "<"
                Next
                Select Case IP_Active_Now
                    Case 0
                        ' Same request as buttTestA except that the last argument is True here.
                        tResults = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, True)
                    Case 1
                        tResults = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, True)
                    Case 2
                        tResults = My.WebServices.WelroTra_Reports_t_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, True)
                End Select
                If iError <> "" Then MessageBox.Show(iError)
                Dispatch_CHourly_Reply(tResults)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Call Search")
            End Try
        End If
    End Sub

    Private Sub buttTestA_Click(sender As Object, e As EventArgs) Handles buttTestA.Click
        If Not oUnlock Then
            Dim oPass As String = InputBox("Password", , "")
            If oPass.ToUpper <> "UNLOCK_PASSWORD_PLACEHOLDER" Then Exit Sub
            oUnlock = True
        End If
        If oUnlock Then
            lblStatus.Text = "Please wait..."
            lvHourly.Items.Clear()
            lvHourly.Columns.Clear()
            lvHourly.Columns.Add("Dispatcher", 100)
            lvHourly.Columns.Add("12a -T", 40)
            lvHourly.Columns.Add("12a -C", 40)
            lvHourly.Columns.Add("12a -%", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "a -T", 40)
                lvHourly.Columns.Add(k & "a -C", 40)
                lvHourly.Columns.Add(k & "a -%", 40)
            Next
            lvHourly.Columns.Add("12p -T", 40)
            lvHourly.Columns.Add("12p -C", 40)
            lvHourly.Columns.Add("12p -%", 40)
            For k As Byte = 1 To 11
                lvHourly.Columns.Add(k & "p -T", 40)
                lvHourly.Columns.Add(k & "p -C", 40)
                lvHourly.Columns.Add(k & "p -%", 40)
            Next
            lvHourly.Columns.Add("Total", 40)
            Dim iError As String = ""
            Dim i As Integer = 0
            Dim sTest As String = ""
            Dim tResults As String = ""
            Try
                For i = 1 To Locs.Location.GetUpperBound(0)
                    sTest &= Locs.Location(i).Loc_Name & "<"
                    sTest &= Locs.Location(i).ID_String & "<"
                    sTest &= Locs.Location(i).TimeAdj & "<"
                Next
                Select Case IP_Active_Now
                    Case 0
                        ' Same request as buttTest except that the last argument is False here.
                        tResults = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, False)
                    Case 1
                        tResults = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, False)
                    Case 2
                        tResults = My.WebServices.WelroTra_Reports_t_reports.report__Dispatch_CHourly(iError, dtpWhen.Value, "REPORTS_SERVICE_KEY_PLACEHOLDER", My_Settings.MeMe.Location, sTest, False)
                End Select
                If iError <> "" Then MessageBox.Show(iError)
                Dispatch_CHourly_Reply(tResults)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Dispatcher")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Picking a center does nothing at once; the filter is read only when the next reply is
    ''' parsed.
    ''' </summary>
    Private Sub cmbDispCenter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDispCenter.SelectedIndexChanged

    End Sub
End Class
