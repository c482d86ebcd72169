''' <summary>
''' Runs a "call type billing" report over a date range and a set of locations, and can export the
''' results to Excel. The Load and link/combo handlers fill the two date pickers; the Pull Report
''' click encodes the checked locations with Get_Locs and starts Report_Start on a worker thread.
''' That thread calls the web service once per location and marshals each result back to the UI
''' thread, where Show_Report opens a minimized child form under the mdi parent frmR_AdminCTB. The
''' fields sLoc, sLocs, sData, Loc, dStart and dEnd are shared between the UI thread and that
''' worker, so only one pull may run at a time. The export handler later reads the grids of those
''' child forms.
''' </summary>
Public Class frm_Report__Admin_Call_Type_Billing_Control


    ''' <summary>
    ''' Nested shape for admin report totals: a call center holds locations, each location holds
    ''' DIDs, and each DID holds named tasks with per-outcome counts.
    ''' </summary>
    Private Structure strucCall_Center_Admin
        Dim C_Loc() As strucLoc_Detail_Admin
        Dim Name As String
    End Structure

    Private Structure strucLoc_Detail_Admin
        Dim C_DID() As strucDID_Admin
        Dim Name As String
    End Structure

    Private Structure strucDID_Admin
        Dim C_Task() As strucCall_Task_Admin
        Dim Name As String
    End Structure

    ''' <summary>
    ''' Leaf of the nesting: one task name with its Completed, GOA, Quote and Cancel counts.
    ''' </summary>
    Private Structure strucCall_Task_Admin
        Dim Name As String
        Dim Completed As Integer
        Dim GOA As Integer
        Dim Quote As Integer
        Dim Cancel As Integer
    End Structure


    ''' <summary>
    ''' Holds this form so the worker thread can call Invoke on it.
    ''' </summary>
    Private frmNewReport As frm_Report__Admin_Call_Type_Billing_Control
    Private sData As String
    ''' <summary>
    ''' Location list in the "count&lt;name&lt;name&lt;" form from Get_Locs; Report_Start consumes
    ''' it and clears it when done.
    ''' </summary>
    Private sLoc As String
    ''' <summary>
    ''' Built by Get_Locs with += and not cleared there, so it must be emptied after each run
    ''' (Report_Start does this) or the next run would repeat old names.
    ''' </summary>
    Private sLocs As String
    Private dStart As DateTime
    Private dEnd As DateTime
    ''' <summary>
    ''' Location currently being fetched; Show_Report reads it to label the child form.
    ''' </summary>
    Private Loc As String
    Private iStopper As Integer
    ''' <summary>
    ''' Report_Finished takes no parameter, so through VB's relaxed delegate conversion the string
    ''' passed to this delegate is dropped and the method reads the sData field instead.
    ''' </summary>
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    Private frm As frm_Report__Admin_Call_Type_Billing_Child

    Private Sub frm_Report___Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report
        ' Defaults the range to all of last month, for example a run in January gives December 1
        ' 00:00:00 to December 31 23:59:59 of the prior year.
        Me.dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        frmNewReport = Me

        ' Item 0 is the "*ALL*" entry, which Get_Locs treats as "every listed location".
        Me.lvLocations.Items.Add("*ALL*")
        ' Starts at index 1, so Locs.Location(0) is never offered; locations without the
        ' Reports_CallStats right are left out, so list positions need not match array indexes and
        ' only the item text is used later.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)

            If (Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, i) = True) Then

                Me.lvLocations.Items.Add(Locs.Location(i).Loc_Name)

            End If

        Next

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Turns a pay-period text into a date range. The month is the first of January..December
        ' whose local month name appears in the text; if none matches, the loop ends with
        ' tMonthNum = 13 and the pickers are left unchanged.
        If (Me.cmbPP.Text <> "") Then

            Dim tMonthNum As Byte

            For tMonthNum = 1 To 12

                If (Me.cmbPP.Text.IndexOf(MonthName(tMonthNum)) > -1) Then

                    Exit For

                End If

            Next

            If (tMonthNum <= 12) Then

                Dim tDate As DateTime = Now

                ' A month later than the current one is taken to be from last year, so picking
                ' "November" while in February gives last November.
                If (tMonthNum > Now.Month) Then

                    tDate = tDate.AddYears(-1)

                End If

                ' "1st" means days 1 to 15, "2nd" means day 16 to the month's last day (for "2nd"
                ' of February in a leap year, 16 to 29), and any other text means the whole month;
                ' times are left at midnight until Pull Report normalizes them.
                If (Me.cmbPP.Text.IndexOf("1st") > -1) Then


                    Me.dtp_From.Value = New DateTime(tDate.Year, tMonthNum, 1)
                    Me.dtp_To.Value = New DateTime(tDate.Year, tMonthNum, 15)

                ElseIf (Me.cmbPP.Text.IndexOf("2nd") > -1) Then


                    Me.dtp_From.Value = New DateTime(tDate.Year, tMonthNum, 16)
                    Me.dtp_To.Value = New DateTime(tDate.Year, tMonthNum, DateTime.DaysInMonth(tDate.Year, tMonthNum))

                Else


                    Me.dtp_From.Value = New DateTime(tDate.Year, tMonthNum, 1)
                    Me.dtp_To.Value = New DateTime(tDate.Year, tMonthNum, DateTime.DaysInMonth(tDate.Year, tMonthNum))


                End If

            End If

        End If
    End Sub

    Private Sub buttPullReport_Click(sender As System.Object, e As System.EventArgs) Handles buttPullReport.Click
        ' Widens the range to whole days, midnight to 23:59:59, by turning the date into text and
        ' parsing it back, so it relies on the current culture reading its own date format.
        Me.dtp_From.Value = CDate(CStr(Me.dtp_From.Value.Date) & " 00:00:00")
        Me.dtp_To.Value = CDate(CStr(Me.dtp_To.Value.Date) & " 11:59:59 PM")

        If (Me.lvLocations.CheckedItems.Count = 0) Then

            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")

        Else

            ' The button stays disabled while the worker runs, which keeps a second run from
            ' starting while the shared fields are in use.
            Me.buttPullReport.Enabled = False
            Me.buttPullReport.Text = "Please Wait.."

            ' Copied into fields so the worker thread reads fixed values rather than the pickers.
            dStart = Me.dtp_From.Value
            dEnd = Me.dtp_To.Value

            Me.sLoc = Get_Locs()

            ' The service calls run off the UI thread, and the button stays disabled until
            ' the last location has been handled and Report_Error re-enables it.
            Dim tReportStart As New Threading.Thread(AddressOf Report_Start)
            tReportStart.Start()

        End If

    End Sub
    ''' <summary>
    ''' Encodes the chosen locations as the count followed by each name, every part ending in
    ''' "&lt;"; checking A and B gives "2&lt;A&lt;B&lt;". When "*ALL*" is checked, every item from
    ''' index 1 is taken and other checks do not matter. The count is a Byte, so more than 255 names
    ''' would overflow.
    ''' </summary>
    Private Function Get_Locs() As String

        Dim i As Integer = 0
        Dim iNumLocs As Byte

        If (Me.lvLocations.Items(0).Checked = False) Then

            For i = 0 To Me.lvLocations.CheckedItems.Count - 1

                iNumLocs += 1
                sLocs += Me.lvLocations.CheckedItems(i).Text & "<"

            Next
        Else

            For i = 1 To Me.lvLocations.Items.Count - 1

                iNumLocs += 1
                sLocs += Me.lvLocations.Items(i).Text & "<"

            Next
        End If

        Return iNumLocs & "<" & sLocs

    End Function

    ''' <summary>
    ''' Runs on the worker thread. It relies on Cut yielding the leading count first and then one
    ''' location name per call, handling each location with its own request.
    ''' </summary>
    Private Sub Report_Start()


        Dim cnt As Integer = 0
        Dim Tot As Integer = CInt(Cut(sLoc, "<"))
        For cnt = 1 To Tot
            Dim sError As String = ""
            Loc = Cut(sLoc, "<")
            ' Only the PATS integration issues a request; the Driverbase and TMAS cases do
            ' nothing.
            Select Case IP_Active_Now

                Case TCP_Backend.mod_App_Integration.APPS.PATS

                    Try
                        ' Each call sends a one-location list in the same "count<name<" form
                        ' Get_Locs builds, for example "1<A<".
                        sData = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Admin_Call_Type_Breakdown_Load(sError, "SERVICE_KEY_PLACEHOLDER", dStart, dEnd, 1 & "<" & Loc & "<")
                    Catch ex As Exception
                        ' A failed call is reported like a service error, and the empty sData
                        ' means no child form is opened for that location.
                        sError = ex.Message
                        sData = ""
                    End Try


                Case TCP_Backend.mod_App_Integration.APPS.Driverbase



                Case TCP_Backend.mod_App_Integration.APPS.TMAS



            End Select
            If sError <> "" Then
                MessageBox.Show(sError, "Call Type Report - 1", MessageBoxButtons.OK)
            End If
            If sData <> "" Then
                ' Invoke blocks until Report_Finished has run on the UI thread, so that method
                ' sees this iteration's sData and Loc before the next pass overwrites them.
                frmNewReport.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)
            End If

        Next
        ' Cleared so the next pull starts from an empty list; Get_Locs appends to sLocs.
        sLoc = ""
        sLocs = ""
        ' Runs after the last location whether or not any call failed, and is the only place the
        ' button is re-enabled.
        frmNewReport.Invoke(New MethodInvoker(AddressOf Report_Error))


    End Sub

    ''' <summary>
    ''' Called on the UI thread through Invoke; any exception from building the child form is shown
    ''' instead of ending the worker.
    ''' </summary>
    Public Sub Report_Finished()
        Try

            Show_Report(sData)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Report Finished", MessageBoxButtons.OK)
        End Try

    End Sub


    Public Sub Report_Error()

        Me.buttPullReport.Enabled = True
        Me.buttPullReport.Text = "Pull Report"

    End Sub

    ''' <summary>
    ''' Gives each location its own child window, built from the data and the current Loc, minimized
    ''' inside frmR_AdminCTB; the export later walks these children.
    ''' </summary>
    Public Sub Show_Report(ByVal sData As String)

        Dim frm As New frm_Report__Admin_Call_Type_Billing_Child(sData, Loc)
        frm.MdiParent = mod_Local.frmR_AdminCTB
        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True

    End Sub

    Private Sub llToday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Today minus six days through today, so seven calendar days including today.
        Me.dtp_From.Value = New DateTime(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llSoFar_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' Month to date: the 1st at midnight through the end of today.
        Me.dtp_From.Value = New DateTime(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        Me.dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

    ''' <summary>
    ''' Builds an SQL condition from a "count&lt;name&lt;" list, consuming sData through CutIt since
    ''' it is ByRef. Single quotes are doubled, so "2&lt;A&lt;B's&lt;" gives "( Location = 'A' OR
    ''' Location = 'B''s' )". A count of 0 yields "(  )", and a count above 255 makes CByte throw.
    ''' </summary>
    Public Function Build_Locations(ByRef sData As String) As String

        Dim iNumLocs As Byte = CByte(CutIt(sData, "<"))
        Dim i As Byte
        Dim sLocs As String = ""

        For i = 1 To iNumLocs

            If (sLocs = "") Then

                sLocs &= " Location = '" & CutIt(sData, "<").Replace("'", "''") & "'"

            Else

                sLocs &= " OR Location = '" & CutIt(sData, "<").Replace("'", "''") & "'"

            End If

        Next

        Return "( " & sLocs.Trim() & " )"

    End Function


    ''' <summary>
    ''' Writes every report child form to a new Excel workbook, one worksheet per child, with one
    ''' 20-row block per grid row. The workbook is left open in a visible Excel window and is not
    ''' saved here.
    ''' </summary>
    Private Sub tsbuttExport_Click(sender As System.Object, e As System.EventArgs) Handles tsbuttExport.Click
        Dim excelapp As New Microsoft.Office.Interop.Excel.Application
        Dim excel As New cls_Excel
        Dim excelbook As Microsoft.Office.Interop.Excel.Workbook
        Dim excelsheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim excelcells As Microsoft.Office.Interop.Excel.Range
        Dim cnt As Integer = 0
        Dim gexRow As Janus.Windows.GridEX.GridEXRow
        Dim frm As Form
        Dim l As Integer = 0
        Dim C As Integer = 0
        Dim Start As String = ""
        Dim Finish As String = ""

        excelbook = excelapp.Workbooks.Add
        excelsheet = CType(excelbook.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' Adds a named style whose number format "@" marks cells as text.
        excelbook.Styles.Add("A").NumberFormat = "@"

        For Each frm In mod_Local.frmR_AdminCTB.MdiChildren
            ' The mdi parent also holds this control form, so it is skipped; any other child is
            ' cast to the report child type and would throw if it were a different form.
            If (frm.Name <> "frm_Report__Admin_Call_Type_Billing_Control") Then
                cnt += 1
                ' The row counter restarts for each child because each one gets its own sheet.
                l = 0
                ' The first three children reuse sheets 1 to 3 of the new workbook; later children
                ' get an added sheet.
                If (cnt > 3) Then
                    excelsheet = CType(excelbook.Worksheets.Add, Microsoft.Office.Interop.Excel.Worksheet)
                Else
                    excelsheet = CType(excelbook.Worksheets(cnt), Microsoft.Office.Interop.Excel.Worksheet)
                End If
                Dim frmChild As frm_Report__Admin_Call_Type_Billing_Child = CType(frm, frm_Report__Admin_Call_Type_Billing_Child)
                ' C is used as a grid row index. Each row takes 20 sheet rows (3 merged headers, 1
                ' column heading row, 16 category rows), so row C = 1 starts at sheet row 21.
                For C = 0 To frmChild.Get_ColumnSet_Count() - 1
                    excelcells = excelsheet.Cells
                    l += 1
                    Start = "a" & l
                    Finish = "f" & l

                    ' Three rows merged across A to F and centered, holding the call center,
                    ' location and DID of this grid row.
                    With excelsheet.Range(Start, Finish)
                        .Merge()
                        .FormulaR1C1 = frmChild.gxOutput.GetRow(C).Cells("Call Center").Text
                        .HorizontalAlignment = 3
                        .VerticalAlignment = 3
                    End With

                    l += 1
                    Start = "a" & l
                    Finish = "f" & l

                    With excelsheet.Range(Start, Finish)
                        .Merge()
                        .FormulaR1C1 = frmChild.gxOutput.GetRow(C).Cells("Location").Text
                        .HorizontalAlignment = 3
                        .VerticalAlignment = 3
                    End With

                    l += 1
                    Start = "a" & l
                    Finish = "f" & l

                    With excelsheet.Range(Start, Finish)
                        .Merge()
                        .FormulaR1C1 = frmChild.gxOutput.GetRow(C).Cells("DID").Text
                        .HorizontalAlignment = 3
                        .VerticalAlignment = 3
                    End With
                    gexRow = frmChild.gxOutput.GetRow(C)

                    ' Column heading row: Status, then Complete, Cancel, GOA, Quote and Totals in
                    ' columns 2 to 6.
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Status").Text
                    excelcells(l, 1).columnwidth = 30

                    excelcells(l, 2).value = gexRow.Cells("Complete").Text

                    excelcells(l, 3).value = gexRow.Cells("Cancel").Text

                    excelcells(l, 4).value = gexRow.Cells("GOA").Text

                    excelcells(l, 5).value = gexRow.Cells("Quote").Text

                    excelcells(l, 6).value = gexRow.Cells("Totals").Text

                    ' Each category row puts the base cell in column 1 and the cells suffixed 1 to
                    ' 5 in columns 2 to 6, following the heading row above.
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("CDU").Text

                    excelcells(l, 2).value = gexRow.Cells("CDU1").Text

                    excelcells(l, 3).value = gexRow.Cells("CDU2").Text

                    excelcells(l, 4).value = gexRow.Cells("CDU3").Text

                    excelcells(l, 5).value = gexRow.Cells("CDU4").Text

                    excelcells(l, 6).value = gexRow.Cells("CDU5").Text

                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Trunk").Text

                    excelcells(l, 2).value = gexRow.Cells("Trunk1").Text

                    excelcells(l, 3).value = gexRow.Cells("Trunk2").Text

                    excelcells(l, 4).value = gexRow.Cells("Trunk3").Text

                    excelcells(l, 5).value = gexRow.Cells("Trunk4").Text

                    excelcells(l, 6).value = gexRow.Cells("Trunk5").Text

                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Gas").Text

                    excelcells(l, 2).value = gexRow.Cells("Gas1").Text

                    excelcells(l, 3).value = gexRow.Cells("Gas2").Text

                    excelcells(l, 4).value = gexRow.Cells("Gas3").Text

                    excelcells(l, 5).value = gexRow.Cells("Gas4").Text

                    excelcells(l, 6).value = gexRow.Cells("Gas5").Text

                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("JS").Text
                    excelcells(l, 2).value = gexRow.Cells("JS1").Text
                    excelcells(l, 3).value = gexRow.Cells("JS2").Text
                    excelcells(l, 4).value = gexRow.Cells("JS3").Text
                    excelcells(l, 5).value = gexRow.Cells("JS4").Text
                    excelcells(l, 6).value = gexRow.Cells("JS5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Tire").Text
                    excelcells(l, 2).value = gexRow.Cells("Tire1").Text
                    excelcells(l, 3).value = gexRow.Cells("Tire2").Text
                    excelcells(l, 4).value = gexRow.Cells("Tire3").Text
                    excelcells(l, 5).value = gexRow.Cells("Tire4").Text
                    excelcells(l, 6).value = gexRow.Cells("Tire5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Air").Text
                    excelcells(l, 2).value = gexRow.Cells("Air1").Text
                    excelcells(l, 3).value = gexRow.Cells("Air2").Text
                    excelcells(l, 4).value = gexRow.Cells("Air3").Text
                    excelcells(l, 5).value = gexRow.Cells("Air4").Text
                    excelcells(l, 6).value = gexRow.Cells("Air5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Pick").Text
                    excelcells(l, 2).value = gexRow.Cells("Pick1").Text
                    excelcells(l, 3).value = gexRow.Cells("Pick2").Text
                    excelcells(l, 4).value = gexRow.Cells("Pick3").Text
                    excelcells(l, 5).value = gexRow.Cells("Pick4").Text
                    excelcells(l, 6).value = gexRow.Cells("Pick5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Res.LS").Text
                    excelcells(l, 2).value = gexRow.Cells("Res.LS1").Text
                    excelcells(l, 3).value = gexRow.Cells("Res.LS2").Text
                    excelcells(l, 4).value = gexRow.Cells("Res.LS3").Text
                    excelcells(l, 5).value = gexRow.Cells("Res.LS4").Text
                    excelcells(l, 6).value = gexRow.Cells("Res.LS5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Auto.LS").Text
                    excelcells(l, 2).value = gexRow.Cells("Auto.LS1").Text
                    excelcells(l, 3).value = gexRow.Cells("Auto.LS2").Text
                    excelcells(l, 4).value = gexRow.Cells("Auto.LS3").Text
                    excelcells(l, 5).value = gexRow.Cells("Auto.LS4").Text
                    excelcells(l, 6).value = gexRow.Cells("Auto.LS5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Bus.LS").Text
                    excelcells(l, 2).value = gexRow.Cells("Bus.LS1").Text
                    excelcells(l, 3).value = gexRow.Cells("Bus.LS2").Text
                    excelcells(l, 4).value = gexRow.Cells("Bus.LS3").Text
                    excelcells(l, 5).value = gexRow.Cells("Bus.LS4").Text
                    excelcells(l, 6).value = gexRow.Cells("Bus.LS5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("LS").Text
                    excelcells(l, 2).value = gexRow.Cells("LS1").Text
                    excelcells(l, 3).value = gexRow.Cells("LS2").Text
                    excelcells(l, 4).value = gexRow.Cells("LS3").Text
                    excelcells(l, 5).value = gexRow.Cells("LS4").Text
                    excelcells(l, 6).value = gexRow.Cells("LS5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Bat").Text
                    excelcells(l, 2).value = gexRow.Cells("Bat1").Text
                    excelcells(l, 3).value = gexRow.Cells("Bat2").Text
                    excelcells(l, 4).value = gexRow.Cells("Bat3").Text
                    excelcells(l, 5).value = gexRow.Cells("Bat4").Text
                    excelcells(l, 6).value = gexRow.Cells("Bat5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Msg").Text
                    excelcells(l, 2).value = gexRow.Cells("Msg1").Text
                    excelcells(l, 3).value = gexRow.Cells("Msg2").Text
                    excelcells(l, 4).value = gexRow.Cells("Msg3").Text
                    excelcells(l, 5).value = gexRow.Cells("Msg4").Text
                    excelcells(l, 6).value = gexRow.Cells("Msg5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("Tow").Text
                    excelcells(l, 2).value = gexRow.Cells("Tow1").Text
                    excelcells(l, 3).value = gexRow.Cells("Tow2").Text
                    excelcells(l, 4).value = gexRow.Cells("Tow3").Text
                    excelcells(l, 5).value = gexRow.Cells("Tow4").Text
                    excelcells(l, 6).value = gexRow.Cells("Tow5").Text
                    l += 1
                    excelcells(l, 1).value = gexRow.Cells("UK").Text
                    excelcells(l, 2).value = gexRow.Cells("UK1").Text
                    excelcells(l, 3).value = gexRow.Cells("UK2").Text
                    excelcells(l, 4).value = gexRow.Cells("UK3").Text
                    excelcells(l, 5).value = gexRow.Cells("UK4").Text
                    excelcells(l, 6).value = gexRow.Cells("UK5").Text
                    l += 1
                    ' Closing totals row of the block; the next grid row starts right below it.
                    excelcells(l, 1).value = gexRow.Cells("Total").Text
                    excelcells(l, 2).value = gexRow.Cells("Total1").Text
                    excelcells(l, 3).value = gexRow.Cells("Total2").Text
                    excelcells(l, 4).value = gexRow.Cells("Total3").Text
                    excelcells(l, 5).value = gexRow.Cells("Total4").Text
                    excelcells(l, 6).value = gexRow.Cells("Total5").Text
                Next
                ' Set inside the loop, so Excel becomes visible once the first child has been
                ' written.
                excelapp.Visible = True
                frmChild = Nothing
            End If
        Next

    End Sub
End Class
