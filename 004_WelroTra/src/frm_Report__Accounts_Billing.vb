''' <summary>
''' Pulls an account billing report for a date range, a set of locations and one account from a web
''' service, shows it in a list view, and can send the listed first-column values back to be marked
''' done. Each pull button stores the range, location list, account and request kind in fields, then
''' starts a worker thread. That thread reads those fields, calls the service chosen by
''' IP_Active_Now and uses Invoke to pass the reply to Show_Report on the UI thread. Checking
''' locations rebuilds the account list, while the date links and pay-period box only set the two
''' date pickers.
''' </summary>
Public Class frm_Report__Accounts_Billing
    ''' <summary>
    ''' Count-prefixed, '&lt;'-separated list built by Get_IDs on the UI thread before the Mark as
    ''' Done worker starts, which then sends it.
    ''' </summary>
    Dim sIDs As String
    Dim sLocs As String
    ''' <summary>
    ''' dStart, dEnd and sAcc are set right before a worker thread starts and are read only by that
    ''' thread, so the pickers are never touched off the UI thread.
    ''' </summary>
    Dim dStart As Date
    Dim dEnd As Date
    Dim sAcc As String
    Dim iWhich As Integer  '1 = pull not confirmed, 2 = pull previously confirmed
    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dtp_From.Value = oDefault_Date__Start
        dtp_To.Value = oDefault_Date__End
        Me.Icon = My.Resources.icon_report

        ' *ALL* must stay item 0: Get_Locs tests Items(0) and lvLocations_ItemChecked expects it
        ' first among checked items.
        lvLocations.Items.Add("*ALL*")
        'Prefil Locations
        For g As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, g) = True Then
                lvLocations.Items.Add(Locs.Location(g).Loc_Name)
            End If
        Next
    End Sub
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        Dim iMonth As Byte
        For iMonth = 1 To 12
            ' "Pay Period" names no month, so the loop ends with iMonth at 13 and the dates are
            ' left unchanged. The items are English, so the month names come from the invariant culture.
            If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(iMonth)) > -1 Then Exit For
        Next
        If iMonth > 12 Then Exit Sub
        Dim dTemp As Date = Now
        ' A month later than the current one is taken from last year; in March, an item naming
        ' November gives November of the previous year.
        If iMonth > Now.Month Then dTemp = dTemp.AddYears(-1)
        ' "1st" gives days 1 to 15, "2nd" gives 16 to the month's last day, and anything else the
        ' whole month; for a second half of February 2024 that is the 16th to the 29th.
        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New Date(dTemp.Year, iMonth, 1)
            dtp_To.Value = New Date(dTemp.Year, iMonth, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New Date(dTemp.Year, iMonth, 16)
            dtp_To.Value = New Date(dTemp.Year, iMonth, Date.DaysInMonth(dTemp.Year, iMonth))
        Else
            dtp_From.Value = New Date(dTemp.Year, iMonth, 1)
            dtp_To.Value = New Date(dTemp.Year, iMonth, Date.DaysInMonth(dTemp.Year, iMonth))
        End If

    End Sub

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        ' The title and file label carry the picker dates only, without their times.
        IDSS.Export_PHASEOUT.v2(lvOutput, "Account Billing", "Account Billing - " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "")
    End Sub

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        If cmbAccounts.Text = "" Then
            MessageBox.Show("You must select an account.")
            Exit Sub
        End If
        ' Widens the range to whole days, from midnight on the first date to 23:59:59 on the last.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"
        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPrev.Enabled = False
        buttPrev.Text = "Please Wait.."

        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value
        sAcc = cmbAccounts.Text
        ' Request kind 1 goes to the service as its last argument and also decides in Show_Report
        ' whether an extra column is read.
        iWhich = 1
        Dim t As New Threading.Thread(AddressOf Report_Start)
        t.Start()


    End Sub
    ''' <summary>
    ''' Collects the first-column text of every row that has one; header, spacer and totals rows
    ''' from Show_Report all have empty text and are skipped. Two detail rows "A" and "B" give
    ''' "2&lt;A&lt;B&lt;"; a list holding only blank rows gives "0&lt;". The result is also kept in
    ''' the sIDs field.
    ''' </summary>
    Private Function Get_IDs() As String

        Dim iCount As Integer
        Dim sIDs As String = ""
        Dim z As Integer = -1
        For Each u As ListViewItem In lvOutput.Items
            z += 1
            If lvOutput.Items(z).Text = "" Then Continue For
            sIDs &= lvOutput.Items(z).Text & "<"
            iCount += 1
        Next
        Me.sIDs = iCount & "<" & sIDs
        Return Me.sIDs

    End Function
    ''' <summary>
    ''' Builds the same count-prefixed format from location names. With *ALL* unchecked it takes the
    ''' checked names, which cannot include *ALL*; with *ALL* checked it takes every name but *ALL*.
    ''' Checking "East" and "West" gives "2&lt;East&lt;West&lt;".
    ''' </summary>
    Private Function Get_Locs() As String

        Dim iCount As Byte
        Dim sLocs As String = ""
        Dim iLupe As Integer = 0

        If lvLocations.Items(0).Checked = False Then
            For iLupe = 0 To lvLocations.CheckedItems.Count - 1
                iCount += 1
                sLocs &= lvLocations.CheckedItems(iLupe).Text & "<"
            Next
        Else
            For iLupe = 0 To lvLocations.Items.Count - 1
                If lvLocations.Items(iLupe).Text <> "*ALL*" Then
                    iCount += 1
                    sLocs &= lvLocations.Items(iLupe).Text & "<"
                End If
            Next
        End If
        Me.sLocs = iCount & "<" & sLocs
        Return Me.sLocs

    End Function
    ''' <summary>
    ''' Runs on a worker thread. When IP_Active_Now is 2 no service is called, so tseOut stays empty
    ''' and Show_Report only clears the list.
    ''' </summary>
    Private Sub Report_Start()

        Dim tseOut As String = ""
        Try
        Select Case iWhich
            Case 1
                Select Case IP_Active_Now
                    Case 2
                    Case 0
                        tseOut = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Pulsar_Billing("YOUR_SERVICE_KEY", dStart, dEnd, sLocs, sAcc, 1)
                    Case 1
                        tseOut = My.WebServices.WelroTra_alsaVan_b_Service1.Report__Pulsar_Billing("YOUR_SERVICE_KEY", dStart, dEnd, sLocs, sAcc, 1)
                End Select
            Case 2
                Select Case IP_Active_Now
                    Case 2
                    Case 0
                        tseOut = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Pulsar_Billing("YOUR_SERVICE_KEY", dStart, dEnd, sLocs, sAcc, 2)
                    Case 1
                        tseOut = My.WebServices.WelroTra_alsaVan_b_Service1.Report__Pulsar_Billing("YOUR_SERVICE_KEY", dStart, dEnd, sLocs, sAcc, 2)
                End Select
        End Select
            ' Invoke blocks this thread until Report_Finished has run on the UI thread.
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), tseOut)
        Catch
            ' If the form has closed, it leaves silently instead of showing a message. An
            ' InvalidOperationException from Invoke, raised if the form closes after this check,
            ' is swallowed so the thread ends quietly.
            If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Try
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex As InvalidOperationException
            End Try
        End Try

    End Sub
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    ''' <summary>
    ''' Runs on the UI thread. The buttons are restored and the second tab selected even when
    ''' Show_Report throws.
    ''' </summary>
    Public Sub Report_Finished(ByVal sData As String)
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPrev.Enabled = True
        buttPrev.Text = "Pull Previously Confirmed"
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)

    End Sub
    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPrev.Enabled = True
        buttPrev.Text = "Pull Previously Confirmed"
        buttPullReport.Text = "Pull Report"
    End Sub
    ''' <summary>
    ''' The reply holds account blocks split by "oo45Pf". Each block starts with a heading field,
    ''' followed by records of six fields split by "hg95ks", or seven when iWhich is 2. Both loops
    ''' end only when their string is empty, so they rely on each Cut call consuming text from it.
    ''' </summary>
    Public Sub Show_Report(ByVal sData As String)

        lvOutput.Items.Clear()
        Dim iCount As Integer = 0
        Dim sAcc As String = ""
        Dim dAmount As Double = 0
        Dim dAmount2 As Double = 0
        Dim dCurrent As Double = 0
        Dim dCurrent2 As Double = 0

        Do While sData <> ""
            dAmount = 0
            dAmount2 = 0
            dCurrent = 0
            dCurrent2 = 0
            sAcc = Cut(sData, "oo45Pf")
            iCount += 1
            Dim lvi As New ListViewItem
            lvi.Text = ""
            ' The heading goes in the second column on a MintCream row, with empty first-column
            ' text so Get_IDs skips it.
            lvi.SubItems.Add(Cut(sAcc, "hg95ks"))
            lvOutput.Items.Add(lvi).BackColor = Color.MintCream


            lvi = New ListViewItem
            lvi.Text = ""
            lvOutput.Items.Add(lvi)

            Do While sAcc <> ""
                lvi = New ListViewItem
                lvi.Text = Cut(sAcc, "hg95ks")
                lvi.SubItems.Add(Cut(sAcc, "hg95ks"))
                lvi.SubItems.Add(Cut(sAcc, "hg95ks"))
                lvi.SubItems.Add(Cut(sAcc, "hg95ks"))
                ' Val yields 0 for text that does not start with a number, so such a field shows
                ' as a blank cell and adds nothing to the total. Amounts 10 and 0 show "$10.00"
                ' and a blank cell, with a block total of 10, formatted in the current culture's
                ' currency.
                dCurrent = Val(Cut(sAcc, "hg95ks"))
                dAmount += dCurrent
                If dCurrent = 0 Then
                    lvi.SubItems.Add("")
                Else
                    lvi.SubItems.Add(String.Format("{0:c}", dCurrent))
                End If
                dCurrent2 = Val(Cut(sAcc, "hg95ks"))
                dAmount2 += dCurrent2
                If dCurrent2 = 0 Then
                    lvi.SubItems.Add("")
                Else
                    lvi.SubItems.Add(String.Format("{0:c}", dCurrent2))
                End If
                ' This reads the iWhich value set at pull time, so the extra column appears only
                ' for previously confirmed pulls.
                If iWhich = 2 Then lvi.SubItems.Add(Cut(sAcc, "hg95ks"))

                lvOutput.Items.Add(lvi).BackColor = Color.LightCyan
            Loop

            lvi = New ListViewItem
            lvi.Text = ""
            lvOutput.Items.Add(lvi)

            lvi = New ListViewItem
            lvi.Text = ""
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")

            lvi.SubItems.Add("Totals:")
            If dAmount = 0 Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(String.Format("{0:c}", dAmount))
            End If
            If dAmount2 = 0 Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(String.Format("{0:c}", dAmount2))
            End If
            ' The totals row puts "Totals:" in the fourth column so the two sums line up under
            ' their amount columns.
            lvOutput.Items.Add(lvi).BackColor = Color.LightPink
            lvi = New ListViewItem
            lvi.Text = ""
            lvOutput.Items.Add(lvi)
        Loop

    End Sub

    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Last seven days counts today plus the six before it; on March 10 this gives March 4 to
        ' March 10.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' AddMonths(-1) carries the year back as well, so in January this gives all of the
        ' previous December.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
    ''' <summary>
    ''' Rebuilds the account list from the checked locations and keeps whatever account text was
    ''' typed before.
    ''' </summary>
    Private Sub lvLocations_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvLocations.ItemChecked
        Dim sAcc As String = cmbAccounts.Text
        Dim iLupe As Integer
        Dim iLupe2 As Integer
        ' Index 0 is an unused placeholder; location IDs are stored from index 1, matching the
        ' loops below.
        Dim iLoc() As Single = {0}

        If lvLocations.CheckedItems.Count = 0 Then
            cmbAccounts.Items.Clear()
            Exit Sub
        End If

        ' *ALL* is added first in Load, so when it is checked it is CheckedItems(0) and every
        ' location is taken.
        If lvLocations.CheckedItems(0).Text <> "*ALL*" Then
            For iLupe2 = 0 To lvLocations.CheckedItems.Count - 1
                For iLupe = 1 To Locs.Location.GetUpperBound(0)
                    If Locs.Location(iLupe).Loc_Name = lvLocations.CheckedItems(iLupe2).Text Then
                        ReDim Preserve iLoc(iLoc.GetUpperBound(0) + 1)
                        iLoc(iLoc.GetUpperBound(0)) = Locs.Location(iLupe).ID_Num
                        Exit For
                    End If
                Next
            Next
        Else
            ReDim iLoc(Locs.Location.GetUpperBound(0))
            For iLupe2 = 1 To Locs.Location.GetUpperBound(0)
                iLoc(iLupe2) = Locs.Location(iLupe2).ID_Num
            Next
        End If

        cmbAccounts.Items.Clear()
        For iLupe = 0 To Acc.GetUpperBound
            ' Accounts of the Light_Billings type are left out, and a name already listed is not
            ' added twice.
            If Acc.Accounts(iLupe).Account_Type = Acc_v5.Account_Types.Light_Billings Then Continue For
            If cmbAccounts.Items.Contains(Acc.Accounts(iLupe).Account_Name) Then Continue For
            For iLupe2 = 1 To iLoc.GetUpperBound(0)
                If Acc.Accounts(iLupe).Loc_ID__OLD = iLoc(iLupe2) Then Exit For
            Next
            ' Exit For leaves iLupe2 within bounds only on a match. With iLoc = {0, 4, 7},
            ' location 7 stops at 2 and is added, while location 5 runs the loop to 3 and is
            ' skipped.
            If iLupe2 <= iLoc.GetUpperBound(0) Then cmbAccounts.Items.Add(Acc.Accounts(iLupe).Account_Name)
        Next
        ' The text captured before Items.Clear is written back, so the prior account name stays
        ' shown even if it is no longer listed.
        cmbAccounts.Text = sAcc

    End Sub
    ''' <summary>
    ''' Same flow as Pull Report with request kind 2, except that no account is required, so sAcc
    ''' may be empty.
    ''' </summary>
    Private Sub buttPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPrev.Click

        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"

        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPrev.Enabled = False
        buttPrev.Text = "Please Wait.."

        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value
        sAcc = cmbAccounts.Text
        iWhich = 2
        Dim t As New Threading.Thread(AddressOf Report_Start)
        t.Start()
    End Sub
    ''' <summary>
    ''' Runs on a worker thread and sends sIDs. When IP_Active_Now is 2 no call is made, bReply
    ''' stays False and the user sees "Error Updating".
    ''' </summary>
    Private Sub Report_Start_Done()
        Dim bReply As Boolean = False
        Try
            Select Case IP_Active_Now
                Case 0
                    bReply = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Pulsar_Billing_Done("YOUR_SERVICE_KEY", sIDs)
                Case 1
                    bReply = My.WebServices.WelroTra_alsaVan_b_Service1.Report__Pulsar_Billing_Done("YOUR_SERVICE_KEY", sIDs)
                Case 2
            End Select

            ' The reply travels as "True" or "False" through the String-typed delegate and is
            ' converted back to Boolean when passed to Report_Finished_Done.
            Me.Invoke(New Report_Finished_Delegate( _
          Sub(p1)
              Report_Finished_Done(p1)
          End Sub), CStr(bReply))
        Catch
            If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Try
            Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            ' The error path restores both the pull buttons and the Done button.
            Me.Invoke(New MethodInvoker( _
          Sub()
              tsbuttDone.Enabled = True
              tsbuttDone.Text = "Mark as Done"
          End Sub))
            Catch ex As InvalidOperationException
            End Try
        End Try

    End Sub
    Public Sub Report_Finished_Done(ByVal updated As Boolean)
        If updated = True Then
            MessageBox.Show("Updated")
        Else
            MessageBox.Show("Error Updating")
        End If
        tsbuttDone.Enabled = True
        tsbuttDone.Text = "Mark as Done"
    End Sub

    ''' <summary>
    ''' Get_IDs reads the list view here on the UI thread, so sIDs is ready before the worker that
    ''' sends it starts.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttDone.Click
        If lvOutput.Items.Count = 0 Then Exit Sub
        tsbuttDone.Enabled = False
        tsbuttDone.Text = "Please Wait.."
        sIDs = Get_IDs()
        Dim t As New Threading.Thread(AddressOf Report_Start_Done)
        t.Start()
    End Sub

    Private Sub cmbAccounts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccounts.SelectedIndexChanged

    End Sub

    Private Sub lvLocations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvLocations.SelectedIndexChanged

    End Sub
End Class
