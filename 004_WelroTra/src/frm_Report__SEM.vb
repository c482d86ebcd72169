''' <summary>
''' Pulls a search-engine-marketing calls report for a chosen date range and set of locations from a
''' web service, then shows the parsed rows in lvOutput. buttPullReport_Click checks the input and
''' saves the location string and both dates into the fields sLocs, dStart and dEnd. It then starts
''' a worker thread that runs Report_Start. Report_Start calls the primary or backup service
''' depending on IP_Active_Now, and uses Invoke to hand the result back to the UI thread:
''' Report_Finished runs Show_Report, and Report_Error only restores the button. Link labels and
''' cmbPP fill the two date pickers with preset ranges.
''' </summary>
Public Class frm_Report__SEM

    ''' <summary>
    ''' Defaults to the whole previous calendar month; on 15 March this gives 1 Feb 00:00:00 to 28
    ''' or 29 Feb 23:59:59, and in January AddMonths rolls back to December of the prior year.
    ''' </summary>
    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        Me.Icon = My.Resources.icon_report

        ' "*ALL*" must stay at index 0 because Get_Locs tests Items(0) to decide whether every
        ' location is sent.
        Me.lvLocations.Items.Add("*ALL*")
        Me.lvLocations.Items.Add("Add-Ins")
        ' Starts at 1, so element 0 of Locs.Location is never listed.
        For i = 1 To Locs.Location.GetUpperBound(0)
            Me.lvLocations.Items.Add(Locs.Location(i).Loc_Name)
        Next
    End Sub

    ''' <summary>
    ''' Scans months 1 to 12 and stops at the first whose name appears in the combo text; if none
    ''' matches, i ends at 13 and the pickers are left unchanged.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If Me.cmbPP.Text <> "" Then
            Dim i As Byte
            For i = 1 To 12
                If Me.cmbPP.Text.IndexOf(MonthName(i, False)) > -1 Then Exit For
            Next

            If i <= 12 Then
                Dim dateSaver As Date = Now
                ' A month later than the current one is taken as last year, so choosing December
                ' in February gives the previous December.
                If i > Now.Month Then
                    dateSaver = dateSaver.AddYears(-1)
                End If
                ' "1st" gives days 1 to 15, "2nd" gives day 16 to the month's last day, and
                ' anything else gives the whole month, all at midnight; buttPullReport_Click later
                ' widens the end time.
                If Me.cmbPP.Text.IndexOf("1st") > -1 Then
                    Me.dtp_From.Value = New Date(dateSaver.Year, i, 1)
                    Me.dtp_To.Value = New Date(dateSaver.Year, i, 15)
                ElseIf Me.cmbPP.Text.IndexOf("2nd") > -1 Then
                    Me.dtp_From.Value = New Date(dateSaver.Year, i, 16)
                    Me.dtp_To.Value = New Date(dateSaver.Year, i, Date.DaysInMonth(dateSaver.Year, i))
                Else
                    Me.dtp_From.Value = New Date(dateSaver.Year, i, 1)
                    Me.dtp_To.Value = New Date(dateSaver.Year, i, Date.DaysInMonth(dateSaver.Year, i))
                End If
            End If
        End If
    End Sub 'cmbPP_SelectedIndexChanged

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        ' Exports whatever lvOutput holds now, titled with the two picker dates.
        Me.WindowState = FormWindowState.Minimized

        Call IDSS.Export_PHASEOUT.v2(Me.lvOutput, "SEM", "SEM " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "")

    End Sub 'tsbuttExport_Click

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' Forces From to midnight and To to 11:59:59 PM by building strings that are converted
        ' back to Date.
        dtp_From.Value = dtp_From.Value.Date & " " & "00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " " & "11:59:59 PM"
        If Me.lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If
        ' Stays disabled until Report_Finished or Report_Error re-enables it, so a second worker
        ' cannot be started meanwhile.
        Me.buttPullReport.Enabled = False
        Me.buttPullReport.Text = "Please Wait.."

        ' These fields are the only way data reaches the worker thread, so they must be set before
        ' Start.
        sLocs = Get_Locs()

        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        Dim thrReport As New System.Threading.Thread(AddressOf Report_Start)
        thrReport.Start()


    End Sub 'buttPullReport_Click
    Private sLocs As String
    ''' <summary>
    ''' Builds "count&lt;name&lt;name&lt;", so checking "A" and "B" gives "2&lt;A&lt;B&lt;". If
    ''' "*ALL*" is checked, every item from index 1 on, Add-Ins included, is sent and the other
    ''' check marks are ignored.
    ''' </summary>
    Private Function Get_Locs() As String
        Dim i As Integer = 0
        Dim X As Integer
        Dim sReturn As String = ""
        If Me.lvLocations.Items(0).Checked = False Then
            For i = 0 To Me.lvLocations.CheckedItems.Count - 1
                X += 1
                sReturn &= Me.lvLocations.CheckedItems(i).Text & "<"
            Next
        Else
            For i = 1 To Me.lvLocations.Items.Count - 1
                X += 1
                sReturn &= Me.lvLocations.Items(i).Text & "<"
            Next
        End If
        sReturn = X & "<" & sReturn
        Return sReturn
    End Function 'Get_Locs
    Private dStart As Date
    Private dEnd As Date
    ''' <summary>
    ''' Runs on the worker thread. If IP_Active_Now matches neither case, sData stays empty and
    ''' Show_Report just clears the list. An InvalidOperationException from Invoke is ignored.
    ''' </summary>
    Private Sub Report_Start()
        Dim sError As String = ""
        Dim sData As String = ""
        Try
            Select Case IP_Active_Now
                Case enuTCPIP.PrimaryBRAVEBEX
                    sData = My.WebServices.WelroTra_alsaVan_p_Service1.Report__SEM_Calls_Load("YOUR_SERVICE_PASSPHRASE", dStart, dEnd, sLocs)
                Case enuTCPIP.Backup
                    sData = My.WebServices.WelroTra_alsaVan_b_Service1.Report__SEM_Calls_Load("YOUR_SERVICE_PASSPHRASE", dStart, dEnd, sLocs)
            End Select
        Catch ex As Exception
            sError = ex.Message
            Try
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex2 As InvalidOperationException
            End Try
        End Try
        ' This message box is shown from the worker thread, and only after Report_Error has
        ' restored the button.
        If sError <> "" Then
            MessageBox.Show(sError, "BRAVEBEX Calls Report - 1", MessageBoxButtons.OK)
        End If

        If sError = "" Then
            Try
                Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)
            Catch ex As InvalidOperationException
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lets Invoke pass the service text to Report_Finished on the UI thread.
    ''' </summary>
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    ''' <summary>
    ''' The button is restored and the second tab selected even when Show_Report throws.
    ''' </summary>
    Public Sub Report_Finished(ByVal sData As String)
        Try
            Call Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        Me.buttPullReport.Enabled = True
        Me.buttPullReport.Text = "Pull Report"
        Me.TabControl1.SelectTab(1)
    End Sub
    Public Sub Report_Error()
        Me.buttPullReport.Enabled = True
        Me.buttPullReport.Text = "Pull Report"
    End Sub
    ''' <summary>
    ''' Records are split on the first separator character and fields on "&lt;". The loop relies on
    ''' each CutIt call consuming the next field from its string. One record string may hold several
    ''' 11-field groups back to back, and the inner loop reads them until the string is empty.
    ''' </summary>
    Public Sub Show_Report(ByVal sData As String)
        Me.lvOutput.Items.Clear()

        Dim lvItem As ListViewItem
        Dim LSCalls As Integer = 0
        Dim LPCalls As Integer = 0
        Dim AddCount As Integer = 0
        Dim sDID As String = ""
        Dim sDIDLong As String = ""
        Dim avg_total As Double = 0
        Dim total_total As Double = 0

        While sData <> ""
            sDID = CutIt(sData, "Ǵ")
            While sDID <> ""
                sDIDLong = CutIt(sDID, "<")
                ' Maps known codes to display labels; an unknown code gives an empty label, and
                ' that row's fields are still consumed but the row is not added.
                Select Case sDIDLong
                    Case "411"
                        sDIDLong = "411"
                    Case "1975"
                        sDIDLong = "CitySearch"
                    Case "1976"
                        sDIDLong = "locksmithdotcom"
                    Case "1971"
                        sDIDLong = "MSN"
                    Case "1962"
                        sDIDLong = "Preferred Provider"
                    Case "1974"
                        sDIDLong = "Superpages.com"
                    Case "1972"
                        sDIDLong = "Yahoo.com"
                    Case "1973"
                        sDIDLong = "YellowPages.com"
                    Case Else
                        sDIDLong = ""
                End Select

                lvItem = New ListViewItem
                lvItem.Text = sDIDLong

                AddCount = CInt(Val(CutIt(sDID, "<")))
                lvItem.SubItems.Add(AddCount)


                lvItem.SubItems.Add(CutIt(sDID, "<"))
                lvItem.SubItems.Add(CutIt(sDID, "<"))
                lvItem.SubItems.Add(CutIt(sDID, "<"))
                lvItem.SubItems.Add(CutIt(sDID, "<"))
                lvItem.SubItems.Add(CutIt(sDID, "<"))
                ' The average and total are read before the two call counts but are displayed
                ' after them, so column order differs from field order.
                avg_total = Val(CutIt(sDID, "<"))
                total_total = Val(CutIt(sDID, "<"))

                LSCalls = CInt(Val(CutIt(sDID, "<")))
                LPCalls = CInt(Val(CutIt(sDID, "<")))
                lvItem.SubItems.Add(LSCalls)
                lvItem.SubItems.Add(LPCalls)

                Dim Cost As Double
                ' An AddCount of 0 leaves Cost at 0 rather than dividing.
                Cost = 0
                ' Cost per count: a total of 250 and a count of 10 give 25, shown as currency.
                If AddCount <> 0 Then Cost = total_total / AddCount

                lvItem.SubItems.Add(avg_total)
                lvItem.SubItems.Add(String.Format("{0:c}", Cost))
                lvItem.SubItems.Add(String.Format("{0:c}", total_total))

                If sDIDLong <> "" Then
                    lvOutput.Items.Add(lvItem)
                End If

            End While
        End While

    End Sub 'Show_Report

    Private Sub lvOutput_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvOutput.ColumnClick
        ' One shared sorter instance handles every column click on lvOutput.
        oSort.Sort(CType(sender, ListView), e)
    End Sub 'lvOutput_ColumnClick
    Private oSort As New cls_ListView_Sorter

    Private Sub llToday_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub 'llToday_LinkClicked

    Private Sub llLast7_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Covers seven days including today: six days back at midnight through today at 23:59:59.
        Me.dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub 'llLast7_LinkClicked

    Private Sub llSoFar_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' Runs from the first of the current month to the end of today.
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub 'llLastMonth_LinkClicked
End Class
