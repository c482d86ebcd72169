''' <summary>
''' Lets the user request log entries from a remote service and browse them in a grid. A click on
''' the pull button sends request 9000 with the date range, target, search term and a last-50 flag.
''' The shared response event is filtered by this form's page ID and marshalled to the UI thread.
''' There the returned text is parsed into Pulled_List, which Refresh_List shows through an optional
''' local text filter. The event handler is added on load and removed on closing, so that responses
''' never reach a closed form.
''' </summary>
Public Class frm_Log_Viewer
    Const FILE_TAG As String = "frm_Log_Viewer"

    ''' <summary>
    ''' Every outgoing request is tagged with this ID, and Connection__Response ignores responses
    ''' carrying any other ID.
    ''' </summary>
    Private My_Page_ID As Long = PRIRELOR.Misc.Get_Special_ID()

    'Temp holder for the decompile loop
    Private Pulled_List As New List(Of PRIRELOR.Loggingx.Log_Detail)

#Region "LOAD"
    Private Sub Frm_Log_Viewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Register Event
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("DT")
        gx.RootTable.Columns.Add("Source_Program")
        gx.RootTable.Columns.Add("Section")
        gx.RootTable.Columns.Add("Error_Msg")
        gx.RootTable.Columns.Add("STrace")

        'Set From/To dates
        dtpFrom.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0).AddDays(-1)
        dtpTo.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)

    End Sub

    Private Sub CmbLogTarget_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLogTarget.SelectedIndexChanged
        Refresh_Pull_Button()
    End Sub
#End Region

#Region "Main Data Retrieval"
    Private Sub Connection__Response(r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Page_ID <> My_Page_ID Then Exit Sub
        ' The response event may fire off the UI thread, so the handling is passed to the form's
        ' thread, and any exception from Invoke is discarded.
        Try
            Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Connection__Response__Action(r As PRIRELOR.WCF_Engine.Request_Details)
        Select Case r.header

            Case 9000 'Pull Logs
                ' This runs before parsing, so the button that was disabled by the click is
                ' enabled again.
                Refresh_Pull_Button()
                Decompile_Data(r.Results)

        End Select

    End Sub

    Private Sub Decompile_Data(data As String)
        ' The loop can only end once data becomes empty, so each parse call must use up part of
        ' it.
        While String.IsNullOrEmpty(data) = False

            Dim LOG As New PRIRELOR.Loggingx.Log_Detail
            LOG.DeCompile_NOLIMIT(data)
            Pulled_List.Add(LOG)

        End While

        Refresh_List()
    End Sub
#End Region

#Region "List Refresh"
    Private Sub Refresh_List()
        gx.ClearItems()

        ' This local filter is matched, ignoring case, against Section, message and stack trace
        ' but not the source file. It is separate from txtFilter, which is sent to the server.
        Dim PF As String = txtPulled_Filter.Text.Trim.ToUpper
        Dim DoFilter As Boolean = Not String.IsNullOrEmpty(PF)

        For Each LOG As PRIRELOR.Loggingx.Log_Detail In Pulled_List
            If DoFilter AndAlso
                (LOG.Section.ToUpper.Contains(PF) OrElse
                LOG.Exception_Message.ToUpper.Contains(PF) OrElse
                LOG.STrace.ToUpper.Contains(PF)) = False Then Continue For

            Dim R As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            R.BeginEdit()
            R.Cells("DT").Value = LOG.DT.ToLocalTime
            R.Cells("Source_Program").Value = LOG.File
            R.Cells("Section").Value = LOG.Section
            R.Cells("Error_Msg").Value = LOG.Exception_Message
            R.Cells("STrace").Value = LOG.STrace
            R.EndEdit()

        Next
        gx.AutoSizeColumns()
    End Sub

    Private Sub TxtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Pull_Button()
    End Sub

    Private Sub Refresh_Pull_Button()
        ' With last-50 unchecked and a term of "ab" (two characters), the button stays disabled.
        ' An empty target overrides every earlier branch.
        If cbLast50.Checked = True Then
            buttPullLogs.Enabled = True
            buttPullLogs.Text = "Pull"

        ElseIf txtFilter.Text.Trim.Length < 3 Then
            buttPullLogs.Enabled = False
            buttPullLogs.Text = "Search Term Required"

        Else
            buttPullLogs.Enabled = True
            buttPullLogs.Text = "Pull"
        End If

        If cmbLogTarget.Text = "" Then
            buttPullLogs.Enabled = False
            buttPullLogs.Text = "Database Target Required"
        End If

    End Sub
#End Region

#Region "Data Pulling"
    Private Sub frm_Log_Viewer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unregister Event
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub ButtPullLogs_Click(sender As Object, e As EventArgs) Handles buttPullLogs.Click
        ' The button stays disabled until a response arrives. The list is cleared first so that
        ' the results replace earlier ones instead of adding to them.
        buttPullLogs.Enabled = False

        Pulled_List.Clear()

        PRIRELOR.WCF_Engine.SendData(9000, PRIRELOR.WCF_Engine.Sections.Reporting, 0L, My_Page_ID,
                 New String() {PRIRELOR.Date_TS.SDT(dtpFrom.Value), PRIRELOR.Date_TS.SDT(dtpTo.Value), cmbLogTarget.Text, txtFilter.Text.Trim, CStr(cbLast50.Checked)}, Nothing, Nothing)
    End Sub
#End Region

#Region "GX"
    Private Sub Gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub


    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then Exit Sub

        ' Only the first selected row's stack trace is shown.
        txtDetails.Text = CStr(gx.SelectedItems(0).GetRow.Cells("STrace").Value)


    End Sub

    Private Sub CbLast50_CheckedChanged(sender As Object, e As EventArgs) Handles cbLast50.CheckedChanged
        ' While this is checked, the date and term inputs are locked, and Refresh_Pull_Button no
        ' longer requires a term.
        If cbLast50.Checked = True Then
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
            txtFilter.Enabled = False
        Else
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
            txtFilter.Enabled = True

        End If
        Refresh_Pull_Button()

    End Sub

    Private Sub TxtPulled_Filter_TextChanged(sender As Object, e As EventArgs) Handles txtPulled_Filter.TextChanged
        Refresh_List()
    End Sub

#End Region


End Class
