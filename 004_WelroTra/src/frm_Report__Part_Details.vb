' Pulls a parts-used report for the locations checked in gxLocs over the chosen date range. Load
' fills the location grid and defaults the range to the previous month, and the date links and
' month combo only reset the two pickers. Pull Report checks that a location is selected, copies
' the dates into dStart and dEnd, and fills aSelected_Locs before starting a worker thread. The
' worker calls two web services per location and hands each result to Report_Finished on the UI
' thread. It then moves the progress bar and finally runs Report_Cleanup to restore the button.
Imports System.Threading

Public Class frm_Report__Part_Details

    Dim sLocs As String
    Dim dStart As Date
    Dim dEnd As Date
    Dim aSelected_Locs As New ArrayList

    Public Structure strucParts
        Dim Part_Name As String
        Dim Part_Task As String
        Dim Part_ID As Long
    End Structure

    Private Sub frm_Report__Part_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults to the whole previous month, e.g. running in March of a leap year gives
        ' February 1 00:00:00 to February 29 23:59:59.
        dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        gxOutput.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxOutput.GroupByBoxVisible = False
        gxLocs.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxLocs.GroupByBoxVisible = False

        Dim gCol As Janus.Windows.GridEX.GridEXColumn
        gCol = New Janus.Windows.GridEX.GridEXColumn("Location")
        gCol.Visible = False
        gxOutput.RootTable.Columns.Add(gCol)
        gCol = New Janus.Windows.GridEX.GridEXColumn("Locksmith")
        gxOutput.RootTable.Columns.Add(gCol)
        gCol = New Janus.Windows.GridEX.GridEXColumn("Part")
        gxOutput.RootTable.Columns.Add(gCol)
        gCol = New Janus.Windows.GridEX.GridEXColumn("Quantity")
        gxOutput.RootTable.Columns.Add(gCol)
        ' Grouping on the hidden Location column shows one group per location instead of a visible
        ' column.
        gxOutput.RootTable.Groups.Add("Location")

        gCol = New Janus.Windows.GridEX.GridEXColumn("Checked", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        ' The selector checkbox is what GetCheckedRows reads in buttPullReport_Click and Get_Locs.
        gCol.ActAsSelector = True
        gCol.Width = 18
        gxLocs.RootTable.Columns.Add(gCol)
        gCol = New Janus.Windows.GridEX.GridEXColumn("Location")
        gCol.Width = 170
        gxLocs.RootTable.Columns.Add(gCol)
        gCol = New Janus.Windows.GridEX.GridEXColumn("ID")
        gCol.Visible = False
        gxLocs.RootTable.Columns.Add(gCol)
        gxLocs.RootTable.SortKeys.Add("Location")

        ' Index 0 of Locs.Location is skipped; Report_Finished uses the same 1-based lookup.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            With gxLocs.AddItem
                .BeginEdit()
                .Cells("Location").Value = Locs.Location(i).Loc_Name
                .Cells("ID").Value = Locs.Location(i).ID_Num
                .EndEdit()
            End With
        Next

    End Sub

#Region "Combo Box Month"

    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Set the report date based on selected month
        If Not cmbPP.Text = "" Then

            Dim iMonth As Byte = 1
            Do
                ' Takes the first month name found in the text; if none matches, iMonth ends at 13
                ' and the dates stay unchanged.
                If cmbPP.Text.IndexOf(MonthName(iMonth, False)) > -1 Then
                    Exit Do
                End If
                iMonth += 1
            Loop Until iMonth > 12
            If iMonth <= 12 Then
                Dim dDate As Date = Now
                ' A month after the current one is taken as last year's, e.g. picking November in
                ' February gives the previous November.
                If iMonth > Now.Month Then
                    dDate = dDate.AddYears(-1)
                End If

                ' "1st" selects days 1 to 15, "2nd" selects day 16 to month end, and anything else
                ' selects the whole month.
                If cmbPP.Text.IndexOf("1st") > -1 Then
                    dtp_From.Value = New Date(dDate.Year, iMonth, 1)
                    dtp_To.Value = New Date(dDate.Year, iMonth, 15)
                ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                    dtp_From.Value = New Date(dDate.Year, iMonth, 16)
                    dtp_To.Value = New Date(dDate.Year, iMonth, DateTime.DaysInMonth(dDate.Year, iMonth))
                Else
                    dtp_From.Value = New Date(dDate.Year, iMonth, 1)
                    dtp_To.Value = New Date(dDate.Year, iMonth, DateTime.DaysInMonth(dDate.Year, iMonth))
                End If


            End If

        End If
    End Sub

#End Region

#Region "Toolstrip"

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        'Export to Excel
        Me.WindowState = FormWindowState.Minimized
        ' The two dates are joined into a range caption for the export.
        PRIRELOR.Export_PHASEOUT.v2(gxOutput, "Report Part Details", " " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "", False, False, False, False)
    End Sub

#End Region

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click

        ' Forces the range to whole days whatever set the pickers, through implicit String to Date
        ' conversion.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"

        ' Pull Report

        If gxLocs.GetCheckedRows.Length = 0 Then
            MessageBox.Show("You must select a location.", "Pull Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The button stays disabled until Report_Cleanup runs, so a second run cannot overwrite
        ' the shared fields while the worker reads them.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        ' The worker reads these fields rather than touching the picker controls from another
        ' thread.
        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        Get_Locs()

        gxOutput.ClearItems()

        pb.Value = 0
        ' One step per location; Report__PB hides the bar when the count reaches this maximum.
        pb.Maximum = aSelected_Locs.Count
        pb.Visible = True

        Dim newThread As New Thread(New ThreadStart(AddressOf Report_Start))
        newThread.Start()

    End Sub

    Private Sub Get_Locs()
        'builds the list of selected location IDs

        aSelected_Locs.Clear()

        For Each row As Janus.Windows.GridEX.GridEXRow In gxLocs.GetCheckedRows
            ' IDs are stored as Single because Report_Start enumerates them as Single.
            aSelected_Locs.Add(sSingle(row.Cells("ID").Text))
        Next
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke from the worker.
    ''' </summary>
    Private Sub Report__PB(ByVal i As Integer)
        pb.Value = i

        If pb.Value = pb.Maximum Then
            ' hide it
            pb.Visible = False
        End If
    End Sub

    Private Sub Report_Start()

        Dim sData As String = ""
        Dim sParts As String = ""

        Try
            Dim i As Integer
            ' An exception for any location ends the loop, so the remaining locations are not
            ' reported, but cleanup below still runs.
            For Each Loc_ID As Single In aSelected_Locs
                sParts = ws_pParts.Load("SERVICE_KEY_PLACEHOLDER", Loc_ID)
                sData = ws_pReports.Stored__Parts("SERVICE_KEY_PLACEHOLDER", Loc_ID, dStart, dEnd)
                ' Invoke is synchronous, so each location's rows are in the grid before the next
                ' service calls start.
                Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), Loc_ID, sData, sParts)
                i += 1
                ' BeginInvoke followed at once by EndInvoke blocks the worker just as Invoke
                ' would.
                Dim res1 As IAsyncResult = Me.BeginInvoke(New PassIntDelegate(AddressOf Report__PB), i)
                Me.EndInvoke(res1)
            Next

        Catch ex As Exception
            MessageBox.Show("Error running report, " & ex.Message, "Pull Report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Try
            ' Reached after success or failure alike, so the button is always re-enabled if the
            ' form still exists.
            Me.Invoke(New MethodInvoker(AddressOf Report_Cleanup))
        Catch ex As InvalidOperationException
            ' The form was closed while the report was running; there is no button left to reset.
        End Try
    End Sub

    Private Delegate Sub Report_Finished_Delegate(ByVal Loc_ID As Single, ByVal sData As String, ByVal sParts As String)
    Public Sub Report_Finished(ByVal Loc_ID As Single, ByVal sData As String, ByVal sParts As String)
        'parses data into the grid

        Try

            ' Slot 0 is left empty; parts are stored from index 1 to match the lookup loop below.
            Dim aPropParts(0) As strucParts

            Dim sTask As String
            Dim sPart As String
            Dim iQty As Integer
            ' Stays "????" when the location ID is not in Locs.Location.
            Dim sLoc_Name As String = "????"
            Dim sLS As String
            Dim i As Integer

            For i = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(i).ID_Num = Loc_ID Then
                    sLoc_Name = Locs.Location(i).Loc_Name
                    Exit For
                End If
            Next

            ' get the proper part name and part task for each Part_ID
            i = 0
            ' Each part takes three backtick-separated fields in order: name, task, ID. The loop
            ' ends only when CutIt has used up sParts.
            Do Until sParts = ""
                i += 1
                ReDim Preserve aPropParts(i)
                aPropParts(i).Part_Name = CutIt(sParts, "`")
                aPropParts(i).Part_Task = CutIt(sParts, "`")
                aPropParts(i).Part_ID = sLong(CutIt(sParts, "`"))

            Loop

            Do Until sData = ""
                ' Splits off one record; inside it, the fields are part ID, quantity and locksmith
                ' ID, in that order.
                sTask = Cut(sData, "N/!Z2") ' Parent

                sPart = Cut(sTask, "0Li]")
                iQty = sInt(Cut(sTask, "0Li]"))
                sLS = Cut(sTask, "0Li]")

                ' Get Personnel name
                For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    ' Case-insensitive match; if no person matches, the raw ID is shown as the
                    ' locksmith.
                    If Personnel_OLD_LIST(i).ID.ToUpper = sLS.ToUpper Then
                        sLS = Personnel_OLD_LIST(i).Per_Name
                        Exit For
                    End If
                Next

                ' get part name
                For i = 1 To aPropParts.GetUpperBound(0)
                    ' The ID is compared as a number; an unknown part shows its raw ID.
                    If aPropParts(i).Part_ID = sLong(sPart) Then
                        sPart = aPropParts(i).Part_Name
                        Exit For
                    End If
                Next

                Dim oRow As Janus.Windows.GridEX.GridEXRow = gxOutput.AddItem
                With oRow
                    .BeginEdit()
                    .Cells("Location").Value = sLoc_Name
                    .Cells("Quantity").Value = iQty
                    .Cells("Locksmith").Value = sLS
                    .Cells("Part").Value = sPart
                    .EndEdit()
                End With
            Loop

        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)

        End Try

        ' Runs after every location, including one whose parsing failed.
        TabControl1.SelectTab(1)

    End Sub

    Private Sub Report_Cleanup()
        ' Called through Invoke from the worker, so it runs on the UI thread.
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

#Region "Date Links"

    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        ' Today only, from midnight to the last second.
        dtp_From.Value = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Last 7 Days
        dtp_From.Value = New DateTime(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        ' With From six days back, the range covers seven calendar days including today.
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        'So far this month
        dtp_From.Value = New DateTime(Now.Year, Now.Month, 1, 0, 0, 0)
        ' From the first of the current month through the end of today.
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        'Last Month
        dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        ' Same previous-month range that Load sets.
        dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
#End Region

End Class
