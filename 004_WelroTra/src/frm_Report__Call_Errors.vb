' Builds a per-dispatcher error-rate report for one dispatch center over a chosen date range. The
' pull button collects the center's logins into a '<'-joined list and a parallel array of name and
' login slots. It sends the list to two web service calls on whichever endpoint IP_Active_Now
' selects, and writes the returned call and error counts into the matching slots. Fill_LV then
' turns each slot into a list row, and Calc_Totals appends summary rows; both read the shared
' disp_Error array, which is reset afterward. The link labels only preset the From and To pickers.
Imports System.Windows.Forms

Public Class frm_Report__Call_Errors
    ''' <summary>
    ''' Login names, each followed by '&lt;' (two logins give 'ab&lt;cd&lt;'), sent as the filter to
    ''' both service calls.
    ''' </summary>
    Private Per_List As String

    ''' <summary>
    ''' One report row: cCount holds calls and eCount holds errors. Both are filled from the service
    ''' replies and stay at zero for logins a reply omits.
    ''' </summary>
    Private Structure strucDisp_Error
        Dim Name As String
        Dim Login As String
        Dim cCount As Single
        Dim eCount As Single
    End Structure
    ''' <summary>
    ''' Shared by the pull handler, Fill_LV and Calc_Totals. Form load sizes it to one element so
    ''' GetUpperBound works before any pull.
    ''' </summary>
    Dim disp_Error() As strucDisp_Error

    Private Sub buttPullReport_Click(sender As System.Object, e As System.EventArgs) Handles buttPullReport.Click
        Dim x As Integer = 0
        Dim strReply1 As String = ""
        Dim strReply2 As String = ""
        Dim strReply3 As String = ""
        Dim rec As Integer = 0
        Dim rec2 As Integer = 0

        Per_List = ""
        ' Starts at index 1, so element 0 of the personnel list is never considered. Because rec
        ' starts at 0, the first match overwrites the single reset element rather than appending
        ' after it.
        For x = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(x).Dispatch_Center = cmbDispatchCenter.Text Then
                Per_List &= Personnel_OLD_LIST(x).Login_Name & "<"
                ReDim Preserve disp_Error(rec)
                disp_Error(rec).Login = Personnel_OLD_LIST(x).Login_Name
                disp_Error(rec).Name = Personnel_OLD_LIST(x).Per_Name
                rec += 1
            End If
        Next

        ' IP_Active_Now picks one of three endpoints. Any other value makes no call, which leaves
        ' strReply1 empty and every cCount at zero.
        Select Case IP_Active_Now
            Case 0
                strReply1 = My.WebServices.WelroTra_alsaVan_p_Service1.disp__Error_Report_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                                            "SERVICE_KEY_PLACEHOLDER", Per_List)
            Case 1
                strReply1 = My.WebServices.WelroTra_alsaVan_b_Service1.disp__Error_Report_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                             "SERVICE_KEY_PLACEHOLDER", Per_List)
            Case 2
                strReply1 = My.WebServices.WelroTra_alsaVan_t_Service1.disp__Error_Report_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                             "SERVICE_KEY_PLACEHOLDER", Per_List)
        End Select


        Dim temp1 As String = ""
        ' strReply3 carries back an error text. When it is empty, the reply is read as alternating
        ' login and count tokens: 'ab<40<cd<12<' sets ab to 40 and cd to 12, with logins matched
        ' without regard to case.
        If strReply3 = "" Then
            Do Until strReply1 = ""
                temp1 = CutIt(strReply1, "<")
                For rec2 = 0 To disp_Error.GetUpperBound(0)
                    If temp1.ToUpper = disp_Error(rec2).Login.ToUpper Then
                        disp_Error(rec2).cCount = CutIt(strReply1, "<")
                        Exit For
                    End If
                Next
            Loop
        Else
            MessageBox.Show(strReply3, "Dispatcher Errors - SQL", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Cleared so that an error text from the first call is not taken for one from the second.
        strReply3 = ""
        rec2 = 0
        Select Case IP_Active_Now
            Case 0
                strReply2 = My.WebServices.WelroTra_alsaVan_p_Service1.disp__Error_Report_Count_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                             "SERVICE_KEY_PLACEHOLDER", Per_List)
            Case 1
                strReply2 = My.WebServices.WelroTra_alsaVan_b_Service1.disp__Error_Report_Count_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                              "SERVICE_KEY_PLACEHOLDER", Per_List)
            Case 2
                strReply2 = My.WebServices.WelroTra_alsaVan_t_Service1.disp__Error_Report_Count_Totals(strReply3, dtp_From.Value, dtp_To.Value,
                              "SERVICE_KEY_PLACEHOLDER", Per_List)
        End Select


        Dim temp2 As String = ""
        If strReply3 = "" Then
            Do Until strReply2 = ""
                temp2 = CutIt(strReply2, "<")
                For rec2 = 0 To disp_Error.GetUpperBound(0)
                    ' The Login <> "" test keeps an empty token from matching an unfilled slot.
                    If temp2.ToUpper = disp_Error(rec2).Login.ToUpper _
                    AndAlso disp_Error(rec2).Login <> "" Then
                        disp_Error(rec2).eCount = CutIt(strReply2, "<")
                        Exit For
                    End If
                Next
            Loop
            ' The list is rebuilt only when the second call returns no message. Otherwise the
            ' message is shown and the tab does not switch.
            lvDisp_Errors.Items.Clear()
            Fill_LV()
            Calc_Totals()
            ' Reset to one empty slot so the next pull starts from a clean array. The list view
            ' keeps the rows already written.
            ReDim disp_Error(0)
            x = 0
            strReply1 = ""
            strReply2 = ""
            strReply3 = ""
            rec = 0
            rec2 = 0
        Else
            MessageBox.Show(strReply3, "Dispatcher Errors - SQL", MessageBoxButtons.OK)
            ReDim disp_Error(0)
            Exit Sub
        End If
        TabControl1.SelectTab(tpResults)
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' Adds one row per slot with a nonzero call count, so the percentage here never divides by
    ''' zero. For example, 3 errors in 40 calls gives 7.5%, which is above 5, so the row is tinted
    ''' pink. A row is still built for an empty login but is not added.
    ''' </summary>
    Private Sub Fill_LV()
        Dim x As Integer = 0
        Dim item As ListViewItem = Nothing
        Dim P As Double = 0.0
        For x = 0 To disp_Error.GetUpperBound(0)
            If disp_Error(x).cCount <> 0 Then
                item = New ListViewItem
                item.Text = disp_Error(x).Name
                item.SubItems.Add(disp_Error(x).Login)
                item.SubItems.Add(disp_Error(x).cCount)
                item.SubItems.Add(disp_Error(x).eCount)
                P = Val(disp_Error(x).eCount * 100) / Val(disp_Error(x).cCount)
                item.SubItems.Add(P & "%")
                If P > 5 Then item.BackColor = Color.Pink
                If disp_Error(x).Login <> "" Then lvDisp_Errors.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sums calls and errors over every slot, including those Fill_LV skipped, which add zero
    ''' calls. It then appends a blank row, a Totals row, another blank row and an Error % row, in
    ''' that order, below the per-dispatcher rows.
    ''' </summary>
    Private Sub Calc_Totals()
        Dim cCount_T As Integer = 0
        Dim eCount_T As Integer = 0
        Dim x As Integer = 0
        Dim item As ListViewItem = Nothing

        For x = 0 To disp_Error.GetUpperBound(0)
            cCount_T += disp_Error(x).cCount
            If disp_Error(x).eCount <> 0 Then eCount_T += Val(disp_Error(x).eCount)
        Next

        item = New ListViewItem
        item.Text = ""
        lvDisp_Errors.Items.Add(item)

        item = New ListViewItem
        item.Text = "Totals"
        item.SubItems.Add("")
        item.SubItems.Add(cCount_T)
        item.SubItems.Add(eCount_T)
        lvDisp_Errors.Items.Add(item)

        item = New ListViewItem
        lvDisp_Errors.Items.Add(item)

        item = New ListViewItem
        item.Text = "Error %"
        item.SubItems.Add("")
        item.SubItems.Add("")

        ' With zero calls, this Double division yields NaN or infinity, which the following test
        ' catches. Otherwise, 7 errors in 300 calls gives 2.333..., which is formatted as '2.33%'.
        Dim P_Total As Double = Val(CSng(Val(eCount_T) * 100)) / Val(cCount_T)
        ' Rates under 0.01 percent, including zero errors or zero calls, are shown as "<0%".
        If cCount_T = 0 OrElse P_Total < 0.01 Then
            item.SubItems.Add("<0%")
        Else
            item.SubItems.Add(Format(P_Total, "###.##") & "%")
        End If
        lvDisp_Errors.Items.Add(item)

        cCount_T = 0
        eCount_T = 0
    End Sub

    Private Sub frm_Report_Dispatcher_Errors_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_report

        ReDim disp_Error(0)

        ' Only named centers are offered, and the pull matches personnel against the combo text
        ' exactly.
        For Each item As WelroTra.PRIRELOR.Dispatch_Centers.Dispatch_Center__Detail In IDSS.Dispatch_Centers.Main_List
            If item.Center_Name <> "" Then cmbDispatchCenter.Items.Add(item.Center_Name)
        Next
    End Sub

    Private Sub buttExport_Click(sender As System.Object, e As System.EventArgs) Handles buttExport.Click
        ' Exports what the list view currently shows, totals rows included, titled with the
        ' selected center.
        IDSS.Export_PHASEOUT.v2(lvDisp_Errors, "Call Errors", "Dispatcher Errors", cmbDispatchCenter.Text)
    End Sub

    Private Sub llToday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        ' The whole of today, from midnight to the last second.
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Going back six days and ending at today's 23:59:59 gives seven calendar days including
        ' today.
        dtp_From.Value = New Date((Now.AddDays(-6)).Year, (Now.AddDays(-6)).Month, (Now.AddDays(-6)).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' From the first day of the current month through the end of today.
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' Covers the whole previous month. DaysInMonth supplies its last day (30 for a 30-day
        ' month), so To lands on that day at 23:59:59. AddMonths also rolls the year back when run
        ' in January.
        dtp_From.Value = New Date((Now.AddMonths(-1)).Year, (Now.AddMonths(-1)).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date((Now.AddMonths(-1)).Year, (Now.AddMonths(-1)).Month,
                                Date.DaysInMonth((Now.AddMonths(-1)).Year, (Now.AddMonths(-1)).Month), 23, 59, 59)
    End Sub
End Class
