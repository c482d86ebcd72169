' A form that lists disputed records for one location and month. On load it fills the location
' list with the locations the user may report on, plus the months and the current year. Refresh
' maps the chosen name back to its location, asks one of three web services for the disputes, and
' splits the backtick-separated reply into rows of nine columns. Double-clicking a row shows its
' last column, and Export hands the list to the shared export routine.
Imports WelroTra.Per

Public Class frm_Disputes

    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click

        Dim I As Integer = 0
        Dim nListItem As ListViewItem
        Dim sData As String
        For I = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(I).Loc_Name = cmbLocation.Text Then Exit For
        Next
        If I > Locs.Location.GetUpperBound(0) Then Exit Sub

        ' Val reads only the leading number, so "3) March" gives 3.
        If Val(cmbMonth.Text) < 1 Then Exit Sub
        If Val(txtYear.Text) < 1900 Then Exit Sub

        buttRefresh.Enabled = False
        lvDisputes.Items.Clear()
        sData = ""

        Try
            Dim aReturn As String = ""

            ' Any value other than 0, 1 or 2 leaves aReturn empty, so the list stays blank with no
            ' error shown.
            Select Case IP_Active_Now
                Case 0
                    aReturn = My.WebServices.WelroTra_alsaVan_p_Service1.pulsar_Get_Disputed(Locs.Location(I).ID_Num, CInt(Val(cmbMonth.Text)), CInt(Val(txtYear.Text)))
                Case 1
                    aReturn = My.WebServices.WelroTra_alsaVan_b_Service1.pulsar_Get_Disputed(Locs.Location(I).ID_Num, CInt(Val(cmbMonth.Text)), CInt(Val(txtYear.Text)))
                Case 2
                    aReturn = My.WebServices.WelroTra_alsaVan_t_Service1.pulsar_Get_Disputed(Locs.Location(I).ID_Num, CInt(Val(cmbMonth.Text)), CInt(Val(txtYear.Text)))
            End Select


while_Next:
            ' Repeats until aReturn is empty; the nine reads must stay in the reply's field order.
            If aReturn <> "" Then
                'Loop
                nListItem = New ListViewItem(CutIt(aReturn, "`"))  'callID  
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'billing request
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'change req
                sData = CutIt(aReturn, "`")
                ' Rows whose processed field is "True" are shown in green.
                If sData = "True" Then nListItem.BackColor = Color.LightGreen
                nListItem.SubItems.Add(sData)  'processed
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'approved
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'address
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'task
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'date
                nListItem.SubItems.Add(CutIt(aReturn, "`"))  'AppMessage
                lvDisputes.Items.Add(nListItem)
                GoTo while_Next
            End If


        Catch ex As Exception
            ' Rows added before the failure stay in the list.
            MessageBox.Show("The dispute list could not be loaded completely." & ControlChars.NewLine & ex.Message, "Dispute", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        buttRefresh.Enabled = True

    End Sub
    Private Sub frm_Disputes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_report
        Dim I As Integer = 0

        cmbLocation.Items.Clear()
        For I = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Reports, I) = True Then
                cmbLocation.Items.Add(Locs.Location(I).Loc_Name)
            End If
        Next

        For I = 1 To 12
            cmbMonth.Items.Add(CStr(I) & ") " & MonthName(I))
        Next

        txtYear.Text = CStr(Now.Year)

        ' Uses the same "n) Month" form as the items, so Refresh can read the month number back.
        cmbMonth.Text = CStr(Now.Month) & ") " & MonthName(Now.Month)

        If cmbLocation.Items.Count > 0 Then cmbLocation.SelectedIndex = 0
    End Sub

    Private Sub lvDisputes_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles lvDisputes.ColumnWidthChanged

    End Sub

    Private Sub lvDisputes_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvDisputes.MouseDoubleClick

        If lvDisputes.SelectedItems.Count = 0 Then Exit Sub

        ' SubItems(8) is the ninth and last column added per row.
        MessageBox.Show(lvDisputes.SelectedItems(0).SubItems(8).Text & ControlChars.NewLine & ControlChars.NewLine, "Dispute", MessageBoxButtons.OK, MessageBoxIcon.None)

    End Sub

    Private Sub lvDisputes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDisputes.SelectedIndexChanged

    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        IDSS.Export_PHASEOUT.v2(lvDisputes, "Disputes", "", "")
    End Sub
End Class
