' Pulls a per-area volume report from the server and shows it in the GridEX grid gx. There are two
' modes: by task (request 2700, with a status filter and a flag of 1 or 2) and by status (request
' 2710). The pull handlers disable the buttons and send the request. Replies come back on the
' shared WCF_Engine Response event, are filtered by this form's page id and marshalled onto the UI
' thread. They are then parsed into the Subs array, which the matching Show routine turns into
' grid rows. Reply 2700 is paired with Setup_Report_2/Show_Report and reply 2710 with
' Setup_Report_1/Show_Report_2, so each grid layout must keep the column names its Show routine
' writes to.
Imports Janus.Windows.GridEX
Public Class frm_Report__Sub_Volume
    ''' <summary>
    ''' Each request carries this id, and each reply's Page_ID is compared against it, so only
    ''' replies meant for this form are handled.
    ''' </summary>
    Private my_page_id As Long = PRIRELOR.Misc.Get_Special_ID
    ''' <summary>
    ''' Record separator for the status-report reply parsed in Setup_Subs_2.
    ''' </summary>
    Private Const MidWax As String = "Z94v"
    Private oCollected As Boolean = False

    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        rf.Setup(Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0L)


        ' Row 0 is the *ALL* entry, which has no code subitem; Get_Status depends on it staying at
        ' index 0. Every later row carries its status code in subitem 1, which is the value sent
        ' to the server.
        Dim lv As New ListViewItem
        lv.Text = "*ALL*"
        lvStatus.Items.Add(lv)

        lv = New ListViewItem
        lv.Text = "Completed"
        lv.SubItems.Add("4")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Canceled"
        lv.SubItems.Add("5")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "GOA"
        lv.SubItems.Add("6")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Void"
        lv.SubItems.Add("7")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Quote"
        lv.SubItems.Add("8")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "NO_Pay"
        lv.SubItems.Add("9")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "GOA - NO Pay"
        lv.SubItems.Add("10")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Repair_Fee"
        lv.SubItems.Add("11")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Message"
        lv.SubItems.Add("12")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Scheduled"
        lv.SubItems.Add("13")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Call Required"
        lv.SubItems.Add("14")
        lvStatus.Items.Add(lv)
        lv = New ListViewItem
        lv.Text = "Direct"
        lv.SubItems.Add("15")
        lvStatus.Items.Add(lv)


        ' Starts with an empty table; the columns are built only when a reply arrives, by
        ' Setup_Report_1 or Setup_Report_2.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Subscribes to a shared event, so the FormClosing handler must remove it, or replies
        ' would still reach this closed form.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    Private Sub Connection_Response(r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            ' The event may be raised off the UI thread, so handling is marshalled onto the form's
            ' thread with Invoke before any control is touched.
            Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Action), r)
        End If
    End Sub
    Private Sub Connection_Response_Action(r As PRIRELOR.WCF_Engine.Request_Details)
        ' Header 2700 answers Report_Start and 2710 answers Report_Start_2; any other header is
        ' ignored.
        Select Case r.header

            Case 2700
                Me.Report_Finished(r.Results)
            Case 2710
                Me.Report_Finished_2(r.Results)
        End Select
    End Sub
    Private Sub frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    ''' <summary>
    ''' Column layout for the status report written by Show_Report_2. The format "0;-0; " leaves
    ''' zero cells blank. "%" multiplies by 100, so 0.125 shows as "12.5 %". Negative revenue is
    ''' shown in parentheses.
    ''' </summary>
    Private Sub Setup_Report_1()

        gx.ClearItems()
        gx.RootTable.Columns.Clear()
        gx.RootTable.Columns.Add("Area")
        gx.RootTable.Columns.Add("Complete").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Cancel").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("GOA").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Dead").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Quote").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Void").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Call Count").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Percentage").FormatString = "0.0 %;-0.0 %; "
        gx.RootTable.Columns.Add("Collected Revenue").FormatString = "$0.00;($0.00); "
        gx.RootTable.SortKeys.Clear()
        gx.RootTable.SortKeys.Add("Area")

    End Sub
    ''' <summary>
    ''' Column layout for the task report written by Show_Report. The cell names here must match the
    ''' ones Show_Report uses.
    ''' </summary>
    Private Sub Setup_Report_2()

        gx.ClearItems()
        gx.RootTable.Columns.Clear()
        gx.RootTable.Columns.Add("Area")
        gx.RootTable.Columns.Add("CDU").FormatString = "0;-0; "

        gx.RootTable.Columns.Add("Tire").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("JS").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Gas").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Pick").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("LS").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Call Required").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Other").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Call Count").FormatString = "0;-0; "
        gx.RootTable.Columns.Add("Percentage").FormatString = "0.0 %;-0.0 %; "
        gx.RootTable.Columns.Add("Collected Revenue").FormatString = "$0.00;($0.00); "
        gx.RootTable.SortKeys.Clear()
        gx.RootTable.SortKeys.Add("Area")

    End Sub

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        ' The title uses the dates currently set in rf, not the dStart/dEnd captured when the
        ' report was pulled.
        PRIRELOR.Export_PHASEOUT.v2(gx, "Sub Area", "Sub Area " & rf.getDate_Start.Date & " to " & rf.getDate_End.Date, "", False, False, False, False)
    End Sub
    Private Sub tsbuttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttPrint.Click

        Dim printdoc As New cls_Print_Listview
        Dim sLocs As String = "" : Dim sTitle As String = ""
        rf.get_Locs_and_Title(sLocs, sTitle)

    End Sub

    Private sStats As String
    ''' <summary>
    ''' Encodes the status filter as the count followed by each code, all "&lt;"-terminated. For
    ''' example, with Completed and Void checked and *ALL* unchecked it gives "2&lt;4&lt;7&lt;".
    ''' When *ALL* is checked, every code from row 1 onward is included whatever else is checked.
    ''' The result is also stored in sStats.
    ''' </summary>
    Private Function Get_Status() As String

        Get_Status = ""
        Dim c As Byte = 0
        Dim i As Integer = 0


        If lvStatus.Items(0).Checked = False Then
            For i = 1 To lvStatus.Items.Count - 1
                If lvStatus.Items(i).Checked = True Then
                    c += 1
                    Get_Status += lvStatus.Items(i).SubItems.Item(1).Text & "<"
                End If
            Next
        Else
            For i = 1 To lvStatus.Items.Count - 1

                c += 1
                Get_Status += lvStatus.Items(i).SubItems.Item(1).Text & "<"

            Next
        End If

        sStats = c & "<" & Get_Status

        Return sStats
    End Function

    ''' <summary>
    ''' Per-area counters. The task report fills Req through Other, and the status report fills Comp
    ''' through Void. CT is the row's call count, computed in the Show routines, and Cov is set by
    ''' Check_Coverage.
    ''' </summary>
    Private Structure strucSub_Area
        Dim Req As Integer
        Dim CDU As Integer
        Dim JS As Integer
        Dim Tire As Integer
        Dim LS As Integer
        Dim Gas As Integer
        Dim Pick As Integer
        Dim Other As Integer
        Dim Comp As Integer
        Dim Canc As Integer
        Dim GOA As Integer
        Dim GOA_NP As Integer
        Dim Quote As Integer
        Dim Void As Integer

        Dim sStatus As Integer
        Dim CT As Integer

        Dim Cov As Boolean
        Dim Area As String
        Dim Collected As Decimal
    End Structure
    ''' <summary>
    ''' Index 0 is left as an empty placeholder: the parsers start filling at 1 and the grid loops
    ''' start at 1.
    ''' </summary>
    Private Subs() As strucSub_Area
    ''' <summary>
    ''' Parses the task-report reply. Records are separated by "*". Each starts with the area name,
    ''' followed by "&lt;"-separated Req, CDU, JS, Tire, LS, Gas, Pick, Other and Collected values.
    ''' The loops end only once the cut calls have emptied the strings.
    ''' </summary>
    Private Sub Setup_Subs(ByVal sData As String)
        Dim j As Integer = 0
        Dim j2 As Integer = 0
        Dim sTemp As String = ""
        ReDim Subs(0)

        Do Until sData = ""
            j += 1
            ReDim Preserve Subs(j)
            sTemp = CutIt(sData, "*")
            Subs(j).Area = CutIt(sTemp, "<")
            j2 = 0
            Do Until sTemp = ""
                j2 += 1
                ReDim Preserve Subs(j)
                ' Each inner pass assigns into the same Subs(j), so values read in a later pass
                ' replace those from an earlier one.
                With Subs(j)
                    .Req = CutIt(sTemp, "<")
                    .CDU = CutIt(sTemp, "<")
                    .JS = CutIt(sTemp, "<")
                    .Tire = CutIt(sTemp, "<")
                    .LS = CutIt(sTemp, "<")
                    .Gas = CutIt(sTemp, "<")
                    .Pick = CutIt(sTemp, "<")
                    .Other = CutIt(sTemp, "<")
                End With
                Subs(j).Collected = CutIt(sTemp, "<")
            Loop
        Loop
    End Sub

    ''' <summary>
    ''' Turns "count&lt;name&lt;name&lt;..." into an OR condition on Location. For example,
    ''' "2&lt;North&lt;O'Hare&lt;" gives "( Location = 'North' OR Location = 'O''Hare' )". Single
    ''' quotes are doubled for SQL literals. A count of 0 yields "(  )", and the Byte count caps the
    ''' list at 255 names.
    ''' </summary>
    Public Function Build_Locations(ByRef sData As String) As String

        Dim i As Byte = CutIt(sData, "<")
        Dim j As Byte
        Dim sReturn As String = ""

        For j = 1 To i
            If sReturn = "" Then
                sReturn &= " Location = '" & CutIt(sData, "<").Replace("'", "''") & "'"
            Else
                sReturn &= " OR Location = '" & CutIt(sData, "<").Replace("'", "''") & "'"
            End If
        Next

        Return "( " & sReturn.Trim & " )"

    End Function
    ''' <summary>
    ''' 2 when the zip-code button started the pull, 1 otherwise; it is sent as the last string
    ''' argument of request 2700.
    ''' </summary>
    Private iWhich As Integer
    ''' <summary>
    ''' Handles both the task and zip-code buttons, with sender telling which was clicked. Every
    ''' button is disabled until a reply restores it, which prevents overlapping requests.
    ''' </summary>
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click, buttPullZip.Click
        If CType(sender, Button).Name = "buttPullZip" Then
            iWhich = 2
        Else
            iWhich = 1
        End If
        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report") : Exit Sub
        End If
        If lvStatus.CheckedItems.Count = 0 Then
            MsgBox("You must select a Status.", MsgBoxStyle.OkOnly, "Pull Report") : Exit Sub
        End If
        buttPullReport.Enabled = False : butt_Pull_Stat.Enabled = False
        ' sender is Object, so this is a late-bound set of Text on whichever button was clicked.
        sender.Text = "Please Wait.."
        Me.butt_Pull_Stat.Enabled = False
        buttPullZip.Enabled = False

        sStats = Get_Status()


        dStart = rf.getDate_Start
        dEnd = rf.getDate_End
        Report_Start()
    End Sub

    Dim dStart As Date
    Dim dEnd As Date

    Private Sub Report_Start()

        ' The status filter and iWhich must already be set; buttPullReport_Click sets them before
        ' calling here.
        PRIRELOR.WCF_Engine.SendData(2700, PRIRELOR.WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, sStats, iWhich}, New Long() {rf.getMA_ID}, Nothing)

    End Sub
    ''' <summary>
    ''' Runs for reply 2700. The buttons and captions are restored even if parsing throws, because
    ''' the exception is caught and shown first. Afterwards the second tab is brought to the front.
    ''' </summary>
    Sub Report_Finished(ByVal sData As String)
        Setup_Report_2()
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Report by Task"
        butt_Pull_Stat.Enabled = True
        butt_Pull_Stat.Text = "Report by Status"
        buttPullZip.Text = "Report by Zipcodes"
        buttPullZip.Enabled = True

        TabControl1.SelectTab(1)

    End Sub
    ''' <summary>
    ''' Re-enables the pull buttons with the older "Pull Report" captions, whereas the Finished
    ''' routines set the "Report by ..." captions.
    ''' </summary>
    Sub Report_Error()

        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        butt_Pull_Stat.Enabled = True
        butt_Pull_Stat.Text = "Pull Report by Status"
        buttPullZip.Enabled = True

    End Sub


    ''' <summary>
    ''' For each known area, marks the first Subs entry with the same name as covered when its
    ''' CoverType is 0, and uncovered otherwise. Exit For leaves only the inner search. Entries
    ''' whose name is not in Locs.Area keep Cov at False.
    ''' </summary>
    Private Sub Check_Coverage()
        Dim i As Integer = 0 : Dim i2 As Integer = 0

        For i = 0 To Locs.Area.GetUpperBound(0)
            For i2 = 0 To Subs.GetUpperBound(0)
                If Subs(i2).Area = Locs.Area(i).Area_Name Then

                    If Locs.Area(i).CoverType = 0 Then
                        Subs(i2).Cov = True
                    Else
                        Subs(i2).Cov = False
                    End If
                    Exit For
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Builds the task grid from a 2700 reply; it expects Setup_Report_2's columns to exist
    ''' already.
    ''' </summary>
    Sub Show_Report(ByVal sData As String)

        Setup_Subs(sData)
        Check_Coverage()

        Dim i As Integer = 0 : Dim i2 As Integer = 0
        Dim Grand_Total As Integer = 0

        ' Starts at 0, but the placeholder entry has all-zero counts, so it adds nothing to
        ' Grand_Total.
        For i = 0 To Subs.GetUpperBound(0)
            Grand_Total += (Subs(i).CDU + Subs(i).Tire + Subs(i).JS + Subs(i).Gas + Subs(i).Pick + Subs(i).LS + Subs(i).Req + Subs(i).Other)
            Subs(i).CT = (Subs(i).CDU + Subs(i).Tire + Subs(i).JS + Subs(i).Gas + Subs(i).Pick + Subs(i).LS + Subs(i).Req + Subs(i).Other)

        Next

        Dim Totals As New strucSub_Area
        Totals.Area = "Totals"

        For i = 1 To Subs.GetUpperBound(0)
            Totals.CDU += Subs(i).CDU
            Totals.Tire += Subs(i).Tire
            Totals.JS += Subs(i).JS
            Totals.Gas += Subs(i).Gas
            Totals.Pick += Subs(i).Pick
            Totals.LS += Subs(i).LS
            Totals.Other += Subs(i).Other
            Totals.CT += Subs(i).CT
            Totals.Collected += Subs(i).Collected
            Dim gxr As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            gxr.BeginEdit()
            gxr.Cells("Area").Value = Subs(i).Area
            gxr.Cells("CDU").Value = Subs(i).CDU
            gxr.Cells("Tire").Value = Subs(i).Tire
            gxr.Cells("JS").Value = Subs(i).JS
            gxr.Cells("Gas").Value = Subs(i).Gas
            gxr.Cells("Pick").Value = Subs(i).Pick
            gxr.Cells("LS").Value = Subs(i).LS
            gxr.Cells("Call Required").Value = Subs(i).Req
            gxr.Cells("Other").Value = Subs(i).Other

            gxr.Cells("Call Count").Value = Subs(i).CT
            ' Integer "/" Integer yields a Double. For example, CT 25 of Grand_Total 200 gives
            ' 0.125, shown as "12.5 %". If Grand_Total is 0, the value becomes NaN or Infinity
            ' rather than raising an error.
            gxr.Cells("Percentage").Value = (Subs(i).CT / Grand_Total)
            gxr.Cells("Collected Revenue").Value = Subs(i).Collected
            gxr.EndEdit()

        Next
        gx.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' The status report has no status filter, so only a location is required. It sends request
    ''' 2710 and disables the buttons in the same way as the task pull.
    ''' </summary>
    Private Sub butt_Pull_Stat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butt_Pull_Stat.Click

        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report") : Exit Sub
        End If

        buttPullReport.Enabled = False : butt_Pull_Stat.Enabled = False
        butt_Pull_Stat.Text = "Please Wait.."
        buttPullZip.Enabled = False

        dStart = rf.getDate_Start
        dEnd = rf.getDate_End
        Report_Start_2()
    End Sub

    Private Sub Report_Start_2()
        ' Request 2710 sends only locations and dates; the reply is handled by Report_Finished_2.
        PRIRELOR.WCF_Engine.SendData(2710, PRIRELOR.WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT}, New Long() {rf.getMA_ID}, Nothing)
    End Sub
    ''' <summary>
    ''' Runs for reply 2710 and pairs Setup_Report_1's columns with Show_Report_2. It restores the
    ''' buttons even on a parse error and then selects the second tab.
    ''' </summary>
    Sub Report_Finished_2(ByVal sData As String)
        Setup_Report_1()
        Try
            Show_Report_2(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Report by Task"
        butt_Pull_Stat.Enabled = True
        butt_Pull_Stat.Text = "Report by Status"
        buttPullZip.Text = "Report by Zipcodes"
        buttPullZip.Enabled = True

        TabControl1.SelectTab(1)

    End Sub

    ''' <summary>
    ''' Parses the status-report reply. Records are separated by MidWax. Each record holds Area,
    ''' then Comp, Canc, GOA, GOA_NP, Quote, Void and Collected, separated by "&lt;". The numbers
    ''' pass through sInt and sDecimal rather than implicit conversion.
    ''' </summary>
    Private Sub Setup_Subs_2(ByVal sData As String)
        Dim j As Integer = 0
        Dim sTemp As String = ""
        ReDim Subs(0)
        Do Until sData = ""
            j += 1
            ReDim Preserve Subs(j)
            sTemp = Cut(sData, MidWax)
            With Subs(j)
                .Area = Cut(sTemp, "<")

                .Comp = sInt(Cut(sTemp, "<"))
                .Canc = sInt(Cut(sTemp, "<"))
                .GOA = sInt(Cut(sTemp, "<"))
                .GOA_NP = sInt(Cut(sTemp, "<"))
                .Quote = sInt(Cut(sTemp, "<"))
                .Void = sInt(Cut(sTemp, "<"))
                .Collected = sDecimal(Cut(sTemp, "<"))
            End With
        Loop
    End Sub

    Sub Show_Report_2(ByVal sData As String)

        Setup_Subs_2(sData)
        Check_Coverage()

        Dim i As Integer = 0 : Dim i2 As Integer = 0
        Dim Grand_Total As Integer = 0

        Dim Totals As New strucSub_Area
        Totals.Area = "Totals"

        For i = 0 To Subs.GetUpperBound(0)
            With Subs(i)
                ' A row's call count is the sum of its six status counts. Grand_Total sums those
                ' counts over every entry, so the percentages below add up to 1 across the rows
                ' shown.
                Grand_Total += (.Comp + .Canc + .GOA_NP + .GOA + .Quote + .Void)
                Subs(i).CT = (.Comp + .Canc + .GOA_NP + .GOA + .Quote + .Void)

                Totals.Comp += Subs(i).Comp
                Totals.Canc += Subs(i).Canc
                Totals.GOA += Subs(i).GOA
                Totals.GOA_NP += Subs(i).GOA_NP
                Totals.Quote += Subs(i).Quote
                Totals.Void += Subs(i).Void
                Totals.CT += Subs(i).CT
                Totals.Collected += Subs(i).Collected
            End With
        Next

        For i = 1 To Subs.GetUpperBound(0)
            Dim gxr As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            gxr.BeginEdit()
            gxr.Cells("Area").Value = Subs(i).Area
            gxr.Cells("Complete").Value = Subs(i).Comp
            gxr.Cells("Cancel").Value = Subs(i).Canc
            gxr.Cells("GOA").Value = Subs(i).GOA
            ' The GOA_NP count is shown under the "Dead" heading.
            gxr.Cells("Dead").Value = Subs(i).GOA_NP
            gxr.Cells("Quote").Value = Subs(i).Quote
            gxr.Cells("Void").Value = Subs(i).Void
            gxr.Cells("Call Count").Value = Subs(i).CT
            ' Shares the division behaviour described in Show_Report: a zero Grand_Total gives NaN
            ' or Infinity instead of an exception.
            gxr.Cells("Percentage").Value = (Subs(i).CT / Grand_Total)
            gxr.Cells("Collected Revenue").Value = Subs(i).Collected
            gxr.EndEdit()
        Next

        gx.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' buttPullZip clicks are also handled by buttPullReport_Click, which does the work.
    ''' </summary>
    Private Sub buttPullZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullZip.Click
    End Sub

    ''' <summary>
    ''' Holds its own sorter instance, kept separate from os2, so each list's sort state stays
    ''' independent.
    ''' </summary>
    Dim oSort As New cls_ListView_Sorter
    Private Sub lvOutput_2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' Passes the clicked ListView and column to the shared sorter.
        oSort.Sort(sender, e)
    End Sub
    Private Sub lvOutput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Dim os2 As New cls_ListView_Sorter
    Private Sub lvOutput_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        os2.Sort(sender, e)
    End Sub
    Private Sub lvLocations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
