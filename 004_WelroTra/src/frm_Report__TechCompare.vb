' Builds a technician comparison report in two forms: a list of per-tech averages, counts and
' survey results in lvTechs, and a time breakdown grid in gxB. The pull buttons send a numbered
' request through IDSS.WCF_Engine.SendData, tagged with My_ID. The reply comes back through
' Connection_Response, which moves it to the UI thread and routes it by header code to Show_Report
' or Show_Breakdown. With "group multi" checked, one request covers all selected locations.
' Otherwise the location IDs are queued, and each reply sends the request for the next location,
' so only one request is in flight per queue. The hour range is stored in Report__H1/Report__H2
' before a queued run starts, because later sends no longer have the button's local values.
Imports System.ComponentModel
Imports Janus.Windows.GridEX
Public Class frm_Report__TechCompare
    ''' <summary>
    ''' Standard pulls use this queue. Breakdown pulls use their own queue, so neither clears the
    ''' other.
    ''' </summary>
    Dim Locs_To_Pull As New System.Collections.Generic.Queue(Of Long)
    Dim Breakdown_Locs_To_Pull As New System.Collections.Generic.Queue(Of Long)
    Dim loc_List As New List(Of Long)
    ''' <summary>
    ''' Tags every request this form sends; Connection_Response drops any reply whose Page_ID
    ''' differs, so replies meant for other open forms are ignored.
    ''' </summary>
    Private My_ID As Long = IDSS.Misc.Get_Special_ID
    Dim Approved_MAs As New List(Of Long)
    Private Const FILE_TAG As String = "frm_Report__TechCompare"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Clears the global form reference that Load set, so nothing keeps using a disposed form.
    ''' </summary>
    Private Sub frm_Report__TechCompare_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        frmR_TC = Nothing
    End Sub

    Private Sub frm_Report__TechCompare_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The response event is shared by all forms; this handler is removed again in FormClosing
        ' so a closed form stops receiving replies.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
        frmR_TC = Me
        Me.Icon = My.Resources.icon_report
        UcReport_Feilds1.Setup(Per.mod_Per.Access_Levels.Reports_Tech_Compare, False, ucReport_Feilds.BGStyles.Normal, 0)

        ' The grid layout is built in code: a frozen one-column "Tech" set, followed by column
        ' sets that each hold a Min{i}/Total{i} pair.
        gxB.RootTable = New GridEXTable
        gxB.AllowChildTableGroups = True
        gxB.RootTable.CellLayoutMode = CellLayoutMode.UseColumnSets
        gxB.RootTable.ColumnSetRowCount = 1
        gxB.AlternatingColors = True
        gxB.FrozenColumns = 1
        With gxB.RootTable.ColumnSets.Add
            .Caption = ""
            .ColumnCount = 1
            Dim colTech As New GridEXColumn("Tech")
            gxB.RootTable.Columns.Add(colTech)
            .Add(colTech, 0, 0)
        End With
        ' i is passed ByRef, so each create call numbers its own pair. Acpt..ATA become 1-5, their
        ' buckets 6-10, Complete 11, its buckets 12-16, Cancel 17 and its buckets 18-22, which is
        ' the order Show_Breakdown fills them in.
        Dim i = 0
        gx_Create_Column("Acpt", i)
        gx_Create_Column("Acpt to Enroute", i)
        gx_Create_Column("Trip Time", i)
        gx_Create_Column("OnSite Time", i)
        gx_Create_Column("ATA", i)

        ' These bucket sets reuse the Min/Total keys, but their captions read "#" and "%".
        gx_Create_Columnb("-15", i)
        gx_Create_Columnb("15-30", i)
        gx_Create_Columnb("30-45", i)
        gx_Create_Columnb("45-60", i)
        gx_Create_Columnb("60+", i)

        gx_Create_Column("Complete", i)
        gx_Create_Columnb("-15", i)
        gx_Create_Columnb("15-30", i)
        gx_Create_Columnb("30-45", i)
        gx_Create_Columnb("45-60", i)
        gx_Create_Columnb("60+", i)

        gx_Create_Column("Cancel", i)
        gx_Create_Columnb("-15", i)
        gx_Create_Columnb("15-30", i)
        gx_Create_Columnb("30-45", i)
        gx_Create_Columnb("45-60", i)
        gx_Create_Columnb("60+", i)

    End Sub

    ''' <summary>
    ''' The event may fire off the UI thread; Invoke runs the handling on the form's thread and
    ''' blocks until it is done.
    ''' </summary>
    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = My_ID Then
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        End If
    End Sub
    ''' <summary>
    ''' The header is the request code that was sent (1200, 1202, 1220, 1222), plus 400 for survey
    ''' question results.
    ''' </summary>
    Private Sub Connection_Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header

            Case 400
                Dim sResults As String = r.Results
                While Not String.IsNullOrEmpty(sResults)
                    Dim q As New Question_Lookup__Detail
                    q.Decompile(sResults)
                    Dim per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(q.tech_id)
                    If Not IsNothing(per) Then
                        q.tech_name = per.Display_Name
                    End If
                    ' A row is matched on its displayed name, so the first row showing that tech
                    ' is updated. Q_ID 1 maps to subitem 19, the first of the six question columns
                    ' Show_Report adds.
                    For Each item As ListViewItem In lvTechs.Items
                        If item.Text = q.tech_name Then
                            item.SubItems(18 + q.Q_ID).Text = q.Display
                            GoTo Skip_To_next
                        End If
                    Next
                    Dim lvi As New ListViewItem(q.tech_name)
                    ' With the row text this gives subitems 0-25, wide enough to hold the question
                    ' column at 18 + Q_ID.
                    lvi.SubItems.AddRange({"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
                    lvi.SubItems(18 + q.Q_ID).Text = q.Display
                    lvTechs.Items.Add(lvi)
Skip_To_next:

                End While
            ' A grouped breakdown comes back as a single reply, so the breakdown tab and button
            ' are restored here directly.
            Case 1200
                Show_Breakdown(r.Results)
                DoEvents()
                TabControl1.SelectTab(2)
                buttTimeBreakdown.Enabled = True
                buttTimeBreakdown.Text = "Pull Breakdown"
                Play_Sound(1)
            ' One location of a queued breakdown: its rows are shown and then the next location is
            ' requested, or the run is finished.
            Case 1202
                Show_Breakdown(r.Results)
                Breakdown__Next()

            ' A grouped standard report arrives as a single result set, rendered and finished at
            ' once.
            Case 1220 : Show_Report(r.Results) : techc_Finished()
            Case 1222

                ' r.s(0) carries the location ID back. If the location is not known locally, its
                ' raw text is used as the section heading.
                Dim l = sLong(r.s(0))
                Dim loc = IDSS.Location.Locations.Get_Location(l)
                Dim lname As String
                If IsNothing(loc) Then
                    lname = r.s(0)
                Else
                    lname = loc.Loc_Name__Full
                End If

                techcm__Refresh(r.Results, lname)
                Standard__Pull_Next()


        End Select
    End Sub


    ''' <summary>
    ''' Adds a column set for a timing metric, with an average ("Min") column and a count ("#")
    ''' column.
    ''' </summary>
    Private Sub gx_Create_Column(ByVal sCaption As String, ByRef i As Integer)
        i += 1

        With gxB.RootTable.ColumnSets.Add
            .Caption = sCaption
            .HeaderAlignment = TextAlignment.Center
            .Width = 120
            .ColumnCount = 2


            Dim col As New GridEXColumn("Min" & i)
            col.TextAlignment = TextAlignment.Far
            col.Caption = "Min"
            col.HeaderAlignment = TextAlignment.Far
            gxB.RootTable.Columns.Add(col)
            .Add(col, 0, 0)

            col = New GridEXColumn("Total" & i)
            col.Caption = "#"
            gxB.RootTable.Columns.Add(col)
            .Add(col, 0, 1)

        End With
    End Sub

    ''' <summary>
    ''' Adds a response-time bucket set, captioned "#" and "%", under the same Min{i}/Total{i} keys
    ''' the timing sets use.
    ''' </summary>
    Private Sub gx_Create_Columnb(ByVal sCaption As String, ByRef i As Integer)
        i += 1

        With gxB.RootTable.ColumnSets.Add
            .Caption = sCaption
            .HeaderAlignment = TextAlignment.Center
            .Width = 120
            .ColumnCount = 2


            Dim col As New GridEXColumn("Min" & i)
            col.TextAlignment = TextAlignment.Far
            col.Caption = "#"
            col.HeaderAlignment = TextAlignment.Far
            gxB.RootTable.Columns.Add(col)
            .Add(col, 0, 0)

            col = New GridEXColumn("Total" & i)
            col.Caption = "%"
            gxB.RootTable.Columns.Add(col)
            .Add(col, 0, 1)

        End With
    End Sub

    ''' <summary>
    ''' The list is cleared before the location check, so a rejected click still empties the
    ''' previous results.
    ''' </summary>
    Private Sub buttPullReport_Click(sender As System.Object, e As System.EventArgs) Handles buttPullReport.Click
        lvTechs.Items.Clear()

        If Not UcReport_Feilds1.is_Loc_Checked Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If

        Dim sData As New search_settings
        sData.Date__From = UcReport_Feilds1.getDate_Start
        sData.Date__To = UcReport_Feilds1.getDate_End
        loc_List.Clear()

        UcReport_Feilds1.get_Locs_and_Title(sData.Title, sData.Locs)

        ' When business hours is unchecked, H1 and H2 are left unset and passed along that way.
        Collect_HourRange(sData.H1, sData.H2)
        sData.Public_Only = cbPublic.Checked
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()
        DoEvents()
        ' In grouped mode all locations go in one 1220 request, and the reply ends the run itself.
        If cbGroupMulti.Checked Then
            IDSS.WCF_Engine.SendData(1220, IDSS.WCF_Engine.Sections.Reporting, 0, My_ID,
                                {sData.Locs, UcReport_Feilds1.getDate_Start_SDT,
                                UcReport_Feilds1.getDate_End_SDT, sData.H1,
                                sData.H2, CStr(cbPublic.Checked)}, {UcReport_Feilds1.getMA_ID}, Nothing)
        Else
            ' Stored because Standard__Pull_Next runs later from the reply handler, where sData no
            ' longer exists.
            Report__H1 = sData.H1
            Report__H2 = sData.H2

            Locs_To_Pull.Clear()
            For Each l As Long In UcReport_Feilds1.get_Selected_Locations
                Locs_To_Pull.Enqueue(l)
            Next
            Standard__Pull_Next()
        End If

    End Sub
    ''' <summary>
    ''' Sends a 1222 request for the next queued location. Dates and the public flag are read from
    ''' the controls at each send, so they should stay unchanged until the run finishes. With an
    ''' empty queue it restores the button instead.
    ''' </summary>
    Private Sub Standard__Pull_Next()
        If Locs_To_Pull.Count > 0 Then
            IDSS.WCF_Engine.SendData(1222, IDSS.WCF_Engine.Sections.Reporting, 0, My_ID,
                                      {CStr(Locs_To_Pull.Dequeue),
                                      UcReport_Feilds1.getDate_Start_SDT,
                                      UcReport_Feilds1.getDate_End_SDT, Report__H1,
                                      Report__H2, CStr(cbPublic.Checked)}, {UcReport_Feilds1.getMA_ID}, Nothing)

        Else
            techc_Finished()
        End If
    End Sub

    ''' <summary>
    ''' Appends one grid row per tech from a reply whose rows are separated by "&lt;FK&gt;" and
    ''' whose fields are separated by "&lt;". The Cut calls must stay in the same order as the
    ''' fields in the reply.
    ''' </summary>
    Sub Show_Breakdown(ByRef sData As String)
        Dim i As Integer
        Dim iTotal As Integer
        Dim tech As String


        ' The leading count is read off first so that the loop starts at the first tech row.
        iTotal = sInt(CutIt(sData, "<"))

        While sData <> ""
            Dim item As String = Cut(sData, "<FK>")
            tech = Cut(item, "<").ToUpper
            ' The ID is compared in uppercase against Personnel_OLD_LIST from index 1. If no entry
            ' matches, the uppercased ID is shown as the name.
            For i = 1 To UBound(Personnel_OLD_LIST)
                If Personnel_OLD_LIST(i).ID.ToUpper = tech Then tech = Personnel_OLD_LIST(i).Per_Name : Exit For
            Next i

            With gxB.AddItem
                .BeginEdit()

                .Cells("Tech").Value = tech

                ' i walks pairs 1-22 in the same order that Load created them.
                i = 0

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                ' Bucket fields arrive with the percentage first and then the count, so Total is
                ' read before Min here. Swapping the two lines would swap the columns.
                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                ' Pair 11 is the Complete metric, a plain Min/# pair, so the usual order returns.
                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Min" & i).Value = Cut(item, "<")
                .Cells("Total" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")

                i += 1
                .Cells("Total" & i).Value = Cut(item, "<") & "%"
                .Cells("Min" & i).Value = Cut(item, "<")


                .EndEdit()
            End With
        End While
        ' A blank row is added only while more breakdown locations are queued. The next dequeue
        ' happens after this, so the last location gets no trailing blank.
        If Breakdown_Locs_To_Pull.Count > 0 Then
            With gxB.AddItem
                .BeginEdit()

                .EndEdit()
            End With
        End If

    End Sub

    Public Sub Show_Report(ByRef sDataR As String)
        ' Copies the input, and turns Nothing into "", so the caller's string is not consumed by
        ' the CutIt calls below.
        Dim sData As String = If(sDataR, "")

        Dim i As Integer
        Dim t As Integer = Val(CutIt(sData, "<"))
        Dim item As String
        Dim item_qs As String
        Dim sTech As String
        Dim avg As Double = 0
        Dim ats As Integer = 0
        Dim A, B, C As Long
        Dim lvi As ListViewItem

        Dim x_tot As Long = 0
        Dim q1 As New Question_Detail
        Dim q2 As New Question_Detail
        Dim q3 As New Question_Detail
        Dim q4 As New Question_Detail
        Dim q5 As New Question_Detail
        Dim q6 As New Question_Detail


        For i = 1 To t

            ' Each tech's block ends at "t*aa". t, read from the header, decides how many blocks
            ' are taken, and whatever is left afterwards is the totals section.
            item = Cut(sData, "t*aa")


            item_qs = CutIt(item, "<")
            sTech = item_qs
            Dim per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(sTech)
            If Not IsNothing(per) Then
                sTech = per.Display_Name
            End If
            lvi = New ListViewItem(sTech)

            lvi.SubItems.Add(CutIt(item, "<")) 'accept
            lvi.SubItems.Add(CutIt(item, "<")) 'enroute
            lvi.SubItems.Add(CutIt(item, "<")) 'Trip
            lvi.SubItems.Add(CutIt(item, "<")) 'OnSite time
            lvi.SubItems.Add(CutIt(item, "<")) 'ATA

            lvi.SubItems.Add(CutIt(item, "<")) 'Avg complete
            ' A, B and C are the complete, cancel and GOA counts. For A=8, B=1, C=1 the three
            ' share cells show 80.0%, 10.0% and 10.0%.
            A = Val(CutIt(item, "<"))
            B = Val(CutIt(item, "<"))
            C = Val(CutIt(item, "<"))
            lvi.SubItems.Add(A) 'Complete
            x_tot += A
            ' For a tech with no jobs the percentage cells are left empty.
            lvi.SubItems.Add(If(A + B + C = 0, "", Format(A / (A + B + C), "##0.0%")))
            ' Only techs with at least one completion add to the average. Tech ratios of 0.8 and
            ' 0.25 give a total-row figure of 52.5%, the mean of those ratios, not a pooled share.
            If A > 0 Then avg += A / (A + B + C) : ats += 1
            lvi.SubItems.Add(B) 'Cancel
            lvi.SubItems.Add(If(A + B + C = 0, "", Format(B / (A + B + C), "##0.0%")))
            lvi.SubItems.Add(C) 'GOA
            lvi.SubItems.Add(If(A + B + C = 0, "", Format(C / (A + B + C), "##0.0%")))
            lvi.SubItems.Add(CutIt(item, "<")) 'CDU
            lvi.SubItems.Add(CutIt(item, "<")) 'Tire
            lvi.SubItems.Add(CutIt(item, "<")) 'JS
            lvi.SubItems.Add(CutIt(item, "<")) 'Gas
            lvi.SubItems.Add(CutIt(item, "<")) 'Pick
            lvi.SubItems.Add(CutIt(item, "<")) 'Other


            Dim iQ As Question_Detail

            ' The rest of the item holds six question blocks in order. Each is decoded, shown, and
            ' added into its running total q1..q6.
            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q1)
            lvi.SubItems.Add(iQ.Display)

            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q2)
            lvi.SubItems.Add(iQ.Display)

            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q3)
            lvi.SubItems.Add(iQ.Display)

            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q4)
            lvi.SubItems.Add(iQ.Display)

            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q5)
            lvi.SubItems.Add(iQ.Display)

            iQ = New Question_Detail
            iQ.DeCompile(item)
            iQ.Set_Total(q6)
            lvi.SubItems.Add(iQ.Display)

            ' The name is repeated after the question columns, followed by seven empty subitems
            ' that pad the row.
            lvi.SubItems.Add(sTech)
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")

            lvTechs.Items.Add(lvi)

        Next

        ' A blank separator row comes before the totals row. The totals row takes its first six
        ' fields from what remains of sData after the tech blocks.
        lvTechs.Items.Add("")
        lvi = New ListViewItem("Total (" & t & " techs)")
        lvi.SubItems.Add(CutIt(sData, "<")) 'accept
        lvi.SubItems.Add(CutIt(sData, "<")) 'enroute
        lvi.SubItems.Add(CutIt(sData, "<")) 'Trip
        lvi.SubItems.Add(CutIt(sData, "<")) 'OnSite time
        lvi.SubItems.Add(CutIt(sData, "<")) 'ATA
        lvi.SubItems.Add(CutIt(sData, "<")) 'Avg complete


        ' The sum of every tech's complete count, including techs whose share was skipped from the
        ' average.
        lvi.SubItems.Add(x_tot) 'Complete
        ' If no tech had a completed job, ats is 0 and the cell is left empty.
        lvi.SubItems.Add(If(ats = 0, "", Format(avg / ats, "##0.0%")))


        lvi.SubItems.Add("") 'Cancel
        lvi.SubItems.Add("")
        lvi.SubItems.Add("") 'GOA
        lvi.SubItems.Add("")
        lvi.SubItems.Add("") 'CDU
        lvi.SubItems.Add("") 'Tire
        lvi.SubItems.Add("") 'JS
        lvi.SubItems.Add("") 'Gas
        lvi.SubItems.Add("") 'Pick
        lvi.SubItems.Add("") 'Other

        ' Pooled question results: for example, 3 of 4 and 1 of 4 across two techs show as 50.0%
        ' (8).
        lvi.SubItems.Add(q1.Display)
        lvi.SubItems.Add(q2.Display)
        lvi.SubItems.Add(q3.Display)
        lvi.SubItems.Add(q4.Display)
        lvi.SubItems.Add(q5.Display)
        lvi.SubItems.Add(q6.Display)

        lvi.SubItems.Add("Total (" & t & " techs)")

        lvTechs.Items.Add(lvi)

    End Sub

    ''' <summary>
    ''' Holds one survey question result for one tech, as parsed from a 400 reply.
    ''' </summary>
    Private Class Question_Lookup__Detail
        Const key_mid As String = "|q"
        Const key_end As String = "xu"
        Public tech_id As String
        Public Q_ID As Integer
        Public Yes As Integer
        Public Total As Integer
        Public tech_name As String

        ''' <summary>
        ''' Takes the text up to "xu" as one block, then reads tech ID, question ID, yes count and
        ''' total in that order, each ending at "|q". The tech name starts as the ID until
        ''' Connection_Response finds a display name.
        ''' </summary>
        Public Sub Decompile(ByRef sBatch As String)

            Dim sBlock = Cut(sBatch, key_end)
            tech_id = Cut(sBlock, key_mid)
            Q_ID = Cut(sBlock, key_mid)
            Yes = Cut(sBlock, key_mid)
            Total = Cut(sBlock, key_mid)

            tech_name = tech_id
        End Sub

        ''' <summary>
        ''' Yes 3 of Total 4 gives "75.0% (4)"; a zero total gives an empty cell rather than a
        ''' division.
        ''' </summary>
        Public Function Display() As String
            If Total = 0 Then
                Return ""
            Else
                Return Format(Yes / Total, "##0.0%") & " (" & Total & ")"
            End If
        End Function
    End Class
    ''' <summary>
    ''' Holds one pull's parameters. Clone is a MemberwiseClone whose fields are strings, dates and
    ''' a Boolean, so changing a copy's fields leaves the original as it was.
    ''' </summary>
    Private Class search_settings : Implements ICloneable
        Public H1 As String
        Public H2 As String
        Public Locs As String
        Public Date__From As Date
        Public Date__To As Date
        Public Public_Only As Boolean
        Public Title As String
        Public Location_Name As String
        Public Function Clone() As Object Implements ICloneable.Clone

            Return MemberwiseClone() 'return a copy of the current object

        End Function
    End Class

    ''' <summary>
    ''' Counts yes, no and ignored answers for one survey question, serialised as "|q"-separated
    ''' fields that end with "xu".
    ''' </summary>
    Private Class Question_Detail
        Const key_mid As String = "|q"
        Const key_end As String = "xu"
        Public Yes As Integer
        Public No As Integer
        Public Q_ID As Integer
        Public Ignored As Integer
        ''' <summary>
        ''' Adds this tech's counts into the running total that was passed in. Q_ID is not copied.
        ''' </summary>
        Public Sub Set_Total(ByRef qTotal As Question_Detail)
            qTotal.Yes += Yes
            qTotal.No += No
            qTotal.Ignored += Ignored
        End Sub
        ''' <summary>
        ''' Ignored answers count toward the total, so Yes 3, No 1, Ignored 1 shows "60.0% (5)".
        ''' </summary>
        Public Function Display() As String
            If Total = 0 Then
                Return ""
            Else
                Return Format(Yes / Total, "##0.0%") & " (" & Total & ")"
            End If
        End Function
        Public Function Total() As Integer
            Return Yes + No + Ignored
        End Function
        ''' <summary>
        ''' "1" counts as yes and "0" as no. "2" and any other value count as ignored.
        ''' </summary>
        Public Sub Set_Value(ByVal s As String)
            Select Case s
                Case "1"
                    Yes += 1
                Case "2"
                    Ignored += 1
                Case "0"
                    No += 1
                Case Else
                    Ignored += 1
            End Select

        End Sub

        Public Function Compile() As String
            Return "" & Yes & key_mid & No & key_mid & Q_ID & key_mid & Ignored & key_mid & key_end
        End Function
        ''' <summary>
        ''' Consumes one block from the caller's string ByRef, so repeated calls on the same string
        ''' read successive questions.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, key_end)
            Yes = Cut(sData, key_mid)
            No = Cut(sData, key_mid)
            Q_ID = Cut(sData, key_mid)
            Ignored = Cut(sData, key_mid)
        End Sub
    End Class


    ''' <summary>
    ''' Lets the worker in techcm__Thread marshal each location's result onto the UI thread.
    ''' </summary>
    Private Delegate Sub techcm__Refresh_Delegate(ByVal sData As String, ByVal Loc_Name As String)


    ''' <summary>
    ''' Calls the report web service once per settings entry and renders each result as a labelled
    ''' section. A failed call shows a message and moves on to the next entry.
    ''' </summary>
    Private Sub techcm__Thread(ByVal oList() As search_settings)
        Dim sData As String = ""

        For Each o In oList
            Try
                sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request_v4("<API_KEY>", o.Locs & fDate_toString(o.Date__From) & "<" & fDate_toString(o.Date__To) & "<", o.H1, o.H2, o.Public_Only)

                ' EndInvoke waits until the UI has drawn this section, so sections appear in list
                ' order before the next call begins.
                Dim j = BeginInvoke(New techcm__Refresh_Delegate(AddressOf techcm__Refresh), sData, o.Location_Name)
                EndInvoke(j)
            Catch ex As Exception
                MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        Next
        ' Runs once after every entry has been tried, whether or not each call succeeded.
        Invoke(New MethodInvoker(AddressOf techc_Finished))
    End Sub
    ''' <summary>
    ''' Writes a light-blue location heading row, the report rows, and a blank row that separates it
    ''' from the next location.
    ''' </summary>
    Private Sub techcm__Refresh(ByVal sData As String, ByVal Loc_name As String)

        Dim item As ListViewItem

        item = lvTechs.Items.Add(Loc_name)
        item.BackColor = Color.LightBlue
        Show_Report(sData)
        lvTechs.Items.Add("")
    End Sub

    ''' <summary>
    ''' Makes a single web-service pull. If the call throws, sData stays empty and is still passed
    ''' on to be rendered.
    ''' </summary>
    Private Sub techc__Thread(ByVal o As search_settings)
        Dim sData As String = ""
        Try
            sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request_v4("<API_KEY>", o.Locs & fDate_toString(o.Date__From) & "<" & fDate_toString(o.Date__To) & "<", o.H1, o.H2, o.Public_Only)
        Catch ex As Exception
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


        ' Invoke hands the result to the UI thread, where it is shown and the button is restored.
        Invoke(New mod_Local.PassStringDelegate(AddressOf techc_completed), sData)
    End Sub
    Private Sub techc_completed(ByVal sData As String)
        Show_Report(sData)
        techc_Finished()

    End Sub

    ''' <summary>
    ''' Tab 1 holds the standard list; this also re-enables the pull button and resets its text for
    ''' the next run.
    ''' </summary>
    Private Sub techc_Finished()
        mod_General.DoEvents()
        TabControl1.SelectTab(1)
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Standard"
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' The button caption itself records the current state, so it has to match these exact strings.
    ''' </summary>
    Private Sub buttQuestions_Click(sender As System.Object, e As System.EventArgs) Handles buttQuestions.Click
        If buttQuestions.Text = "Display Survey Questions" Then
            buttQuestions.Text = "Hide Survey Questions"
            lblQuestions.Visible = True
        Else
            buttQuestions.Text = "Display Survey Questions"
            lblQuestions.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Run-wide parameters that the queued pulls read when they send each later request.
    ''' </summary>
    Dim Report__H1 As String
    Dim Report__H2 As String
    Dim Report__Locs As String

    ''' <summary>
    ''' Pairs with the AddHandler in Load.
    ''' </summary>
    Private Sub frm_Report__TechCompare_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    ''' <summary>
    ''' Converts the hour combos to 24-hour text, and only when business hours is checked; otherwise
    ''' H1 and H2 keep whatever the caller passed in.
    ''' </summary>
    Private Sub Collect_HourRange(ByRef H1 As String, ByRef H2 As String)
        If cbBHours.Checked Then
            If cmbH1.Text = "Midnight" Then
                H1 = "0"
            ElseIf cmbH1.Text.Contains("AM") Then
                H1 = cmbH1.Text.Replace("AM", "").Trim
            ElseIf cmbH1.Text.Contains("PM") Then
                ' "3 PM" gives 3 Mod 12 + 12 = 15, and "12 PM" gives 0 + 12 = 12. AM values keep
                ' their number as text, so "9 AM" gives "9".
                H1 = sInt(cmbH1.Text.Replace("PM", "").Trim) Mod 12 + 12
            End If
            If cmbH2.Text = "Midnight" Then
                H2 = "0"
            ElseIf cmbH2.Text.Contains("AM") Then
                H2 = cmbH2.Text.Replace("AM", "").Trim
            ElseIf cmbH2.Text.Contains("PM") Then
                H2 = sInt(cmbH2.Text.Replace("PM", "").Trim) Mod 12 + 12
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the standard pull for the breakdown grid, using request 1200 for grouped runs and
    ''' 1202 per location.
    ''' </summary>
    Private Sub buttTimeBreakdown_Click(sender As System.Object, e As System.EventArgs) Handles buttTimeBreakdown.Click
        Dim alsaVan As String = ""

        If Not UcReport_Feilds1.is_Loc_Checked Then
            MessageBox.Show("You must select a location", "Run Report", MessageBoxButtons.OK)
            Exit Sub
        End If


        gxB.ClearItems()
        buttTimeBreakdown.Enabled = False
        buttTimeBreakdown.Text = "Please Wait.."

        buttTimeBreakdown.Refresh()
        DoEvents()

        Dim H1 As String = ""
        Dim H2 As String = ""
        Collect_HourRange(H1, H2)


        Dim Name As String = ""
        UcReport_Feilds1.get_Locs_and_Title(Name, alsaVan)

        If cbGroupMulti.Checked Then
            ' The grouped request is sent only when Shift is not held down.
            If Not My.Computer.Keyboard.ShiftKeyDown Then
                IDSS.WCF_Engine.SendData(1200, IDSS.WCF_Engine.Sections.Reporting, 0, My_ID,
                    {alsaVan, UcReport_Feilds1.getDate_Start_SDT,
                    UcReport_Feilds1.getDate_End_SDT, H1,
                    H2, CStr(cbPublic.Checked)}, {UcReport_Feilds1.getMA_ID}, Nothing)
            End If
        Else
            'run one at a time.
            Breakdown_Locs_To_Pull.Clear()
            For Each l As Long In UcReport_Feilds1.get_Selected_Locations
                Breakdown_Locs_To_Pull.Enqueue(l)
            Next
            ' Stored so that Breakdown__Next, called later from the reply handler, can send with
            ' the same hours.
            Report__Locs = alsaVan
            Report__H1 = H1
            Report__H2 = H2
            Breakdown__Next()
        End If

    End Sub

    ''' <summary>
    ''' Sends a 1202 request for the next queued location. Each reply comes back through
    ''' Connection_Response and calls this again; an empty queue switches to tab 2 and restores the
    ''' button.
    ''' </summary>
    Private Sub Breakdown__Next()
        If Breakdown_Locs_To_Pull.Count > 0 Then
            IDSS.WCF_Engine.SendData(1202, IDSS.WCF_Engine.Sections.Reporting, 0, My_ID,
                {CStr(Breakdown_Locs_To_Pull.Dequeue), UcReport_Feilds1.getDate_Start_SDT,
                UcReport_Feilds1.getDate_End_SDT, Report__H1,
                Report__H2, CStr(cbPublic.Checked)}, {UcReport_Feilds1.getMA_ID}, Nothing)
        Else
            DoEvents()
            TabControl1.SelectTab(2)
            buttTimeBreakdown.Enabled = True
            buttTimeBreakdown.Text = "Pull Breakdown"
            Play_Sound(1)
        End If
    End Sub
    ''' <summary>
    ''' Exports whichever view is showing: the list when tab 1 is selected, and the breakdown grid
    ''' otherwise.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        If TabControl1.SelectedIndex = 1 Then
            IDSS.Export_PHASEOUT.v2(lvTechs, "Tech Compare", "", "")
        Else
            IDSS.Export_PHASEOUT.v2(gxB, "Tech Compare", "Report Tech Compare", "", False, False, True, False)
        End If
    End Sub

    ''' <summary>
    ''' The hour combos can only be used while business hours is checked, matching when
    ''' Collect_HourRange reads them.
    ''' </summary>
    Private Sub cbBHours_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbBHours.CheckedChanged
        cmbH1.Enabled = cbBHours.Checked
        cmbH2.Enabled = cbBHours.Checked
    End Sub
End Class
