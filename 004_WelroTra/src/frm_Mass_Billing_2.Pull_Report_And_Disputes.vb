' Pulls a monthly billing report one location at a time from a remote report server and tallies
' dispute counts per location into a grid. A button or menu handler sets the period and run mode,
' then starts a worker thread that queues every location name. Pull_Report__Next sends a request
' for the head of the queue, and Pull_Report__Arrived dequeues it, parses the role and
' self-dispatch totals and calls Pull_Report__Next again, so only one request is out at a time.
' When the queue is empty, either a monthly disputes request is sent or Disputes__Arrived is
' called with no results; Disputes__Arrived shows the disputes and resets the controls on the UI
' thread. Nested structures hold biller records, profiles and per-location totals.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

    Public Structure strucBillers
        Public Name As String
        Public LastBilled As String
        Public Address As String

        Public Location As String
        Public Notes As String
        Public ID As String
        Public Billing_Pref As String

        Public Enum Self_Dispatch__Option
            none = 0
            Only_Self_Dispatch = 1
            Block_Self_Dispatch = 2
        End Enum

        ''' <summary>
        ''' Text view of Self_Dispatch_. Any text other than the two known labels stores none (0),
        ''' and any stored number other than 1 or 2 reads back as "none".
        ''' </summary>
        Public Property Self_Dispatch() As String
            Get
                Select Case Self_Dispatch_
                    Case Self_Dispatch__Option.Only_Self_Dispatch
                        Self_Dispatch = "Only Self Dispatch"
                    Case Self_Dispatch__Option.Block_Self_Dispatch
                        Self_Dispatch = "Block Self Dispatch"
                    Case Else
                        Self_Dispatch = "none"
                End Select
            End Get
            Set(ByVal Value As String)
                Select Case Value
                    Case "Only Self Dispatch"
                        Self_Dispatch_ = Self_Dispatch__Option.Only_Self_Dispatch
                    Case "Block Self Dispatch"
                        Self_Dispatch_ = Self_Dispatch__Option.Block_Self_Dispatch
                    Case Else
                        Self_Dispatch_ = Self_Dispatch__Option.none
                End Select
            End Set
        End Property
        Public Self_Dispatch_ As Int32

        Public Function Compile() As String
            Compile = Name + "hg95ks" + LastBilled + "hg95ks" + Address + "hg95ks" + Location + "hg95ks" + Notes + "hg95ks" + ID + "hg95ks" + Billing_Pref + "hg95ks" + CStr(Self_Dispatch_) + "hg95ks" + "juAfj4"
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            ' Takes one record up to the terminator from sBlock, which is passed ByRef so the
            ' caller's string moves on to the next record. It then reads the fields from that
            ' record in the order Compile wrote them.
            Dim s As String : s = Cut(sBlock, "juAfj4")
            Name = Cut(s, "hg95ks")
            LastBilled = Cut(s, "hg95ks")
            Address = Cut(s, "hg95ks")
            Location = Cut(s, "hg95ks")
            Notes = Cut(s, "hg95ks")
            ID = Cut(s, "hg95ks")
            Billing_Pref = Cut(s, "hg95ks")
            Self_Dispatch_ = sInt(Cut(s, "hg95ks"))
        End Sub
    End Structure

    ''' <summary>
    ''' One center's self-dispatch total within a location, added to Self_Disp_Totals by
    ''' Pull_Report__Arrived.
    ''' </summary>
    Private Class Self_Details
        Public Center As String
        Public Total As Int64
        Public Location As String
    End Class
    ''' <summary>
    ''' Parses the text built by Disputes__Arrived: a month name, the marker IO3039O, then records
    ''' of location ID, type and origin, each ending in "&lt;". Counts four kinds of dispute per
    ''' location, copies the counts to the form's loc_ arrays and adds one grid row for each
    ''' location that had any record.
    ''' </summary>
    Public Sub Pull_Report__Show_Diputes(ByVal s As String)
        lblDispute_Month.Text = Cut(s, "IO3039O")
        gxDisputes.ClearItems()
        Try


            Dim iLoc As Int32
            Dim iPer As Single
            Dim iType As Int32
            Dim iOrg As Int32
            ' Each array has one slot past the last location index. When no location ID matches,
            ' the search loop leaves iLoc at the upper bound + 1, so unmatched records are counted
            ' in that slot and never shown, because the display loop stops at the upper bound.
            Dim oLoc_CD(mod_Location.Locs.Location.GetUpperBound(0) + 1) As Int32
            Dim oLoc_CF(mod_Location.Locs.Location.GetUpperBound(0) + 1) As Int32
            Dim oLoc_DF(mod_Location.Locs.Location.GetUpperBound(0) + 1) As Int32
            Dim oLoc_SF(mod_Location.Locs.Location.GetUpperBound(0) + 1) As Int32
            Dim used(mod_Location.Locs.Location.GetUpperBound(0) + 1) As Boolean

            Dim iCat As Int32

            Do Until s = ""
                ' The ID is read as Single and compared with ID_Num.
                iPer = sSingle(Cut(s, "<"))
                iType = sInt(Cut(s, "<"))
                iOrg = sInt(Cut(s, "<"))

                For iLoc = 1 To mod_Location.Locs.Location.GetUpperBound(0)
                    If mod_Location.Locs.Location(iLoc).ID_Num = iPer Then Exit For
                Next

                ' Maps the record type to a category: 0 counts nothing, 1 is discounted, 2 is
                ' charged and 3 is self-dispatched. Types 0-3 map to themselves; 4, 6, 8 and all
                ' unlisted types go to 0; 20 goes to 2; and 5, 7, 21-31 and 50-61 go to 1.
                Select Case iType
                    Case 0 : iCat = 0
                    Case 1 : iCat = 1
                    Case 2 : iCat = 2
                    Case 3 : iCat = 3

                    Case 4 : iCat = 0
                    Case 5 : iCat = 1
                    Case 6 : iCat = 0
                    Case 7 : iCat = 1
                    Case 8 : iCat = 0


                    Case 20 : iCat = 2
                    Case 21 : iCat = 1
                    Case 22 : iCat = 1
                    Case 23 : iCat = 1
                    Case 24 : iCat = 1
                    Case 25 : iCat = 1
                    Case 26 : iCat = 1
                    Case 27 : iCat = 1
                    Case 28 : iCat = 1
                    Case 29 : iCat = 1

                    Case 30 : iCat = 1
                    Case 31 : iCat = 1
                    Case 50 : iCat = 1
                    Case 51 : iCat = 1
                    Case 52 : iCat = 1
                    Case 53 : iCat = 1
                    Case 54 : iCat = 1
                    Case 55 : iCat = 1
                    Case 56 : iCat = 1
                    Case 57 : iCat = 1

                    Case 58 : iCat = 1
                    Case 59 : iCat = 1
                    Case 60 : iCat = 1
                    Case 61 : iCat = 1

                    Case Else : iCat = 0
                End Select


                ' Origin 1 counts only charged records, while origin 0 counts categories 1-3 into
                ' separate columns. Example: record 12<21<0< finds the location with ID_Num 12,
                ' type 21 gives category 1, and origin 0 adds one to that location's Discount to
                ' Free count.
                If iOrg = 1 Then '^^ RESPONDING TO THIS UNIT ON DUTY 

                    If iCat = 2 Then '^^ CHARGED 
                        oLoc_CD(iLoc) += 1 '^^ CHARGED or RET_CHARGED - Charged
                    End If

                ElseIf iOrg = 0 Then

                    If iCat = 1 Then '^^ DISCOUNTED
                        oLoc_DF(iLoc) += 1 '^^ DISC_FREE - Discounted

                    ElseIf iCat = 2 Then '^^ CHARGED
                        oLoc_CF(iLoc) += 1 '^^ CHARGED_FREE - Charged

                    ElseIf iCat = 3 Then
                        oLoc_SF(iLoc) += 1 '^^ - Self Dispatched
                    End If
                End If
                ' Set even when nothing was counted, so that location still gets a row, with blank
                ' cells.
                used(iLoc) = True
            Loop

            For iLoc = 1 To mod_Location.Locs.Location.GetUpperBound(0)

                If used(iLoc) Then

                    ' Keeps the counts in the form's loc_ arrays as well as in the grid.
                    loc_CD(iLoc) = oLoc_CD(iLoc)
                    loc_CF(iLoc) = oLoc_CF(iLoc)
                    loc_DF(iLoc) = oLoc_DF(iLoc)
                    loc_SF(iLoc) = oLoc_SF(iLoc)

                    With gxDisputes.AddItem
                        .BeginEdit()
                        .Cells("Location").Value = mod_Location.Locs.Location(iLoc).Loc_Name
                        ' A zero count shows as a blank cell rather than 0.
                        .Cells("Charged to Discount").Value = IIf(oLoc_CD(iLoc) = 0, "", oLoc_CD(iLoc))
                        .Cells("Charged to Free").Value = IIf(oLoc_CF(iLoc) = 0, "", oLoc_CF(iLoc))
                        .Cells("Discount to Free").Value = IIf(oLoc_DF(iLoc) = 0, "", oLoc_DF(iLoc))
                        .Cells("Self Dispatched to Free").Value = IIf(oLoc_SF(iLoc) = 0, "", oLoc_SF(iLoc))
                        .EndEdit()
                    End With

                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finds the location whose ID is oLoc, then finds its row in gxSProfiles by ID_String. It
    ''' collects the profiles named in columns P1 to P6 from My_Profiles into oProf, starting at
    ''' index 1, taking positive IDs only and the first match for each ID.
    ''' </summary>
    Private Sub Pull_Report__Disputes__Process(ByVal oLoc As Single, ByVal iOrg As Int32, ByVal iReq As Int32)
        Dim iLoc As Int32
        For iLoc = 1 To mod_Location.Locs.Location.GetUpperBound(0)
            If mod_Location.Locs.Location(iLoc).ID_Num = oLoc Then
            End If
        Next
        If iLoc <= mod_Location.Locs.Location.GetUpperBound(0) Then


            Dim oProf() As strucProfiles
            ReDim oProf(0)

            For Each r As GridEXRow In gxSProfiles.GetRows
                If r.Cells("ID").Text = mod_Location.Locs.Location(iLoc).ID_String Then
                    Dim Profile_Count As Int32
                    Dim iP As Int64
                    For ssi As Int32 = 1 To 6
                        iP = sLong(r.Cells("P" & ssi).Text)
                        If iP > 0 Then
                            For Each p As frm_Mass_Billing_2.strucProfiles In My_Profiles
                                If p.PID = iP Then
                                    Profile_Count += 1
                                    ReDim Preserve oProf(Profile_Count)
                                    oProf(Profile_Count) = p
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                    Exit For
                End If
            Next


        End If

    End Sub

    ''' <summary>
    ''' Sends the report request for the location at the head of Locations_To_Pull. The name is only
    ''' peeked here and removed in Pull_Report__Arrived, so each response must belong to the current
    ''' head.
    ''' </summary>
    Private Sub Pull_Report__Next()

        If Locations_To_Pull.Count = 0 Then
            ' With the queue empty, only center 9992058 running type 1 or 3 asks the server for
            ' monthly disputes. Every other run goes straight to Disputes__Arrived with no
            ' results, which clears the grid and finishes.
            If Center_ID = 9992058 And (Running__Type = 1 Or Running__Type = 3) Then
                '*** ADdintg monthly Disputes ***"
                Dim d1 As Date = New Date(oStart.AddMonths(-1).Year, oStart.AddMonths(-1).Month, 1, 0, 0, 0, 0)
                ' Covers the whole month before oStart's month: d1 is its first instant and d2 its
                ' last millisecond. DaysInMonth gives a length of 28 to 31 days, and AddMonths
                ' wraps month 1 back to month 12 of the year before.
                Dim d2 As Date = New Date(d1.Year, d1.Month, Date.DaysInMonth(d1.Year, d1.Month), 23, 59, 59, 999)
                '^^ ARG_1 Start Date
                '^^ ARG_2 End Date
                '^^ ARG_3 - Month Number

                WCF_Engine.Send_Data__Phaseout(9030, 0, WCF_Engine.Sections.RServer, my_page_id, {Date_TS.SDT(d1), Date_TS.SDT(d2), d1.Month}, Nothing, Nothing)
            Else
                Disputes__Arrived("", 0)
            End If

            Exit Sub
        End If


        ' Select Case True takes the first case that is true, so the web flag wins over
        ' Running__Type. Only request 9020 also sends Running__Special.
        Select Case True

            Case oWeb
                '^^ ARG_1 Start Date
                '^^ ARG_2 End Date
                '^^ ARG_3 - Location Name
                '^^ Web BW Report

                WCF_Engine.Send_Data__Phaseout(9000, 0, WCF_Engine.Sections.RServer, my_page_id, {Date_TS.SDT(oStart), Date_TS.SDT(oEnd), Locations_To_Pull.Peek}, {Center_ID}, Nothing)

            Case Running__Type > 0
                '^^ ARG_1 Start Date
                '^^ ARG_2 End Date
                '^^ ARG_3 - Location Name
                '^^ Profile

                WCF_Engine.Send_Data__Phaseout(9010, 0, WCF_Engine.Sections.RServer, my_page_id, {Date_TS.SDT(oStart), Date_TS.SDT(oEnd), Locations_To_Pull.Peek}, {Center_ID}, Nothing)

            Case Else
                '^^ ARG_1 Start Date
                '^^ ARG_2 End Date
                '^^ ARG_3 - Location Name
                '^^ Simpe 

                WCF_Engine.Send_Data__Phaseout(9020, 0, WCF_Engine.Sections.RServer, my_page_id, {Date_TS.SDT(oStart), Date_TS.SDT(oEnd), Locations_To_Pull.Peek, CStr(Running__Special)}, {Center_ID}, Nothing)

        End Select

    End Sub

    ''' <summary>
    ''' Builds the same layout of month name, IO3039O marker and results that
    ''' Pull_Report__Show_Diputes cuts apart. Invoke runs each step on the form's UI thread and
    ''' waits for it, so the grid is filled before the buttons are re-enabled.
    ''' </summary>
    Private Sub Disputes__Arrived(ByVal sResults As String, ByVal iMonth As Int32)

        If String.IsNullOrEmpty(sResults) Then
            Me.Invoke(New mod_Local.PassStringDelegate(AddressOf Pull_Report__Show_Diputes), "")
        Else
            Dim s As String = MonthName(iMonth, False) + "IO3039O" + sResults
            Me.Invoke(New mod_Local.PassStringDelegate(AddressOf Pull_Report__Show_Diputes), s)

        End If


        ' Runs after the display even when there are no results, so the progress bar is hidden and
        ' the buttons come back.
        Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Pull_Report__Finished))

    End Sub

    Private Sub Pull_Report__Arrived(ByVal s As String)
        Try

            ' Dequeue pairs with the Peek in Pull_Report__Next, so this response is taken to be
            ' for this name.
            Dim T As String = Locations_To_Pull.Dequeue

            Dim i As Int32
            For i = 1 To mod_Location.Locs.Location.GetUpperBound(0)
                If mod_Location.Locs.Location(i).Loc_Name = T Then Exit For
            Next
            If i > mod_Location.Locs.Location.GetUpperBound(0) Then
                ' An unknown name throws into the Catch below, which logs it. Pull_Report__Next is
                ' then not called, so the chain stops and the buttons stay disabled.
                Throw New Exception("Missing Location: " + T)
            End If

            ' Boolean copy of Running__Special, used by the roll-to block below.
            Dim iReq_Char As Boolean = Running__Special

            ' Progress follows the location index rather than a count of locations done.
            iProgress = i
            Load_Update()

            ' Amounts is indexed directly by role code, so it is sized to 0..1000 and zeroed for
            ' this location on each pull. A role code above 1000 raises an exception and ends the
            ' pull in the same way.
            ReDim Preserve Loc_Totals(i).Amounts(1000)

            Dim j As Int32

            For j = 0 To 1000 : Loc_Totals(i).Amounts(j) = 0 : Next
            Loc_Totals(i).Seconds = 0

            Dim t2 As String = s


            ' The text before the marker L[zb` holds role records in the form
            ' role<amount<seconds<. The rest, left in t2, holds self-dispatch records in the form
            ' total<center<.
            s = Cut(t2, "L[zb`")


            '^^ Loop through Role Totals according to Profiles:
            Dim iR As Int32
            Dim iA As Int64
            Do Until s = "" 'ROLE_CODE + CALL_AMOUNT   
                iR = CInt(Cut(s, "<"))
                iA = CLng(Cut(s, "<"))
                ' Role 0 is added into slot 3. Example: 0<150<60< adds 150 to Amounts(3) and 60 to
                ' Seconds.
                If iR = 0 Then iR = 3
                Loc_Totals(i).Seconds += CDbl(Cut(s, "<"))
                Loc_Totals(i).Amounts(iR) += iA
            Loop

            ' Each self-dispatch record adds one entry tagged with this location's name. The list
            ' is not cleared here, so entries build up across locations.
            Do Until t2 = "" 'Total$ + Center
                Dim x As New Self_Details
                x.Total = CLng(Cut(t2, "<"))
                x.Center = Cut(t2, "<")
                x.Location = mod_Location.Locs.Location(i).Loc_Name

                Self_Disp_Totals.Add(x)

            Loop

            ' Reset on every pull. The block below runs only for a special run of center 9992058,
            ' on locations that have a roll-to value.
            Loc_Call_Count(i) = 0 : Loc_Sec_Total(i) = 0


            If iReq_Char = True And Loc_Roll_To(i) <> "" And Center_ID = 9992058 Then
                s = ""
                Loc_Call_Count(i) = sLong(Cut(s, "<"))
                Loc_Sec_Total(i) = sLong(Cut(s, "<"))
            End If

            ' Requests the next location, so locations are pulled strictly one after another.
            Pull_Report__Next()
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Pull Report", FILE_TAG, False)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It fills the queue with every location name from Loc_List, in list
    ''' order, and starts the request chain.
    ''' </summary>
    Private Sub Pull_Report__Thread()
        Locations_To_Pull.Clear()
        For Each loc As WelroTra.PRIRELOR.Location.Location__Detail In WelroTra.PRIRELOR.Location.Locations.Loc_List()
            Locations_To_Pull.Enqueue(loc.Loc_Name)
        Next
        Pull_Report__Next()
    End Sub

    Private Sub Pull_Report__Thread__OLD()
    End Sub

    ''' <summary>
    ''' Called on the UI thread through Invoke from Disputes__Arrived.
    ''' </summary>
    Private Sub Pull_Report__Finished()
        Refresh_Accounts()

        Set_Status("Report Pulled")
        pbProgress.Visible = False
        buttPullReport.Enabled = True
        buttPullReportP.Enabled = True

    End Sub

    Private Sub gxCats_Avail_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxCats_Avail.FormattingRow
        Exit Sub
    End Sub
    Private Sub cmbMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMonth.Click

    End Sub
    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        ' Both pull buttons are enabled only once a month has been chosen.
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = True
            buttPullReportP.Enabled = True
            Refresh_lblPeriod()
        End If
    End Sub
    Private Sub cmbYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbYear.Click
        Refresh_lblPeriod()
    End Sub
    ''' <summary>
    ''' The billing period runs from the 19th of the previous month to the 18th of the chosen month.
    ''' For month 3 that is the 19th of month 2 to the 18th of month 3, and month 1 starts on the
    ''' 19th of month 12 of the year before. Val reads the leading number of the month text.
    ''' </summary>
    Private Sub Refresh_lblPeriod()
        If cmbMonth.Text <> "" Then
            If cmbYear.Text <> "" Then
                Dim iM As Integer
                iM = Val(cmbMonth.Text)
                Dim d2 As New Date(sInt(cmbYear.Text), iM, 18)
                Dim d1 As Date = d2.AddMonths(-1)
                d1 = New Date(d1.Year, d1.Month, 19, 0, 0, 0)
                lblNewPeriod.Text = d1.ToShortDateString + " to " + d2.ToShortDateString
            End If
        End If
    End Sub

    Private Sub buttPullReportP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttPullReportP.Click
        If cmbMonth.Text <> "" AndAlso cmbYear.Text <> "" Then
            buttPullReport.Enabled = False
            buttPullReportP.Enabled = False
            pbProgress.Value = 0

            Dim iM As Integer
            iM = Val(cmbMonth.Text)
            ' Uses the same 19th-to-18th period, with oEnd at 23:59:59 on the 18th and oStart at
            ' midnight on the 19th. Running__Type, oWeb and Running__Special keep whatever values
            ' they last had.
            oEnd = New Date(sInt(cmbYear.Text), iM, 18, 23, 59, 59)
            oStart = oEnd.AddMonths(-1)
            oStart = New Date(oStart.Year, oStart.Month, 19, 0, 0, 0)
            ' The maximum equals the last location index, which matches iProgress as
            ' Pull_Report__Arrived sets it.
            pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
            iProgress = 0

            Set_Status("Pulling Report, Please Wait . . .")
            pbProgress.Visible = True

            ' The pull runs off the UI thread, and results return to the form through Invoke.
            Dim myThread As New Threading.Thread(AddressOf Pull_Report__Thread)
            myThread.Start()
        End If
    End Sub
    Private Sub ExportDisputesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportDisputesToolStripMenuItem.Click
        Export_PHASEOUT.v2(gxDisputes, "Disputes", "", "", False, False, False, False)
    End Sub
    Private Sub ExportEverythingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportEverythingToolStripMenuItem.Click
        Export_PHASEOUT.v2(gxSimple, "Billing", MonthName(Val(cmbMonth.Text)) + " " + cmbYear.Text, "", False, True, False, False)
    End Sub
    Private Sub ExportTotalsOnlyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportTotalsOnlyToolStripMenuItem.Click
        ' Hides these three columns only for this export and shows them again afterward.
        gxSimple.RootTable.Columns("Account Name").Visible = False
        gxSimple.RootTable.Columns("Preference").Visible = False
        gxSimple.RootTable.Columns("Total Unlisted").Visible = False

        Export_PHASEOUT.v2(gxSimple, "Billing", MonthName(Val(cmbMonth.Text)) + " " + cmbYear.Text, "", False, True, False, False)

        gxSimple.RootTable.Columns("Account Name").Visible = True
        gxSimple.RootTable.Columns("Preference").Visible = True
        gxSimple.RootTable.Columns("Total Unlisted").Visible = True

    End Sub

    ''' <summary>
    ''' This handler sets Running__Type to 1; the three handlers below set 2, 3 and 3. Types 1 and 3
    ''' are the ones that request monthly disputes for center 9992058 once all locations are pulled.
    ''' If Collect_Dates returns False, nothing starts and the buttons stay disabled.
    ''' </summary>
    Private Sub PullLONOnlyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PullLONOnlyToolStripMenuItem.Click
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = False
            buttPullReportP.Enabled = False
            pbProgress.Value = 0
            If Collect_Dates() Then
                pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
                iProgress = 0

                Set_Status("Pulling Report, Please Wait . . .")
                pbProgress.Visible = True
                oWeb = cbWeb.Checked
                Running__Type = 1
                Running__Special = False
                Dim myThread As New Threading.Thread(AddressOf Pull_Report__Thread)
                myThread.Start()

            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = False
            buttPullReportP.Enabled = False
            pbProgress.Value = 0
            If Collect_Dates() Then
                pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
                iProgress = 0

                Set_Status("Pulling Report, Please Wait . . .")
                pbProgress.Visible = True
                oWeb = cbWeb.Checked
                Running__Type = 2
                Running__Special = False
                Dim myThread As New Threading.Thread(AddressOf Pull_Report__Thread)
                myThread.Start()

            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = False
            buttPullReportP.Enabled = False
            pbProgress.Value = 0
            If Collect_Dates() Then
                pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
                iProgress = 0

                Set_Status("Pulling Report, Please Wait . . .")
                pbProgress.Visible = True
                oWeb = cbWeb.Checked
                Running__Type = 3
                Running__Special = False
                Dim myThread As New Threading.Thread(AddressOf Pull_Report__Thread)
                myThread.Start()

            End If
        End If
    End Sub

    Private Sub PullAdfundOnlyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PullAdfundOnlyToolStripMenuItem.Click
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = False
            buttPullReportP.Enabled = False
            pbProgress.Value = 0
            If Collect_Dates() Then
                pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
                iProgress = 0

                Set_Status("Pulling Report, Please Wait . . .")
                pbProgress.Visible = True
                oWeb = cbWeb.Checked
                Running__Type = 3
                Running__Special = False
                Dim myThread As New Threading.Thread(AddressOf Pull_Report__Thread)
                myThread.Start()

            End If
        End If
    End Sub
    Private Sub frm_Mass_Billing_2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared response event so that replies arriving after the form closes
        ' are no longer delivered to it.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Structure strucProfiles
        Public Title As String
        Public Rate As Double
        Public Call_Types As String
        Public PID As Int64
    End Structure

    Private Structure strucBillingLocs
        Public dCharge, dDiscounted, dSelf As Double

        Public sNotes As String
        Public lCharged, lDiscounted, lSelf, lFree As Int64

        Public Discounted_To_Free As Int64
        Public Charged_To_Free As Int64
        Public Charged_To_Discounted As Int64

        Public LocName As String

        Public lS_Complete As Int64
        Public lS_Cancel As Int64
        Public lS_GOA As Int64
        Public lS_Quote As Int64
        Public lS_Other As Int64
        Public lS_LS_Cat As Int64
        Public lEDU As Int64
        Public lMsg As Int64

        Public lETA As Int64
        Public lCancellation As Int64


    End Structure

    ''' <summary>
    ''' Holds role amounts in Amounts, indexed by role code, plus a seconds total.
    ''' </summary>
    Private Structure strucLoc_Details
        Public Amounts() As Int64
        Public Seconds As Int32
    End Structure

End Class
