' Collects a date range and a set of locations, then runs a report pull on a background thread and
' returns to the UI thread to show the result. The load handler fills the location list with
' "*ALL*" plus each location the user may access. The pull button saves the location string and
' the start and end dates into fields before it starts the worker. The worker hands control back
' through Invoke to Report_Finished, or to Report_Error on failure; both re-enable the button. The
' link labels and the pay-period combo only set the two date pickers.
Imports Janus.Windows.GridEX
Public Class frm_Report__NewReport
    ''' <summary>
    ''' Set on the UI thread before the worker starts, so the worker needs no control access.
    ''' </summary>
    Dim sLocs As String
    Dim dStart As Date
    Dim dEnd As Date
    Private Sub frm_Report__NewReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtp_From.Value = oDefault_Date__Start
        dtp_To.Value = oDefault_Date__End
        ' "*ALL*" is always item 0, and Get_Locs tests that index.
        lvLocations.Items.Add("*ALL*")
        ' Starts at index 1, so Location(0) is never listed; a location appears only if the access
        ' check for its index passes.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, i) = True Then
                lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next

    End Sub
    Private Sub Setup_Report()
        ' Replaces any previous root table with five columns, each created from its caption alone.
        gxData.RootTable = New GridEXTable
        Dim gxcolData As GridEXColumn

        gxcolData = New GridEXColumn("Invoice")
        gxData.RootTable.Columns.Add(gxcolData)

        gxcolData = New GridEXColumn("Date")
        gxData.RootTable.Columns.Add(gxcolData)

        gxcolData = New GridEXColumn("Entered Cycle")
        gxData.RootTable.Columns.Add(gxcolData)

        gxcolData = New GridEXColumn("Updated Cycle")
        gxData.RootTable.Columns.Add(gxcolData)

        gxcolData = New GridEXColumn("Total Cycle")
        gxData.RootTable.Columns.Add(gxcolData)


    End Sub
    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        Dim month As Byte
        ' Stops at the first month whose full name occurs in the text; if none matches, month ends
        ' at 13 and the next check exits.
        For month = 1 To 12
            If cmbPP.Text.IndexOf(MonthName(month, False)) > -1 Then Exit For
        Next

        If month > 12 Then Exit Sub

        Dim t As DateTime = Now()
        ' A month later than the current one is taken from last year, e.g. choosing November while
        ' in February gives last November.
        If month > Now.Month Then t = t.AddYears(-1)

        ' "1st" gives days 1 to 15, "2nd" gives 16 to month end (29 for February in a leap year),
        ' and anything else gives the whole month.
        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New Date(t.Year, month, 1)
            dtp_To.Value = New Date(t.Year, month, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New Date(t.Year, month, 16)
            dtp_To.Value = New Date(t.Year, month, Date.DaysInMonth(t.Year, month))
        Else
            dtp_From.Value = New Date(t.Year, month, 1)
            dtp_To.Value = New Date(t.Year, month, Date.DaysInMonth(t.Year, month))
        End If
    End Sub

    Private Sub tsbuttExport_Click(sender As Object, e As EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(gxData, "Report Cycle Time", "Cycle Time " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "", False, False, False, False)
    End Sub

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        ' Forces the range to run from midnight to the end of the last day, going through a string
        ' and back to Date.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"
        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", 0, "Pull Report")
            Exit Sub
        End If

        ' Stays disabled while the worker runs; Report_Finished or Report_Error restores it.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value


        Dim myThread = New Threading.Thread(AddressOf Report_Start)
        myThread.Start()
    End Sub
    Private Function Get_Locs() As String
        Dim i As Integer
        Dim cntr As Byte
        Get_Locs = ""
        ' Builds "count<name<name<...", e.g. two checked locations A and B give "2<A<B<". If
        ' "*ALL*" is checked, every name except "*ALL*" is used, whatever else is checked.
        If lvLocations.Items(0).Checked = False Then
            For i = 0 To lvLocations.CheckedItems.Count - 1
                cntr += 1
                Get_Locs += lvLocations.CheckedItems(i).Text & "<"
            Next
        Else
            For i = 0 To lvLocations.Items.Count - 1
                If Not lvLocations.Items(i).Text = "*ALL*" Then
                    cntr += 1
                    Get_Locs += lvLocations.Items(i).Text & "<"
                End If
            Next
        End If
        Get_Locs = cntr & "<" & Get_Locs

    End Function
    Private Sub Report_Start()
        Dim sData As String = ""
        Try
            ' Invoke runs Report_Finished on the UI thread and blocks the worker until it returns.
            Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)
        Catch
            System.Windows.Forms.MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar",
                       MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Invoke(New MethodInvoker(AddressOf Report_Error))

        End Try
    End Sub
    Private Delegate Sub Report_Finished_Delegate(sData As String)
    Public Sub Report_Finished(sData As String)
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        ' Switches to the second tab after the report is shown, or after the error message.
        TabControl1.SelectTab(1)

    End Sub

    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"

    End Sub

    Public Sub Show_Report(sData As String)

    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back plus today makes a seven-day range.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' For example, in March 2024 this gives February 1 to February 29.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub
End Class
