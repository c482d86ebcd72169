' Builds a technician time-breakdown report form. The user picks locations, a date range, an
' optional hour window and a public-only flag. The form sends "<"-delimited requests to a reports
' web service and fills a grid whose column sets use the keys "Min1"/"Total1" to
' "Min22"/"Total22"; these keys must line up with the order in which Show_Breakdown reads fields
' from the reply. Pulling either joins all chosen locations into one request or clones one request
' per location, then runs the service call on a background thread. Results come back to the UI
' thread through Invoke/BeginInvoke, and techc_Finished restores the button.
Imports System.Threading
Public Class frm_Report__GPS_Compliance

    ''' <summary>
    ''' Holds one report request so it can be passed to a worker thread as a single object. Locs
    ''' holds "count&lt;name&lt;name&lt;...", H1/H2 are the optional hour bounds, and Location_Name
    ''' is set only for per-location requests.
    ''' </summary>
    Private Class search_settings
        Implements ICloneable
        Public H1 As String
        Public H2 As String
        Public Locs As String
        Public Date__From As DateTime
        Public Date__To As DateTime
        Public Public_Only As Boolean
        Public Location_Name As String
        ''' <summary>
        ''' A memberwise copy gives an independent request, because every field is a String,
        ''' DateTime or Boolean. buttPullReport_Click depends on this when it reuses one object in a
        ''' loop; without Clone, every list entry would be the same object holding the last
        ''' location.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class
    ''' <summary>
    ''' Tallies yes/no/ignored answers for one question and can pack itself into a delimited string
    ''' and unpack from one.
    ''' </summary>
    Private Class Question_Detail

        Public Yes As Integer
        Public No As Integer
        Public Q_ID As Integer
        Public Ignored As Integer
        Private Const key_mid = "|q"
        Private Const key_end = "xu"

        ''' <summary>
        ''' Adds this question's counts into the running total passed in; Q_ID is not touched.
        ''' </summary>
        Sub Set_Total(ByRef qTotal As Question_Detail)
            qTotal.Yes += Me.Yes
            qTotal.No += Me.No
            qTotal.Ignored += Me.Ignored
        End Sub

        ''' <summary>
        ''' Shows the yes share of all answers, ignored ones included, followed by the answer count.
        ''' For Yes=3, No=1, Ignored=0 the result is "75.0% (4)". A zero total returns an empty
        ''' string, which also avoids dividing by zero.
        ''' </summary>
        Function Display() As String
            If Me.Total = 0 Then Return ""

            Return Format(Me.Yes / CDbl(Me.Total), "##0.0%") & " (" & Me.Total & ")"
        End Function

        Function Total() As Integer
            Return Me.Yes + Me.No + Me.Ignored
        End Function

        ''' <summary>
        ''' "1" counts as yes and "0" as no; "2" and any other value, including empty, count as
        ''' ignored.
        ''' </summary>
        Sub Set_Value(ByVal s As String)
            Select Case s
                Case "1" : yes += 1
                Case "2" : Ignored += 1
                Case "0" : No += 1
                Case Else : Ignored += 1
            End Select


        End Sub

        Function Compile() As String


            Return "" & Me.Yes & key_mid & Me.No & key_mid & Me.Q_ID & key_mid & Me.Ignored & key_mid & key_end


        End Function

        ''' <summary>
        ''' Reads one block up to key_end from sBlock, then takes four key_mid-separated fields in
        ''' the order Compile wrote them. sBlock is ByRef, so the caller's string is passed to Cut
        ''' directly.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim sData = Cut(sBlock, key_end)
            yes = Cut(sData, key_mid)
            No = Cut(sData, key_mid)
            Q_ID = Cut(sData, key_mid)
            Ignored = Cut(sData, key_mid)

        End Sub

    End Class

    Private Sub frm_Report__GPS_Compliance_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub frm_Report__GPS_Compliance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index 0 of the location list is always "*ALL*". The pull logic checks Items(0) for that
        ' entry, so it must stay first.
        Me.Icon = My.Resources.icon_report

        lvLocations.Items.Add("*ALL*")
        Dim i As Integer
        ' Location entries start at index 1. A location is listed only if the user passes the
        ' Reports_Tech_Compare access check for that index.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Per.Check_My_Access(Per.Access_Levels.Reports_Tech_Compare, i) Then lvLocations.Items.Add(Locs.Location(i).Loc_Name)
        Next
        ' The default range is the whole previous month: From is day 1 at 00:00:00 and To is its
        ' last day (28 to 31, from DaysInMonth) at 23:59:59. Year and month both come from the
        ' same AddMonths(-1) value, so running in January gives December of the prior year.
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)

        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        ' A fresh root table is laid out with column sets in a single row. Each metric set holds
        ' two sub-columns side by side under one caption.
        gxB.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxB.AllowChildTableGroups = True

        gxB.RootTable.CellLayoutMode = Janus.Windows.GridEX.CellLayoutMode.UseColumnSets
        gxB.RootTable.ColumnSetRowCount = 1
        gxB.AlternatingColors = True
        ' The first column, Tech, stays frozen so technician names stay visible while scrolling
        ' across the 22 metric sets.
        gxB.FrozenColumns = 1
        Dim colSet As Janus.Windows.GridEX.GridEXColumnSet
        Dim col As Janus.Windows.GridEX.GridEXColumn
        colSet = gxB.RootTable.ColumnSets.Add()
        colSet.Caption = ""
        colSet.ColumnCount = 1
        col = New Janus.Windows.GridEX.GridEXColumn("Tech")
        gxB.RootTable.Columns.Add(col)
        colSet.Add(col, 0, 0)

        ' i is a shared ByRef counter through both helpers, so the sets get keys 1 to 22 in call
        ' order: 5 time sets, then 5 buckets, Complete, 5 buckets, Cancel and 5 buckets.
        ' Show_Breakdown fills cells in this exact sequence.
        i = 0
        gx_Create_Column("Acpt", i)
        gx_Create_Column("Acpt to Enroute", i)
        gx_Create_Column("Trip Time", i)
        gx_Create_Column("OnSite Time", i)
        gx_Create_Column("ATA", i)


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
    ''' Adds one two-column set captioned sCaption. The left sub-column, keyed "Min" &amp; i, is
    ''' shown as "Min", and the right, keyed "Total" &amp; i, as "#". i is incremented before use,
    ''' so the first call makes keys 1.
    ''' </summary>
    Private Sub gx_Create_Column(ByVal sCaption As String, ByRef i As Integer)
        Dim colSet As Janus.Windows.GridEX.GridEXColumnSet
        Dim col As Janus.Windows.GridEX.GridEXColumn
        'create another 2 columns.

        i += 1
        colSet = gxB.RootTable.ColumnSets.Add()
        colSet.Caption = sCaption
        colSet.HeaderAlignment = Janus.Windows.GridEX.TextAlignment.Center
        colSet.Width = 120

        ' We want to place 2 columns under a given set.
        colSet.ColumnCount = 2

        col = New Janus.Windows.GridEX.GridEXColumn("Min" & i)
        col.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        col.Caption = "Min"
        col.HeaderAlignment = Janus.Windows.GridEX.TextAlignment.Far
        gxB.RootTable.Columns.Add(col)
        colSet.Add(col, 0, 0)

        col = New Janus.Windows.GridEX.GridEXColumn("Total" & i)
        col.Caption = "#"
        gxB.RootTable.Columns.Add(col)
        colSet.Add(col, 0, 1)

    End Sub

    ''' <summary>
    ''' Bucket variant of gx_Create_Column with the same key pattern and shared counter. It only
    ''' changes the captions: the "Min" key is shown as "#" and the "Total" key as "%".
    ''' </summary>
    Private Sub gx_Create_Columnb(ByVal sCaption As String, ByRef i As Integer)


        i += 1
        Dim colSet As Janus.Windows.GridEX.GridEXColumnSet = gxB.RootTable.ColumnSets.Add()
        colSet.Caption = sCaption
        colSet.HeaderAlignment = Janus.Windows.GridEX.TextAlignment.Center
        colSet.Width = 120

        ' We want to place 2 columns under a given set.
        colSet.ColumnCount = 2
        Dim col As New Janus.Windows.GridEX.GridEXColumn("Min" & i)
        col.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        col.Caption = "#"
        col.HeaderAlignment = Janus.Windows.GridEX.TextAlignment.Far
        gxB.RootTable.Columns.Add(col)
        colSet.Add(col, 0, 0)
        col = New Janus.Windows.GridEX.GridEXColumn("Total" & i)

        col.Caption = "%"
        gxB.RootTable.Columns.Add(col)
        colSet.Add(col, 0, 1)
    End Sub


    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click

        Dim oRequest As New search_settings

        oRequest.Date__From = Me.dtp_From.Value
        oRequest.Date__To = Me.dtp_To.Value
        ' H1/H2 stay unset (Nothing) unless business hours are checked, because Collect_HourRange
        ' only assigns them in that case.
        Collect_HourRange(oRequest.H1, oRequest.H2)

        If lvLocations.CheckedItems.Count = 0 Then MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report") : Exit Sub
        oRequest.Public_Only = cbPublic.Checked

        ' The button stays disabled until techc_Finished re-enables it on the UI thread, which
        ' stops overlapping pulls. DoEvents lets the new caption paint before work starts.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()
        DoEvents()

        Dim i As Integer

        oRequest.Locs = ""
        ' Grouped mode sends one request for all locations. With two checked names the location
        ' part is "2<North<South<".
        If cbGroupMulti.Checked Then
            Dim iLoc As Byte
            ' If "*ALL*" is checked, every real location from index 1 is used regardless of its
            ' own check; otherwise only the checked items are used.
            If lvLocations.Items(0).Checked = False Then
                For i = 0 To lvLocations.CheckedItems.Count - 1
                    iLoc += 1
                    oRequest.Locs &= lvLocations.CheckedItems(i).Text & "<"
                Next
            Else
                For i = 1 To lvLocations.Items.Count - 1
                    iLoc += 1
                    oRequest.Locs &= lvLocations.Items(i).Text & "<"
                Next
            End If

            oRequest.Locs = CStr(iLoc) & "<" & oRequest.Locs

            Dim oThread As New Thread(AddressOf techc__Thread)
            oThread.Start(oRequest)
        Else
            ' Ungrouped mode builds one request per location, each with a count of 1, for example
            ' "1<North<". Each request is a clone, so the entries stay distinct.
            Dim oList As New List(Of search_settings)
            If lvLocations.Items(0).Checked = False Then
                For Each lst As ListViewItem In lvLocations.CheckedItems
                    oRequest.Location_Name = lst.Text
                    oRequest.Locs = 1 & "<" & lst.Text & "<"
                    oList.Add(oRequest.Clone)
                Next
            Else
                For Each lst As ListViewItem In lvLocations.Items
                    If lst.Text = "*ALL*" Then Continue For
                    oRequest.Location_Name = lst.Text
                    oRequest.Locs = 1 & "<" & lst.Text & "<"
                    oList.Add(oRequest.Clone)
                Next
            End If

            Dim oThread As New Thread(AddressOf techcm__Thread)
            oThread.Start(oList.ToArray)
        End If


    End Sub
    ''' <summary>
    ''' Fills the grid from a breakdown reply. After a leading count field, each technician block
    ''' runs up to "&lt;FK&gt;": the ID, then 44 "&lt;"-separated fields, two for each of the 22
    ''' column sets. The loop ends only when the Cut calls have consumed sData down to an empty
    ''' string.
    ''' </summary>
    Public Sub Show_Breakdown(ByRef sData As String)

        Dim K As Integer = sInt(CutIt(sData, "<"))

        While Not sData = ""
            Dim i As Integer
            Dim sTech = Cut(sData, "<FK>")
            Dim sTechName As String = Cut(sTech, "<").ToUpper
            ' Replaces the upper-cased ID with the matching name from Personnel_OLD_LIST,
            ' searching from index 1. If nothing matches, the upper-cased ID is shown as is.
            For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)

                If Personnel_OLD_LIST(i).ID.ToUpper = sTechName Then

                    sTechName = Personnel_OLD_LIST(i).Per_Name

                    Exit For
                End If
            Next

            Dim row As Janus.Windows.GridEX.GridEXRow = gxB.AddItem()
            row.BeginEdit()
            row.Cells("Tech").Value = sTechName
            i = 0


            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            ' In the bucket sets the reply lists the percentage before the count. The first field
            ' goes to the "Total" key (the "%" column) with "%" appended, and the second goes to
            ' the "Min" key (the "#" column).
            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")


            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            ' Set 11 is the Complete header set, so it is read in min-then-count order like the
            ' time sets.
            i += 1
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")
            ' Set 17 is the Cancel header set, again read in min-then-count order.
            i += 1

            row.Cells("Min" & i).Value = Cut(sTech, "<")
            row.Cells("Total" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")


            i += 1
            row.Cells("Total" & i).Value = Cut(sTech, "<") & "%"
            row.Cells("Min" & i).Value = Cut(sTech, "<")

            row.EndEdit()

        End While

    End Sub

    Public Sub Show_Report(ByRef sDataR As String)

    End Sub

    ''' <summary>
    ''' Turns a pay-period label into a date range by finding the first full month name the text
    ''' contains. If no month name is found, the dates are left unchanged.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        Dim iMonth As Byte = 1

        Do
            If cmbPP.Text.IndexOf(MonthName(iMonth, False)) > -1 Then Exit Do

            iMonth += 1

        Loop While iMonth <= 12

        If iMonth > 12 Then Exit Sub

        Dim ddate As Date = Now

        ' A month later than the current one is taken from last year. In March, a label naming
        ' November means November of the previous year.
        If iMonth > Now.Month Then ddate = ddate.AddYears(-1)
        ' "1st" covers days 1 to 15, "2nd" covers day 16 to the month's last day, and any other
        ' label covers the whole month. Each range ends at 23:59:59.
        If cmbPP.Text.IndexOf("1st") > -1 Then
            Me.dtp_From.Value = New Date(ddate.Year, iMonth, 1)


            Me.dtp_To.Value = New Date(ddate.Year, iMonth, 15, 23, 59, 59)

        Else
            If cmbPP.Text.IndexOf("2nd") > -1 Then
                Me.dtp_From.Value = New Date(ddate.Year, iMonth, 16)
                Me.dtp_To.Value = New Date(ddate.Year, iMonth, Date.DaysInMonth(ddate.Year, iMonth), 23, 59, 59)

            Else
                Me.dtp_From.Value = New Date(ddate.Year, iMonth, 1)

                Me.dtp_To.Value = New Date(ddate.Year, iMonth, Date.DaysInMonth(ddate.Year, iMonth), 23, 59, 59)
            End If
        End If
    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' The last seven days include today: From is six days ago at 00:00:00.
        Me.dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)

        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
    ''' <summary>
    ''' Converts the hour pickers into 24-hour strings only when business hours are checked;
    ''' otherwise the ByRef arguments are left as they were. "Midnight" gives "0", "9 AM" gives "9"
    ''' and "3 PM" gives "15". A text with neither AM nor PM leaves that bound unchanged.
    ''' </summary>
    Private Sub Collect_HourRange(ByRef H1 As String, ByRef H2 As String)

        If Me.cbBHours.Checked Then

            If cmbH1.Text = "Midnight" Then
                H1 = "0"
            ElseIf cmbH1.Text.Contains("AM") Then
                H1 = cmbH1.Text.Replace("AM", "").Trim
            ElseIf cmbH1.Text.Contains("PM") Then
                H1 = CStr((sInt(cmbH1.Text.Replace("PM", "").Trim) + 12))
            End If

            If cmbH2.Text = "Midnight" Then
                H2 = "0"
            ElseIf cmbH2.Text.Contains("AM") Then
                H2 = cmbH2.Text.Replace("AM", "").Trim
            ElseIf cmbH2.Text.Contains("PM") Then
                H2 = CStr((sInt(cmbH2.Text.Replace("PM", "").Trim) + 12))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Synchronous breakdown pull. It calls the service on the UI thread and renders each reply
    ''' immediately through Show_Breakdown, so the grid is cleared first.
    ''' </summary>
    Private Sub buttTimeBreakdown_Click(sender As Object, e As EventArgs)

        gxB.ClearItems()

        Dim sDataR As String = ""
        Dim sData As String = ""
        If Me.lvLocations.CheckedItems.Count = 0 Then MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report") : Exit Sub

        DoEvents()


        Dim i As Integer
        Dim H1 As String = ""
        Dim H2 As String = ""

        Collect_HourRange(H1, H2)

        If cbGroupMulti.Checked Then
            Dim iLoc As Byte
            If lvLocations.Items(0).Checked = False Then
                For i = 0 To lvLocations.CheckedItems.Count - 1
                    iLoc += 1
                    sDataR &= lvLocations.CheckedItems(i).Text & "<"
                Next
            Else
                For i = 1 To lvLocations.Items.Count - 1
                    iLoc += 1
                    sDataR &= lvLocations.Items(i).Text & "<"
                Next
            End If

            sDataR = CStr(iLoc) & "<" & sDataR
            Try


                ' IP_Active_Now picks the server. The production call passes the public-only flag,
                ' while the backup call takes no such argument.
                Select Case IP_Active_Now


                    Case DBS.production
                        sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request__Detailed_v3("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2, cbPublic.Checked)


                    Case DBS.backup
                        sData = My.WebServices.WelroTra_Reports_b_reports.report__Techc_Request__Detailed_v2("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2)


                End Select
            Catch ex As Exception
                MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try
            ' In grouped mode the one reply holds every technician across all chosen locations.
            Call Show_Breakdown(sData)
        Else
            'get a different report running for each location.
            If lvLocations.Items(0).Checked = False Then
                For Each lst As ListViewItem In lvLocations.CheckedItems

                    sDataR = 1 & "<" & lst.Text & "<"
                    Try


                        Select Case IP_Active_Now


                            Case DBS.production
                                sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request__Detailed_v3("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2, cbPublic.Checked)


                            Case DBS.backup
                                sData = My.WebServices.WelroTra_Reports_b_reports.report__Techc_Request__Detailed_v2("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2)


                        End Select
                    Catch ex As Exception
                        MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Try

                    Call Show_Breakdown(sData)

                    ' An empty row after each location's technicians separates the groups in the
                    ' grid.
                    Dim row As Janus.Windows.GridEX.GridEXRow = gxB.AddItem()
                    row.BeginEdit()

                    'for the aesthetic, add a blank row to visually seperate each location
                    row.EndEdit()
                Next
            Else
                For Each lst As ListViewItem In lvLocations.Items
                    If lst.Text = "*ALL*" Then Continue For

                    sDataR = 1 & "<" & lst.Text & "<"
                    Try


                        Select Case IP_Active_Now


                            Case DBS.production
                                sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request__Detailed_v3("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2, cbPublic.Checked)


                            Case DBS.backup
                                sData = My.WebServices.WelroTra_Reports_b_reports.report__Techc_Request__Detailed_v2("REPORTS_SERVICE_KEY", sDataR & mod_General.fDate_toString(dtp_From.Value) & "<" & mod_General.fDate_toString(dtp_To.Value) & "<", H1, H2)


                        End Select
                    Catch ex As Exception
                        MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Try


                    Call Show_Breakdown(sData)
                    Dim row As Janus.Windows.GridEX.GridEXRow = gxB.AddItem()
                    row.BeginEdit()

                    'for the aesthetic, add a blank row to visually seperate each location
                    row.EndEdit()
                Next

            End If
        End If
        DoEvents()

        Me.TabControl1.SelectTab(1)
        Play_Sound(1)


    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Exporting from the criteria tab (index 0) is ignored, so only the results tab is
        ' exported.
        If Me.TabControl1.SelectedIndex = 0 Then Exit Sub 'criteria
        Call IDSS.Export_PHASEOUT.v2(gxB, "Tech Compare", "Report Tech Compare", "", False, False, True, False)

    End Sub
    ''' <summary>
    ''' The hour pickers are enabled only while business hours are checked, matching when
    ''' Collect_HourRange reads them.
    ''' </summary>
    Private Sub cbBHours_CheckedChanged(sender As Object, e As EventArgs) Handles cbBHours.CheckedChanged
        cmbH1.Enabled = cbBHours.Checked
        cmbH2.Enabled = cbBHours.Checked
    End Sub

#Region "Threading"
    Private Delegate Sub techcm__Refresh_Delegate(ByVal sData As String, ByVal Loc_Name As String)
    ''' <summary>
    ''' Runs on a worker thread and handles the per-location requests one after another. It then
    ''' signals completion once through techc_Finished.
    ''' </summary>
    Private Sub techcm__Thread(ByVal oList As search_settings())

        Dim sData As String = ""
        For Each item In oList
            Try


                sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request_v4("REPORTS_SERVICE_KEY", item.Locs & mod_General.fDate_toString(item.Date__From) & "<" & mod_General.fDate_toString(item.Date__To) & "<", item.H1, item.H2, item.Public_Only)
                'may not be thread safe, invoke it.
                Dim ar As IAsyncResult = Me.BeginInvoke(New techcm__Refresh_Delegate(AddressOf techcm__Refresh), sData, item.Location_Name)
                ' EndInvoke waits for the UI thread to finish rendering this reply before the next
                ' request starts, so results appear in list order.
                Me.EndInvoke(ar)

            Catch ex As Exception
                MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try
        Next
        ' Invoke throws InvalidOperationException when the form can no longer accept calls, for
        ' example after it has closed; that case is ignored.
        Try
            Me.Invoke(New MethodInvoker(AddressOf techc_Finished))
        Catch ex As InvalidOperationException
        End Try


    End Sub
    Private Sub techcm__Refresh(ByVal sData As String, ByVal Loc_name As String)
        Call Show_Report(sData)
    End Sub
    ''' <summary>
    ''' Worker-thread body for a grouped request. If the call fails, sData stays empty and is still
    ''' passed to techc_completed, so the button is restored either way.
    ''' </summary>
    Private Sub techc__Thread(ByVal o As search_settings)

        Dim sData As String = ""
        Try
            sData = My.WebServices.WelroTra_Reports_p_reports.report__Techc_Request_v4("REPORTS_SERVICE_KEY", o.Locs & mod_General.fDate_toString(o.Date__From) & "<" & mod_General.fDate_toString(o.Date__To) & "<", o.H1, o.H2, o.Public_Only)
        Catch ex As Exception
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
        'may not be thread safe, invoke it.
        Try
            Me.Invoke(New PassStringDelegate(AddressOf techc_completed), sData)
        Catch ex As InvalidOperationException
        End Try


    End Sub
    Private Sub techc_completed(ByVal sData As String)
        Call Show_Report(sData)
        techc_Finished()
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after every pull path: it shows the results tab, re-enables the pull
    ''' button with its normal caption and plays the completion sound.
    ''' </summary>
    Private Sub techc_Finished()
        DoEvents()
        Me.TabControl1.SelectTab(1)
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Standard"
        Play_Sound(1)
    End Sub

#End Region

    ''' <summary>
    ''' Only toggles the button's own caption between the two labels; nothing else changes here.
    ''' </summary>
    Private Sub buttQuestions_Click(sender As Object, e As EventArgs) Handles buttQuestions.Click
        If buttQuestions.Text = "Display Survey Questions" Then
            buttQuestions.Text = "Hide Survey Questions"
        Else
            buttQuestions.Text = "Display Survey Questions"
        End If
    End Sub

End Class
