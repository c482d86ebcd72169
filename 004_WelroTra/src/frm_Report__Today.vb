''' <summary>
''' Pulls a report comparing today with last week for chosen locations. The load handler fills a
''' checkable location list, and the pull button packs the selection into sLocs and starts a worker
''' thread. That thread calls one of two web services with the current time, kept in o. The result
''' comes back to the UI thread through Invoke, either to Report_Finished, which fills lvOutput
''' through Show_Report, or to Report_Error. Both of those re-enable the pull button.
''' </summary>
Public Class frm_Report__Today

    Private o As DateTime '//now report
    Private sLocs As String

    Private Sub frm_Report__NewReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Item 0 is always *ALL*, and Get_Locs relies on that position. Location names are read
        ' from index 1 upward, so Locs.Location(0) is never listed.
        lvLocations.Items.Add("*ALL*")
        For i = 1 To Locs.Location.GetUpperBound(0)
            lvLocations.Items.Add(Locs.Location(i).Loc_Name)
        Next

    End Sub

    Private Sub tsbuttExport_Click(sender As Object, e As EventArgs) Handles tsbuttExport.Click

        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(lvOutput, "Today", "Today ", "")

    End Sub

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click

        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If

        ' The button stays disabled until Report_Finished or Report_Error runs.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        ' sLocs is read on the worker thread, so it must be set before the thread starts.
        sLocs = Get_Locs()
        Dim newTh As New Threading.Thread(AddressOf Report_Start)
        newTh.Start()

    End Sub

    Private Function Get_Locs() As String

        Dim i As Integer = 0, LocCount As Byte, sTmp As String = ""

        ' With *ALL* checked, every location is sent whatever else is checked. Otherwise only the
        ' checked items are sent, and these cannot include *ALL*. Example: checking A and C gives
        ' "2<A<C<".
        If lvLocations.Items(0).Checked = False Then
            For i = 0 To lvLocations.CheckedItems.Count - 1
                LocCount += 1 : sTmp = sTmp & lvLocations.CheckedItems(i).Text & "<"
            Next
        Else
            For i = 1 To lvLocations.Items.Count - 1
                LocCount += 1 : sTmp = sTmp & lvLocations.Items(i).Text & "<"
            Next
        End If

        sTmp = LocCount & "<" & sTmp
        Return sTmp

    End Function

    Private Sub Report_Start()

        Dim tmp As String = ""

        ' Show_Report later reads o for its day labels.
        o = Now
        '//locations should come from all

        Try
        ' A value other than 0 or 1 skips both calls, so tmp stays empty and an empty report is
        ' shown.
        Select Case IP_Active_Now
            Case 0
                tmp = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Today("YOUR_SERVICE_KEY", o, sLocs)

            Case 1
                tmp = My.WebServices.WelroTra_alsaVan_b_Service1.Report__Today("YOUR_SERVICE_KEY", o, sLocs)

        End Select
        Catch ex As Exception
            Try
                ' A service failure only re-enables the button. An InvalidOperationException from
                ' Invoke, such as after the form has closed, is ignored.
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex2 As InvalidOperationException
            End Try
            Exit Sub
        End Try

        Try
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), tmp)
        Catch ex As InvalidOperationException
        End Try

    End Sub

    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    Public Sub Report_Finished(ByVal sData As String)

        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)
    End Sub

    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

    Public Sub Show_Report(ByVal sData As String)

        Dim oLI As ListViewItem
        lvOutput.Items.Clear()

        '//today
        While Not sData = ""

            ' Each pass consumes twelve fields delimited by hg95ks, six for today and six for last
            ' week. The loop ends only once the Cut calls have emptied sData.
            oLI = New ListViewItem
            oLI.Text = "Today (" & Gen.Gen.Day_Pretty(o.Day) & ")"
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            ' Val turns non-numeric text into 0, which shows as "0", and 2.456 shows as "2.46".
            oLI.SubItems.Add(Format(Val(Cut(sData, "hg95ks")), "##0.##"))
            lvOutput.Items.Add(oLI)


            ' A blank row separates today from last week.
            oLI = New ListViewItem
            oLI.Text = ""
            lvOutput.Items.Add(oLI)

            oLI = New ListViewItem
            ' The day is taken from o minus seven days, so o on the 10th gives day 3.
            oLI.Text = "Last Week (" & Gen.Gen.Day_Pretty(o.AddDays(-7).Day) & ")"
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Cut(sData, "hg95ks"))
            oLI.SubItems.Add(Format(Val(Cut(sData, "hg95ks")), "##0.##"))
            lvOutput.Items.Add(oLI)

        End While


    End Sub

End Class
