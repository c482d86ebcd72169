''' <summary>
''' Shows per-part totals for a date range and a chosen set of locations, with a drill-down list for
''' the selected part. On load the location list gets an *ALL* entry plus each location the user may
''' see for marketing reports, and the dates default to last month. Pulling the report builds a
''' location string and starts a worker thread, which hands its data string back through Me.Invoke
''' so Get_It fills the controls on the form's own thread. Get_It merges records into one lvParts
''' row per key, keeps each row's detail text in subitem 11, and appends a totals row; selecting a
''' row unpacks that detail into lvBreakdown.
''' </summary>
Public Class frm_Report__Parts_Totals

    ''' <summary>
    ''' Index in lvParts of the row last selected, set by lvParts_SelectedIndexChanged.
    ''' </summary>
    Dim selected_LS As Integer
    Dim sLocs As String = ""


    ''' <summary>
    ''' Clears the shared frmR_Part_Totals reference so it no longer points at this closed form.
    ''' </summary>
    Private Sub frm_Report__Parts_Totals_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'RELEASE THE FORM FROM MEMORY
        frmR_Part_Totals = Nothing
    End Sub

    Private Sub frm_Report__Parts_Totals_Control_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report

        ' *ALL* is always item 0, which Build_Locations relies on when it checks Items(0).
        lvLocations.Items.Add("*ALL*")
        ' Starts at 1, so Location(0) is never listed, and a location is listed only if
        ' Check_My_Access grants Reports_Marketing for its index.
        For X As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.Check_My_Access(Per.Access_Levels.Reports_Marketing, X) = True Then
                lvLocations.Items.Add(Locs.Location(X).Loc_Name)
            End If
        Next

        ' The whole previous month: on 15 March this is 1 Feb 00:00:00 to 28 Feb 23:59:59, and in
        ' January AddMonths(-1) rolls back to December of the year before.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub


#Region "CUSTOM_SUB_ROUTINES"


    Private Sub buttPullReport_Click(sender As System.Object, e As System.EventArgs) Handles buttPullReport.Click
        'Build Location String
        sLocs = Build_Locations()

        buttPullReport.Text = "Please Wait.."
        ' The worker must not touch controls directly, so Run_Report__Thread returns its result
        ' through Me.Invoke.
        Dim thThread As New System.Threading.Thread(AddressOf Run_Report__Thread)
        thThread.Start()
    End Sub


    Private Sub Run_Report__Thread()
        Dim sData As String = ""
        ' Invoke blocks this worker until Run_Report__Finished has run on the UI thread with sData
        ' as its one argument.
        Me.Invoke(New PassStringDelegate(AddressOf Run_Report__Finished), New Object() {sData})
    End Sub

    Private Sub Run_Report__Error()

    End Sub

    Private Sub Run_Report__Finished(ByVal sData As String)
        Get_It(sData)


        Me.buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        ' Switches to the second tab so the results are shown.
        Me.tpCrit.SelectTab(1)
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' Returns the location count and then each name, each followed by "&lt;"; with North and South
    ''' checked and *ALL* not, the result is "2&lt;North&lt;South&lt;", and with nothing checked it
    ''' is "0&lt;".
    ''' </summary>
    Private Function Build_Locations() As String

        Dim X As Integer = 0
        Dim iCount As Integer = 0
        Dim sLocs As String = ""

        'Put Together Location String
        Try
            ' CheckedItems holds only checked entries, so *ALL* cannot be among them on this
            ' branch.
            If lvLocations.Items(0).Checked = False Then
                For X = 0 To lvLocations.CheckedItems.Count - 1
                    iCount += 1
                    sLocs &= lvLocations.CheckedItems.Item(X).Text & "<"
                Next
            Else
                ' With *ALL* checked, every location from index 1 is included whether checked or
                ' not.
                For X = 1 To lvLocations.Items.Count - 1
                    iCount += 1
                    sLocs &= lvLocations.Items(X).Text & "<"
                Next
            End If
            sLocs = iCount & "<" & sLocs

        Catch ex As Exception
        End Try

        'Pass back the string
        Return sLocs
    End Function

    '=============================================================================================================================================================================================
    'GET PART TOTALS DATA
    '=============================================================================================================================================================================================
    Sub Get_It(ByVal sData As String)
        ' Clearing first makes a new pull replace earlier results rather than add to them.
        lvBreakdown.Items.Clear()
        lvParts.Items.Clear()
        Dim LP As Integer = 0
        Dim lvi As ListViewItem
        Dim tD As String = ""
        Dim tC As String = ""
        Dim sWork As String = ""


        ' Records are split by "U9a7i" and fields by "~": key, seven amounts, then detail text.
        ' The loop ends only as Cut consumes sData.
        While sData <> ""

            sWork = Cut(sData, "U9a7i")
            tC = Cut(sWork, "~")
            For X = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(X).ID = tC Then
                    Dim y = Personnel_OLD_LIST(X)
                    Exit For
                End If
            Next

            lvi = New ListViewItem(tC)
            ' Rows are matched by item text, so records sharing a key merge into one row.
            Dim R As Integer = -1
            For i As Integer = 0 To lvParts.Items.Count - 1
                If lvParts.Items(i).Text = tC Then
                    R = i
                    Exit For
                End If
            Next
            ' A new row gets 11 empty subitems, giving indexes 0 to 11 for the writes below;
            ' subitem 2 is never filled.
            If R = -1 Then
                For i As Integer = 1 To 11
                    lvi.SubItems.Add("")
                Next
                lvParts.Items.Add(lvi)
                R = lvi.Index
            Else
                lvi = lvParts.Items(R)
            End If
            lvi.SubItems.Item(1).Text = tC
            lvi.SubItems.Item(3).Text = Val(lvParts.Items(R).SubItems.Item(3).Text) + 1
            ' Subitems 4 to 10 take the seven amounts in record order, each added to the row's
            ' current value; subitem 3 counts merged records.
            lvi.SubItems.Item(4).Text = Val(lvParts.Items(R).SubItems.Item(4).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(5).Text = Val(lvParts.Items(R).SubItems.Item(5).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(6).Text = Val(lvParts.Items(R).SubItems.Item(6).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(7).Text = Val(lvParts.Items(R).SubItems.Item(7).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(8).Text = Val(lvParts.Items(R).SubItems.Item(8).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(9).Text = Val(lvParts.Items(R).SubItems.Item(9).Text) + Val(Cut(sWork, "~")).ToString("c")
            lvi.SubItems.Item(10).Text = Val(lvParts.Items(R).SubItems.Item(10).Text) + Val(Cut(sWork, "~")).ToString("c")

            ' The remainder goes into subitem 11 ending in "<", one chunk per merged record, which
            ' the selection handler splits on.
            tD = sWork
            If tD <> "" Then
                lvi.SubItems.Item(11).Text = lvi.SubItems.Item(11).Text & tD & "<"
            End If
        End While

        LP = 0
        Dim sC As String = ""
        Dim sCh As String = ""
        Dim sCr As String = ""
        Dim sV As String = ""
        Dim sM As String = ""
        Dim sA As String = ""
        Dim sPC As String = ""
        Dim sL As String = ""
        ' Runs before the blank and totals rows are added, so they are never summed; Clean_Money
        ' is applied because subitems 4 to 10 hold currency text.
        For LP = 0 To lvParts.Items.Count - 1
            sC = Val(sC) + Val(Clean_Money(lvParts.Items(LP).SubItems(3).Text))
            sCh = Val(sCh) + Val(Clean_Money(lvParts.Items(LP).SubItems(4).Text))
            sCr = Val(sCr) + Val(Clean_Money(lvParts.Items(LP).SubItems(5).Text))
            sV = Val(sV) + Val(Clean_Money(lvParts.Items(LP).SubItems(6).Text))
            sM = Val(sM) + Val(Clean_Money(lvParts.Items(LP).SubItems(7).Text))
            sA = Val(sA) + Val(Clean_Money(lvParts.Items(LP).SubItems(8).Text))
            sPC = Val(sPC) + Val(Clean_Money(lvParts.Items(LP).SubItems(9).Text))
            sL = Val(sL) + Val(Clean_Money(lvParts.Items(LP).SubItems(10).Text))
        Next

        lvi = New ListViewItem
        lvParts.Items.Add(lvi)
        ' The totals row has empty item text and "Totals" in subitem 1; the selection handler uses
        ' both to skip it, and skips the blank row by its empty text.
        lvi = New ListViewItem
        lvi.SubItems.Add("Totals")
        lvi.SubItems.Add("")
        lvi.SubItems.Add(sC)
        lvi.SubItems.Add(sCh)
        lvi.SubItems.Add(sCr)
        lvi.SubItems.Add(sV)
        lvi.SubItems.Add(sM)
        lvi.SubItems.Add(sA)
        lvi.SubItems.Add(sPC)
        lvi.SubItems.Add(sL)
        lvParts.Items.Add(lvi)

    End Sub

    Private Sub lvParts_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvParts.SelectedIndexChanged
        ' Deselecting also fires this event with nothing selected, so it returns before
        ' lvBreakdown is cleared.
        If lvParts.SelectedItems.Count = 0 Then Exit Sub


        lvBreakdown.Items.Clear()
        selected_LS = lvParts.SelectedItems(0).Index

        If lvParts.Items(selected_LS).Text <> "" Then
            If lvParts.Items(selected_LS).SubItems(1).Text <> "Totals" Then
                Dim sBuild As String = lvParts.Items(selected_LS).SubItems(11).Text
                Dim lvi As ListViewItem
                Dim tC(0) As String
                Dim tCD1 As String = ""
                Dim z As Integer = 0
                ' Splits subitem 11 into its "<"-ended chunks; the loop ends only as CutIt
                ' shortens sBuild.
                While sBuild <> ""
                    ReDim Preserve tC(z)
                    tC(z) = CutIt(sBuild, "<")
                    z = z + 1
                End While

                ' A chunk's first "`" field is shown beside every row from that chunk, and the
                ' rest is read three fields at a time, the first making a row and the other two
                ' dropped: "A`1`x`y`2`x`y" gives rows 1 and 2, each with A.
                For x As Integer = 0 To tC.GetUpperBound(0)
                    tCD1 = CutIt(tC(x), "`")
                    If tC(x) <> "" Then
                        While tC(x) <> ""
                            lvi = New ListViewItem
                            lvi.Text = CutIt(tC(x), "`")
                            lvi.SubItems.Add(tCD1)
                            CutIt(tC(x), "`")
                            CutIt(tC(x), "`")
                            lvBreakdown.Items.Add(lvi)
                        End While
                    End If
                Next

            End If
        End If
    End Sub


    Private Sub buttExport_Click(sender As System.Object, e As System.EventArgs) Handles buttExport.Click
        IDSS.Export_PHASEOUT.v2(lvParts, "Parts", "Locksmith - (Parts Totals)", "")
    End Sub

    Private Sub llToday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' AddDays(-6) plus today makes seven days: on the 10th the range starts on the 4th at
        ' 00:00:00.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' Same range Load sets, so keep the two in step.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

#End Region

End Class
