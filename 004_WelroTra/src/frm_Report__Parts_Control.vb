''' <summary>
''' Builds a parts report for each technician. On load, the form sets a default half-month date
''' range. It also fills a checklist with the visible personnel whose location matches one the user
''' has Reports_Marketing access to. Pulling the report walks the checked technicians and calls one
''' of three web services, chosen by IP_Active_Now, for each. Each result opens as a minimized
''' frm_Report__Parts_Child window under frmR_Part. The button caption counts down the technicians
''' still to run, and the first service error ends the run.
''' </summary>
Public Class frm_Report__Parts_Control

    Private Sub buttPullReport_Click(sender As System.Object, e As System.EventArgs) Handles buttPullReport.Click
        Dim X As Integer

        Dim BS As System.Windows.Forms.ListViewItem


        Dim Tech_IDs() As String
        ' Slot 0 stays unused; IDs are stored from index 1, so the upper bound equals the number
        ' of checked technicians.
        ReDim Tech_IDs(0)

        'Selected Techs
        If lvTechs.CheckedItems.Count = 0 Then MsgBox("You must select atleast 1 tech.", MsgBoxStyle.Information, "Pay Summary") : Exit Sub

        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.. " & lvTechs.CheckedItems.Count & " Left"
        buttPullReport.Refresh()
        ' Lets the disabled button and its new caption repaint before the web calls block the
        ' form.
        DoEvents()

        For Each BS In lvTechs.CheckedItems
            ReDim Preserve Tech_IDs(Tech_IDs.GetUpperBound(0) + 1)
            Tech_IDs(Tech_IDs.GetUpperBound(0)) = BS.Text
        Next

        Dim Report__Run As String = ""


        'Tech Up loop and send to web service
        Dim Tech_Up As Integer

        Dim Tech_ID As String
        Dim Error_Message As String = ""

        For Tech_Up = 1 To Tech_IDs.GetUpperBound(0)

            ' Only the values 0, 1 and 2 of IP_Active_Now select a service.
            Select Case IP_Active_Now

                Case 0
                    Report__Run = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Parts_Per_Tech_Load(Error_Message, Tech_IDs(Tech_Up), "YOUR_SERVICE_PASSPHRASE", CDate(fDate_toString(dtp_From.Value)), CDate(fDate_toString(dtp_To.Value)))

                Case 1
                    Report__Run = My.WebServices.WelroTra_alsaVan_b_Service1.Report__Parts_Per_Tech_Load(Error_Message, Tech_IDs(Tech_Up), "YOUR_SERVICE_PASSPHRASE", CDate(fDate_toString(dtp_From.Value)), CDate(fDate_toString(dtp_To.Value)))

                Case 2
                    Report__Run = My.WebServices.WelroTra_alsaVan_t_Service1.Report__Parts_Per_Tech_Load(Error_Message, Tech_IDs(Tech_Up), "YOUR_SERVICE_PASSPHRASE", CDate(fDate_toString(dtp_From.Value)), CDate(fDate_toString(dtp_To.Value)))

            End Select

            If Error_Message <> "" Then MessageBox.Show(Error_Message, "Report__Parts_Per_Tech_Load", MessageBoxButtons.OK)
            ' Jumping to Get_OUT skips the remaining technicians, the final reset, the minimizing
            ' and the sound, so the button is restored here instead.
            If Error_Message <> "" Then buttPullReport.Enabled = True : buttPullReport.Text = "Pull Report" : GoTo Get_OUT

            ' The child window is titled with the ID that CutIt takes from the returned text, not
            ' with the checked item.
            Tech_ID = CutIt(Report__Run, "~")

            For X = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(X).ID = Tech_ID Then Exit For
            Next

            ' X ends one past the upper bound only when no ID matched, so the technician is
            ' skipped and the loop moves on to the next one.
            If X > Personnel_OLD_LIST.GetUpperBound(0) Then MsgBox("Error, Could not locate employee - " & Tech_ID, MsgBoxStyle.OkOnly, "Error") : Continue For

            Dim frmP As New frm_Report__Parts_Child
            frmP.MdiParent = frmR_Part
            frmP.Height = 658
            frmP.Text = Tech_ID

            'Run Report - Get_the_Parts
            frmP.Get_It(Report__Run)

            frmP.WindowState = FormWindowState.Minimized
            frmP.Visible = True


            'Gotta refresh Machine
            buttPullReport.Text = "Please Wait..   " & Tech_IDs.GetUpperBound(0) - (Tech_Up) & " Left"
            buttPullReport.Refresh()
            DoEvents()

        Next

        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"

        ' This is reached only when no service returned an error.
        Me.WindowState = FormWindowState.Minimized
        Play_Sound(1)

Get_OUT:


    End Sub

    Private Sub frm_Report__Parts_Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' From day 16 on, the range is the 1st to the 15th of this month. Otherwise it is the 16th
        ' to the last day of the previous month, so on March 10 it runs from Feb 16 00:00:00 to
        ' Feb 28 or 29 23:59:59.
        If Now.Day > 15 Then
            dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
            dtp_To.Value = New Date(Now.Year, Now.Month, 15, 23, 59, 59)
        Else
            dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 16, 0, 0, 0)
            dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        End If

        Dim Counter As Integer
        Dim Detail As Integer
        Dim Loc_IDs() As String
        Detail = 0
        ReDim Loc_IDs(0)
        For Counter = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_Marketing, Counter) = True Then
                Detail += 1
                ReDim Preserve Loc_IDs(Detail)
                ' The trailing "*" and the leading "*" added in the test below match whole
                ' star-separated segments, so "1*" does not match a location of "11*".
                Loc_IDs(Detail) = Locs.Location(Counter).ID_String & "*"
            End If
        Next

        'Load Techs
        lvTechs.Items.Clear()


        For Counter = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            Try

                ' An Emp_ID that cannot convert to Double throws, and the empty Catch drops that
                ' person silently.
                If CDbl(Personnel_OLD_LIST(Counter).Emp_ID) = 0 Then Continue For
                If Personnel_OLD_LIST(Counter).Invisible = True Then Continue For

                For Detail = 1 To Loc_IDs.GetUpperBound(0)
                    If ("*" & Personnel_OLD_LIST(Counter).Location).IndexOf("*" & Loc_IDs(Detail)) > -1 Then Exit For
                Next

                ' Detail is past the upper bound only when none of the allowed locations matched.
                If Detail > Loc_IDs.GetUpperBound(0) Then Continue For

                Dim lvI As New System.Windows.Forms.ListViewItem(Personnel_OLD_LIST(Counter).ID)
                lvI.SubItems.Add(Personnel_OLD_LIST(Counter).Per_Name)
                lvTechs.Items.Add(lvI)

            Catch

            End Try

        Next


    End Sub



End Class
