' Form code for a billing panel that edits per-account profile slots and pulls per-location usage
' totals for a chosen period. In the profile grid, each row holds up to six profile IDs in columns
' P1 to P6 with their titles beside them. Right-click menus fill, shift and clear these slots, and
' the save button flattens them into a single string kept on the profile titled "11". A report
' pull is a chain of server requests: the queued PADD hosts go first, then one master account per
' request. Each response handler adds its counts into Loc_Totals and then sends the next request,
' until Pull_Report__Finished re-enables the button.
Imports System.Linq.Expressions
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.PADD
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Loggingx
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.GridEX.EditControls
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports WelroTra.PRIRELOR.Phones
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Sim

Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form


#Region "Profile Manager"

    ''' <summary>
    ''' Builds the Add and Remove submenus from My_Profile_List. It skips untitled profiles and the
    ''' "11" profile, which stores the saved assignments instead of being offered as a choice.
    ''' </summary>
    Private Sub gxSProfiles_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSProfiles.MouseUp
        If gxSProfiles.SelectedItems.Count = 0 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            Dim cMenu As New ContextMenu
            Dim Main_Add As New MenuItem("Add Profile")
            Dim Main_Remove As New MenuItem("Remove Profile")

            Dim temp As MenuItem
            For Each i In My_Profile_List
                If i.Title = "" Then Continue For
                If i.Title = "11" Then Continue For
                ' The item's Name carries "A" or "R" plus the profile AutoNum. The handlers strip
                ' this first character to get the ID back, so the prefix must stay one character
                ' long.
                temp = New MenuItem(i.Title, AddressOf menu_Add_Profile) : temp.Name = "A" & i.AutoNum
                Main_Add.MenuItems.Add(temp)
                temp = New MenuItem(i.Title, AddressOf menu_Remove_Profile) : temp.Name = "R" & i.AutoNum
                Main_Remove.MenuItems.Add(temp)
            Next
            cMenu.MenuItems.Add(Main_Add)
            cMenu.MenuItems.Add(Main_Remove)

            cMenu.MenuItems.Add("Clear", AddressOf menu_Clear_Profile)

            cMenu.Show(sender, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Puts the profile into the first empty slot of each selected row. A slot counts as empty when
    ''' it holds "" or "0". If the profile is already in any earlier slot the row is left as it is,
    ''' and a row whose six slots are full is left unchanged.
    ''' </summary>
    Private Sub menu_Add_Profile(sender As MenuItem, e As EventArgs)
        Dim oPAID As Long = mod_General.sLong(sender.Name.Substring(1).Trim)

        Dim x As Integer
        For Each i In gxSProfiles.GetRows
            If i.Selected Then
                x = 1
                ' The loop runs x = 1 to 6. The exit at 7 matches the six P and Profile column
                ' pairs.
                Do Until x = 7
                    If mod_General.sLong(i.Cells("P" & x).Text) = oPAID Then Exit Do

                    If i.Cells("P" & x).Text = "" Or i.Cells("P" & x).Text = "0" Then
                        i.BeginEdit()
                        i.Cells("P" & x).Value = oPAID
                        i.Cells("Profile " & x).Value = sender.Text
                        i.EndEdit()
                        Exit Do
                    End If

                    x += 1
                Loop
            End If
        Next
    End Sub
    ''' <summary>
    ''' Blanks all six ID and title slots on every selected row, whatever they hold.
    ''' </summary>
    Private Sub menu_Clear_Profile(sender As MenuItem, e As EventArgs)
        Dim x As Integer
        For Each i In gxSProfiles.GetRows
            If i.Selected Then
                x = 1
                Do Until x = 7
                    i.BeginEdit()
                    i.Cells("P" & x).Value = ""
                    i.Cells("Profile " & x).Value = ""
                    i.EndEdit()
                    x += 1
                Loop
            End If
        Next
    End Sub
    ''' <summary>
    ''' Removes the profile from each selected row and shifts later slots down so filled slots stay
    ''' packed from P1. Example: slots A, B, C with B removed (x = 2) copy C into slot 2 and slot 4
    ''' (empty) into slot 3, and so on up to 6, then blank slot 6.
    ''' </summary>
    Private Sub menu_Remove_Profile(sender As MenuItem, e As EventArgs)
        Dim oPAID As Long = sender.Name.Substring(1).Trim

        Dim x, z As Integer
        For Each i In gxSProfiles.GetRows
            If i.Selected Then
                x = 1
                Do Until x = 7
                    If mod_General.sLong(i.Cells("P" & x).Text) = oPAID Then

                        i.BeginEdit()
                        i.Cells("P" & x).Value = ""
                        i.Cells("Profile " & x).Value = ""
                        i.EndEdit()

                        ' Each slot z is copied into z - 1 by its Text. The moved values therefore
                        ' arrive as strings, not as the Long that menu_Add_Profile stores.
                        For z = x + 1 To 6
                            i.BeginEdit()
                            i.Cells("P" & z - 1).Value = i.Cells("P" & z).Text
                            i.Cells("Profile " & z - 1).Value = i.Cells("Profile " & z).Text
                            i.EndEdit()
                        Next

                        i.BeginEdit()
                        i.Cells("P" & 6).Value = ""
                        i.Cells("Profile " & 6).Value = ""
                        i.EndEdit()
                        Exit Do
                    End If
                    x += 1
                Loop
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds the account whose ID matches the combo's SelectedValue and shows it. If none matches,
    ''' Selected_BAccount keeps its previous value.
    ''' </summary>
    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        Dim sel_ID As String = cmbAccount.SelectedValue
        For Each i In My_Accounts
            If i.ID = sel_ID Then
                Selected_BAccount = i
                Show_Account()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Serialises every grid row as its ID followed by its six slots, each followed by the field
    ''' separator, and then closes the row with the row terminator. Example: ID 5 with only P1 = 12
    ''' gives ID, 12, then five empty fields.
    ''' </summary>
    Private Sub buttSaveProAss_Click(sender As Object, e As EventArgs) Handles buttSaveProAss.Click
        Dim agg As String = ""

        Dim tm As String
        Dim x As Integer
        Dim found_one As Boolean
        For Each i In gxSProfiles.GetRows
            tm = i.Cells("ID").Text & "oo45Pf"
            found_one = False
            x = 1
            Do Until x = 7
                If i.Cells("P" & x).Text <> "" Then found_one = True
                tm &= i.Cells("P" & x).Text & "oo45Pf"
                x += 1
            Loop
            tm &= "yq8Hfx"

            ' Rows with all six slots empty are left out of the saved string entirely, not written
            ' with empty fields.
            If found_one Then agg &= tm
        Next

        ' The string is stored on the "11" profile's Call_Types and sent under that profile's
        ' AutoNum. Nothing is sent if no profile has that title.
        For Each i In My_Profile_List
            If i.Title = "11" Then
                i.Call_Types = agg
                IDSS.WCF_Engine.Send_Data__Phaseout(9070, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, {"11", agg, "0"}, {i.AutoNum}, Nothing)
                Exit For
            End If
        Next
    End Sub


#End Region

#Region "Pull Report"

    ''' <summary>
    ''' Resets every per-run total and list before the request chain starts, because the response
    ''' handlers only add to them. The button stays disabled until Pull_Report__Finished runs.
    ''' </summary>
    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        If cmbMonth.Text = "" Then Exit Sub

        buttPullReport.Enabled = False

        pbProgress.Value = 0
        If Collect_Dates() Then
            ' The progress maximum is the count of all master accounts. The queue built in
            ' Pull_Report__Thread may hold fewer, since it only takes accounts that have
            ' locations.
            pbProgress.Maximum = MA_Mgr.Master_Accounts.Count
            iProgress = 0
            Set_Status("Pulling Report, Please Wait . . .")
            pbProgress.Visible = True
            oWeb = False
            Self_Disp_Totals.Clear()
            Running__Type = 0
            Running__Special = False
            Loc_Totals.Clear()
            lvNoLocs.Items.Clear()
            Total_Count = 0
            Total_Owed = 0
            Pull_Report__Thread()
        End If
    End Sub
    Private Function Collect_Dates() As Boolean
        ' Holding Shift switches to a typed date range. Returning False re-enables the button that
        ' the caller disabled, also when the text typed is not a date.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Try
                oStart = InputBox("Enter Start Date", "Special Date Range") & " 00:00:00"
                oEnd = InputBox("Enter End Date", "Special Date Range") & " 23:59:59"
            Catch ex As InvalidCastException
                buttPullReport.Enabled = True
                Return False
            End Try

            If MessageBox.Show("Is this correct?" & vbCrLf & oStart.ToShortDateString & " - " & oEnd.ToShortDateString, "Special Date Range", MessageBoxButtons.YesNoCancel) <> System.Windows.Forms.DialogResult.Yes Then
                buttPullReport.Enabled = True
                Return False
            End If
            Text = "Billing Control Panel - " & oStart.ToShortDateString & " - " & oEnd.ToShortDateString
        Else
            ' Val reads the leading number of the month text. Example: month 2, year 2024 gives
            ' 2/1/2024 00:00:00 to 2/29/2024 23:59:59.998. The strings are built month first and
            ' then converted to dates.
            oStart = (Val(cmbMonth.Text) & "/1/" & cmbYear.Text) & " 00:00:00"
            oEnd = (oStart.Month & "/" & Date.DaysInMonth(oStart.Year, oStart.Month) & "/" & oStart.Year) & " 23:59:59.998"
            ' The window title uses the month text from its fourth character on, so the month
            ' entry needs at least three characters before its name.
            Text = "Billing Control Panel - " & cmbMonth.Text.Substring(3).Trim
        End If

        Return True
    End Function

    ''' <summary>
    ''' Linear search of PADD_Hosts by master account ID. Returns Nothing when no host matches.
    ''' </summary>
    Private Function get_PADD_Host(ma_id As Long) As PADD_Host__Detail
        For Each i In PADD_Hosts
            If i.MA_Host_ID = ma_id Then Return i
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Continues the single-location chain started by Pull_Report__Arrived. It requests the next
    ''' queued master account with code 8020 over oStart to oEnd, or finishes the run when the queue
    ''' is empty.
    ''' </summary>
    Private Sub Pull_Report__Next()
        If MAs_To_Pull.Count = 0 Then
            Pull_Report__Finished()
        Else
            Dim tm As Long = MAs_To_Pull.Dequeue
            Dim ph = get_PADD_Host(tm)

            WCF_Engine.SendData(8020, WCF_Engine.Sections.Advanced, 0, my_page_id, {Date_TS.get_SDT(oStart), Date_TS.get_SDT(oEnd)}, {tm}, Nothing)
        End If

        Refresh_Simple()
    End Sub
    ''' <summary>
    ''' Decides the next request of a full pull. Queued PADD hosts go first, each as an 8040 request
    ''' with its compiled value. Master accounts follow, one 8020 request each. Because the
    ''' master-account queue is checked first, an empty account queue ends the run even if PADD
    ''' hosts remain.
    ''' </summary>
    Private Sub Pull_Report__Next_MA()
        If MAs_To_Pull.Count = 0 Then
            Pull_Report__Finished()
        ElseIf topull_PADD.Count > 0 Then
            WCF_Engine.SendData(8040, WCF_Engine.Sections.Advanced, 0, my_page_id, {Date_TS.get_SDT(oStart), Date_TS.get_SDT(oEnd), topull_PADD.Dequeue.Compile()}, Nothing, Nothing)
        Else
            Dim tm As Long = MAs_To_Pull.Dequeue
            Dim ph = get_PADD_Host(tm)
            WCF_Engine.SendData(8020, WCF_Engine.Sections.Advanced, 0, my_page_id, {Date_TS.get_SDT(oStart), Date_TS.get_SDT(oEnd)}, {tm}, Nothing)
        End If

        Refresh_Simple()
    End Sub

    ''' <summary>
    ''' Returns the running total for a location, creating and registering a zeroed one on first
    ''' use. Amounts has indexes 0 to 1000, and rates are used directly as indexes, so a rate above
    ''' 1000 raises an exception in the caller's Try.
    ''' </summary>
    Private Function get_Loc_Total(locID As Long) As Loc_Detail
        For Each i In Loc_Totals
            If i.Loc_ID = locID Then Return i
        Next

        Dim tm As New Loc_Detail
        tm.Loc_ID = locID
        ReDim tm.Amounts(1000)
        For i = 0 To 1000
            tm.Amounts(i) = 0
        Next
        tm.Seconds = 0
        tm.Call_Count = 0
        tm.Roll_To = ""
        tm.Sec_Total = 0
        Loc_Totals.Add(tm)
        Return tm
    End Function
    ''' <summary>
    ''' Parses a master-account response. Each record is a location number followed by rate and
    ''' quantity pairs. The counts are added into that location's Loc_Detail, and then the next
    ''' request of the chain is sent.
    ''' </summary>
    Private Sub Pull_Report__MA_Arrived(sData As String, MA_ID As Long)
        Try
            Dim ParentRow, ChildRow As String
            Dim Loc_Num As Long

            Dim iLoc As Loc_Detail
            Dim iLTA As Location__Detail
            Dim iRate, iQty As Integer

            Dim running_special As Boolean = Running__Special
            Dim running_type As Integer = Running__Type

            ' Progress shows how many master accounts are still queued, not how many are done.
            iProgress = MAs_To_Pull.Count
            Load_Update()

            Do Until String.IsNullOrEmpty(sData)
                ParentRow = Cut(sData, "L[zb`")

                Loc_Num = mod_General.sLong(Cut(ParentRow, "Z(4"))
                iLTA = Locations.Get_Location(Loc_Num)
                ' A location number the local list doesn't know skips that whole record, pairs
                ' included, after copying the number to the clipboard and showing it.
                If IsNothing(iLTA) Then
                    Clipboard.SetText(Loc_Num.ToString)
                    MessageBox.Show(Loc_Num & " is missing, this has been saved to your clipboard so you can paste it in an email")
                Else
                    iLoc = get_Loc_Total(iLTA.Loc_ID)

                    ChildRow = Cut(ParentRow, "Z(4")
                    Do Until String.IsNullOrEmpty(ChildRow)
                        iRate = Cut(ChildRow, "<")
                        iQty = Cut(ChildRow, "<")

                        ' Rates 0 and 3, and any rate not named below, count as self-dispatch.
                        ' Rate 8 counts as EDU and rate 4 as input. Example: pair 8 and 5 adds 5
                        ' to EDU_Count and to Amounts(8).
                        If iRate = 0 Or iRate = 3 Then
                            iLoc.Self_Dispatch_Count += iQty
                        ElseIf iRate = 8 Then
                            iLoc.EDU_Count += iQty
                        ElseIf iRate = 4 Then
                            iLoc.Input_Count += iQty
                        ElseIf iRate = 888 Then
                            iLoc.SMS_Count += iQty
                            Continue Do
                        Else
                            iLoc.Self_Dispatch_Count += iQty
                        End If
                        iLoc.Amounts(iRate) += iQty
                    Loop
                End If
            Loop

            ' Each response triggers the next request. If parsing throws, the exception is logged
            ' and no further request is sent, so Pull_Report__Finished does not run and the button
            ' stays disabled.
            Pull_Report__Next_MA()
        Catch ex As Exception
            Logger.Record(ex, "Pull_Report__MA_Arrived", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Handles a single-location response. The location is taken from the front of
    ''' Locations_To_Pull, so responses must arrive in the order their requests were queued. Unlike
    ''' the master-account parser, the data here is one level of rate and quantity pairs with no SMS
    ''' case.
    ''' </summary>
    Private Sub Pull_Report__Arrived(s As String, Optional Continue_With_Next As Boolean = True)
        Try
            Dim LTA As String = Locations_To_Pull.Dequeue
            Dim iLoc As Location__Detail = Locations.Get_Location(LTA)
            ' An unknown location is thrown, logged by the Catch, and ends this handler without
            ' continuing the chain.
            If IsNothing(iLoc) Then Throw New Exception("Missing Location: " & LTA)

            Dim row As String
            Dim rate, qty As Integer
            Dim tmp As Loc_Detail


            Dim running_special As Boolean = Running__Special
            Dim running_type As Integer = Running__Type

            iProgress = Locations_To_Pull.Count

            tmp = get_Loc_Total(iLoc.Loc_ID)

            Load_Update()
            row = Cut(s, "L[zb`")
            Do Until String.IsNullOrEmpty(row)
                rate = Cut(row, "<")
                qty = Cut(row, "<")

                If rate = 0 Or rate = 3 Then
                    tmp.Self_Dispatch_Count += qty
                ElseIf rate = 8 Then  'EDU
                    tmp.EDU_Count += qty
                ElseIf rate = 4 Then  'Input Hold
                    tmp.Input_Count += qty
                Else
                    tmp.Self_Dispatch_Count += qty
                End If
                tmp.Amounts(rate) += qty
            Loop
            Refresh_Simple()
            Beep()
            If Continue_With_Next Then Pull_Report__Next()
        Catch ex As Exception
            Logger.Record(ex, "Pull Report", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Queues each distinct master account that has at least one location, and every PADD host with
    ''' its Total reset to zero, then sends the first request. MAs_To_Pull is not cleared here, and
    ''' the Contains check only stops duplicates within the queue.
    ''' </summary>
    Private Sub Pull_Report__Thread()
        Locations_To_Pull.Clear()

        For Each i In Locations.Loc_List
            If Not MAs_To_Pull.Contains(i.MA_ID) Then
                MAs_To_Pull.Enqueue(i.MA_ID)
            End If
        Next

        For Each i In PADD_Hosts
            i.Total = 0
            topull_PADD.Enqueue(i)
        Next

        Pull_Report__Next_MA()
    End Sub
    ''' <summary>
    ''' Ends a run by hiding progress and re-enabling the button. If any entries were added to
    ''' lvNoLocs, it switches to the tab that shows them.
    ''' </summary>
    Private Sub Pull_Report__Finished()
        Set_Status("Pulling Report Completed: " & Now.ToLongDateString & " " & Now.ToLongTimeString)
        pbProgress.Visible = False
        buttPullReport.Enabled = True

        If lvNoLocs.Items.Count > 0 Then
            TabControl1.SelectTab(TabPage3)
        End If
    End Sub

#End Region


    Private Sub gxCats_Avail_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxCats_Avail.FormattingRow

    End Sub

    Private Sub cmbMonth_Click(sender As Object, e As EventArgs) Handles cmbMonth.Click

    End Sub
    Private Sub cmbMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonth.SelectedIndexChanged
        If cmbMonth.Text <> "" Then
            buttPullReport.Enabled = True
            Refresh_lblPeriod()
        End If
    End Sub
    Private Sub cmbYear_Click(sender As Object, e As EventArgs) Handles cmbYear.Click
        Refresh_lblPeriod()
    End Sub
    ''' <summary>
    ''' Shows the billing period as the 19th of the previous month through the 18th of the chosen
    ''' month. Example: month 1 of 2024 shows 12/19/2023 to 1/18/2024. This label is separate from
    ''' the calendar-month range that Collect_Dates uses for the pull.
    ''' </summary>
    Private Sub Refresh_lblPeriod()
        If cmbMonth.Text <> "" AndAlso cmbYear.Text <> "" Then

            Dim Month_int As Integer = Val(cmbMonth.Text)

            Dim Final_Date As Date = New Date(sInt(cmbYear.Text), Month_int, 18)
            Dim Start_Date As Date = Final_Date.AddMonths(-1)
            Start_Date = New Date(Start_Date.Year, Start_Date.Month, 19, 0, 0, 0)

            lblNewPeriod.Text = Start_Date.ToShortDateString & " to " & Final_Date.ToShortDateString
        End If
    End Sub

    ''' <summary>
    ''' Detaches the response handler so server responses stop calling into this form after it
    ''' closes.
    ''' </summary>
    Private Sub frm_Mass_Billing_2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub ExportTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportTotalsToolStripMenuItem.Click
        ' The export title uses the month name from the leading number of the month text, followed
        ' by the year.
        Export_PHASEOUT.v2(gxSimple, "Billing", MonthName(Val(cmbMonth.Text)) & " " & cmbYear.Text, "", False, True, False, False)
    End Sub

    Private Sub gxSimple_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSimple.FormattingRow
    End Sub

    ''' <summary>
    ''' Builds the row menu. A single selection needs a matching account setting, or no menu appears
    ''' at all. With multiple rows selected, the header reads "Multiple Selected" and Analyze and
    ''' Run Billing are disabled, since both act only on the first selected row.
    ''' </summary>
    Private Sub gxSimple_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSimple.MouseUp
        If gxSimple.SelectedItems.Count = 0 Then Exit Sub

        Dim LTA As String = gxSimple.GetRow.Cells("Location").Value
        Dim ma_set As Billing.Billing_Account__Detail

        Dim header As String

        If gxSimple.SelectedItems.Count > 1 Then
            header = "Multiple Selected"
            ma_set = Nothing
        Else
            ma_set = get_Account_Setting(gxSimple.GetRow.Cells("Account ID").Value)
            If IsNothing(ma_set) Then Exit Sub
            header = ma_set.Name
        End If


        Dim cStat, cBpref, cFpref As MenuItem
        Dim CMenu As New ContextMenu

        CMenu.MenuItems.Add("Update " & header).Enabled = False
        CMenu.MenuItems.Add("-")

        cStat = New MenuItem("Status")
        cStat.MenuItems.Add("Doesn't Use Pulsar", AddressOf menu__Update_Status)
        cStat.MenuItems.Add("Shutdown", AddressOf menu__Update_Status)
        cStat.MenuItems.Add("Active", AddressOf menu__Update_Status)
        cStat.MenuItems.Add("Defaulted", AddressOf menu__Update_Status)
        cStat.MenuItems.Add("Test Location", AddressOf menu__Update_Status)
        CMenu.MenuItems.Add(cStat)

        cBpref = New MenuItem("Billing Pref (Master Account)")
        ' The per-location preference submenu is named after the current row's Location, even when
        ' several rows are selected.
        cFpref = New MenuItem("Billing Pref: " & LTA)
        cBpref.MenuItems.Add("'Add New Pref'", AddressOf menu__Billing_Pref__Custom)

        ' Every billing type appears in both the master-account and the per-location preference
        ' submenus, each wired to its own handler.
        For Each i In Me.Billing_Types
            cBpref.MenuItems.Add(i, AddressOf menu__Billing_Pref)
            cFpref.MenuItems.Add(i, AddressOf menu__Billing_Pref_Loc)
        Next
        CMenu.MenuItems.Add(cBpref)
        CMenu.MenuItems.Add(cFpref)
        CMenu.MenuItems.Add("Notes", AddressOf menu__Notes)
        CMenu.MenuItems.Add("Contact Name", AddressOf menu__Contact_Name)
        CMenu.MenuItems.Add("Contact Number", AddressOf menu__Contact_Number)
        CMenu.MenuItems.Add("Contact Email", AddressOf menu__Contact_Email)
        CMenu.MenuItems.Add("Rates", AddressOf menu__Rates)

        CMenu.MenuItems.Add("-")

        If gxSimple.SelectedItems.Count > 1 Then
            CMenu.MenuItems.Add("Analyze").Enabled = False
            CMenu.MenuItems.Add("Run Billing").Enabled = False
        Else
            CMenu.MenuItems.Add("Analyze", AddressOf menu__Analyze)
            CMenu.MenuItems.Add("Run Billing", AddressOf menu__Run_Billing)
        End If
        CMenu.MenuItems.Add("Call Search", AddressOf menu__Call_Search)
        CMenu.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Opens call search on the pulled oStart to oEnd range, using billing dates. The master
    ''' account comes from the current row and the location from the first selected row.
    ''' </summary>
    Private Sub menu__Call_Search(sender As Object, e As EventArgs)
        If gxSimple.SelectedItems.Count = 0 Then Exit Sub
        Dim ma = MA_Mgr.Get_MA(gxSimple.GetRow.Cells("Master Account").Value)
        If IsNothing(ma) Then Exit Sub
        Dim nLoc As New frm_CallSearch_Cloud.Target_Settings__Detail With {
            .Date_Use_Billing = True,
            .DT_End = oEnd,
            .DT_Start = oStart,
            .MA_ID = ma.AutoNum,
            .Loc_ID = gxSimple.SelectedItems(0).GetRow.Cells("Loc ID").Value
        }
        Dim nForm As New frm_CallSearch_Cloud(nLoc) With {.Visible = True}
        nForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Re-runs billing for one location. Its old totals are removed, so get_Loc_Total starts it
    ''' from zero when the response arrives. Its name is queued before the 8000 request so that
    ''' Pull_Report__Arrived can match the response to it.
    ''' </summary>
    Private Sub menu__Run_Billing()
        If gxSimple.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Long = gxSimple.SelectedItems(0).GetRow.Cells("Loc ID").Value
        Dim iLoc As Location__Detail = Locations.Get_Location(ID)

        Dim iLTA As Loc_Detail = get_Loc_Total(iLoc.Loc_ID)

        Loc_Totals.Remove(iLTA)
        Locations_To_Pull.Enqueue(iLoc.Loc_Name)
        IDSS.WCF_Engine.Send_Data__Phaseout(8000, ID, IDSS.WCF_Engine.Sections.Advanced, my_page_id, {Date_TS.get_SDT(oStart), Date_TS.get_SDT(oEnd)}, {iLoc.Loc_ID, iLoc.MA_ID}, Nothing)
    End Sub

    ''' <summary>
    ''' Sends an analyze request, code 6000, for the first selected location's ID with the single
    ''' argument "2".
    ''' </summary>
    Private Sub menu__Analyze()
        If gxSimple.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Long = gxSimple.SelectedItems(0).GetRow.Cells("Loc ID").Value


        WCF_Engine.Send_Data__Phaseout(6000, ID, WCF_Engine.Sections.Advanced, my_page_id, {"2"}, {ID}, Nothing)
    End Sub

End Class
