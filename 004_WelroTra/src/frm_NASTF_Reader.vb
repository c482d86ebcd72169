' Lets the user pull form records for chosen locations, list them in a grid and print them in
' batches. On load it restores the saved locations and pay period, subscribes to the shared
' request response event and builds the grid columns. A pull sends request 10000 or 10002 tagged
' with this form's page ID, and only responses carrying that ID are handled, on the UI thread,
' where they fill the grid. Printing collects UIDs into a shared list, walks it on a worker thread
' and reports each finished print with request 10010. Closing the form removes the handler and
' saves the settings.
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Date_TS
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.AccX.Forms
Imports WelroTra.PRIRELOR.Reports

Public Class frm_NASTF_Reader
    '
    'BEGIN - DECLARATIONS
    '
    Dim Selected_Locations As New List(Of Long)
    ''' <summary>
    ''' Tags every request this form sends, so shared response events can be matched back to this
    ''' instance.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    Const FILE_TAG As String = "frm_NASTF_Reader"
    ''' <summary>
    ''' Filled by the print menu handlers and read by the print thread; the menu is disabled during
    ''' a batch so the list is not rebuilt mid-run.
    ''' </summary>
    Dim Forms_To_Print As New List(Of Guid)
    '
    'END - DECLARATIONS
    '
    Private Sub frm_NASTF_Reader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        'load last state
        '
        Settings_Mgr.Pay_Peroid__Set(cmbPP)
        ' Saved layout is location IDs joined by "*", the section marker, the pay period text,
        ' then the marker again, so locations 5 and 12 with period Weekly give "5*12*hg95ks"
        ' followed by "Weeklyhg95ks".
        Dim s_Setting As String = Settings_Mgr.get_Settings(Report_Settings__Detail.Forms_Reports.Form_NASTF)
        Dim Location_Setting As String = Cut(s_Setting, "hg95ks")
        cmbPP.Text = Cut(s_Setting, "hg95ks")
        ' An empty saved period falls back to the default pay period.
        If cmbPP.Text = "" Then
            Settings_Mgr.Pay_Peroid__Set_Default(cmbPP)
        End If
        While Not String.IsNullOrEmpty(Location_Setting)
            Dim temp_id As Long = sLong(Cut(Location_Setting, "*"))
            ' A Long compared with Nothing is compared with zero, so zero IDs are not added.
            If temp_id <> Nothing Then
                Selected_Locations.Add(temp_id)
            End If
        End While
        Refresh_Location_Names()
        '
        'Setup Connection
        '
        AddHandler Req.Response, AddressOf Connection__Response
        '
        'Setup grid
        '
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' These column names are the keys the rest of the form uses to read and write cells.
        gx.RootTable.Columns.Add("Call UID").Visible = False
        gx.RootTable.Columns.Add("Issued On")
        gx.RootTable.Columns.Add("UID").Visible = False
        gx.RootTable.Columns.Add("Printed")
    End Sub
    ''' <summary>
    ''' Writes the same layout the load handler reads back, so the two must change together.
    ''' </summary>
    Private Sub Save_Settings()
        Dim s As String = ""
        For Each i As Long In Selected_Locations
            s &= i.ToString & "*"
        Next
        s &= "hg95ks"
        s &= cmbPP.Text & "hg95ks"
        Settings_Mgr.save_Settings(Report_Settings__Detail.Forms_Reports.Form_NASTF, s)
    End Sub
    Private Sub Connection__Response(r As Request_Details)
        ' Responses for other pages raise the same event and are ignored here.
        If r.Page_ID = my_page_id Then
            Try
                ' The event may arrive off the UI thread, so handling is marshalled through
                ' Invoke; any exception from Invoke is dropped.
                Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        ' 10000 and 10002 are the two pull requests; re-enabling the pull button here ends the
        ' wait started when it was disabled, while other headers such as 10010 do nothing.
        Select Case r.header
            Case 10000, 10002
                '
                'reset tabs
                '
                TabControl1.SelectedTab = TabPage2

                Decompile_Data(r.Results)
                buttPullData.Enabled = True
        End Select
    End Sub
    Private Sub Decompile_Data(ByVal sBatch As String)
        '
        gx.ClearItems()
        While Not String.IsNullOrEmpty(sBatch)
            ' Records are split on "iqfsl" and fields on "oz`a"; the Cut calls below must stay in
            ' the field order Call UID, issue time, printed flag, UID.
            Dim s As String = Cut(sBatch, "iqfsl")
            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells.Item("Call UID").Value = Cut(s, "oz`a")
            ' The pull sends UTC times through get_SDT, and the returned time is converted with
            ' set_SDT and shown in local time.
            r.Cells.Item("Issued On").Value = set_SDT(Cut(s, "oz`a")).ToLocalTime
            ' The flag is stored as the text Yes or No, which the print menu handlers compare
            ' against exactly.
            r.Cells.Item("Printed").Value = IIf(sBool(Cut(s, "oz`a")), "Yes", "No")
            r.Cells.Item("UID").Value = Cut(s, "oz`a")
            r.EndEdit()
        End While
        gx.AutoSizeColumns()
    End Sub
    Private Sub frm_NASTF_Reader_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared event so a closed form receives no further responses.
        RemoveHandler Req.Response, AddressOf Connection__Response
        Save_Settings()
    End Sub
    Private Sub Refresh_Location_Names()
        If Selected_Locations.Count = 0 Then
            lblLocations.Text = "No Locations Selected"
            Exit Sub
        End If
        lblLocations.Text = ""
        For Each i As Long In Selected_Locations
            lblLocations.Text &= Locations.Get__Name_Full(i) & vbNewLine
        Next
    End Sub
    Private Sub buttSelectLocations_Click(sender As Object, e As EventArgs) Handles buttSelectLocations.Click
        Get_Locations()
    End Sub
    Private Sub Get_Locations()
        ' The dialog starts from the current list, which is replaced only when the user confirms
        ' with OK.
        Dim F As New frm_Location_Selection(Selected_Locations)
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Locations.Clear()
            Selected_Locations.AddRange(F.Selected_Locations.ToArray)
            Refresh_Location_Names()
        End If
    End Sub
    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Changing the pay period updates the From and To date pickers used by a date pull.
        Settings_Mgr.Pay_Peroid__Run(cmbPP, dtp_To, dtp_From)
    End Sub
    Private Sub buttPullData_Click(sender As Object, e As EventArgs) Handles buttPullData.Click
        ' A pull needs at least one location; the picker is offered, and if it is cancelled or
        ' left empty nothing is sent.
        If Selected_Locations.Count = 0 Then
            Get_Locations()
            If Selected_Locations.Count = 0 Then Exit Sub
        End If
        buttPullData.Enabled = False
        If rbPull_by_Date.Checked Then
            ' Date pull sends the From and To values in UTC; the other branch sends no dates.
            Send_Data__Phaseout(10000, 0, Sections.Accounting, my_page_id, {get_SDT(dtp_From.Value.ToUniversalTime), get_SDT(dtp_To.Value.ToUniversalTime)}, Selected_Locations.ToArray, Nothing)
        Else
            Send_Data__Phaseout(10002, 0, Sections.Accounting, my_page_id, Nothing, Selected_Locations.ToArray, Nothing)
        End If
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
    End Sub

    ''' <summary>
    ''' Opens the first selected form for viewing only, using the one-argument printer window.
    ''' </summary>
    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim sUID As String = gx.SelectedItems(0).GetRow.Cells("UID").Value
        Dim URL As String = "http://forms.example/nastf.aspx?nid=" & sUID
        Dim F As New frm_Printer(URL)
        F.Visible = True
        F.BringToFront()

    End Sub

    Private Sub PrintNewEntriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintNewEntriesToolStripMenuItem.Click
        Forms_To_Print.Clear()
        For Each R As Janus.Windows.GridEX.GridEXRow In gx.GetRows
            ' Rows are picked by the Printed text, so only rows showing No are queued.
            If R.Cells("Printed").Value = "No" Then
                Dim gUID As Guid = sGuid(R.Cells("UID").Value)
                ' Guid.Empty, the value of Nothing for a Guid, is skipped.
                If gUID <> Nothing Then
                    Forms_To_Print.Add(gUID)
                End If
            End If
        Next
        If Forms_To_Print.Count > 0 Then
            Start_Print()
        End If
    End Sub

    Private Sub PrintAllEntriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintAllEntriesToolStripMenuItem.Click
        Forms_To_Print.Clear()
        For Each R As Janus.Windows.GridEX.GridEXRow In gx.GetRows
            Dim gUID As Guid = sGuid(R.Cells("UID").Value)
            If gUID <> Nothing Then
                Forms_To_Print.Add(gUID)
            End If
        Next
        If Forms_To_Print.Count > 0 Then
            Start_Print()
        End If
    End Sub

    Private Sub PrintOnlyAlreadyPrintedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintOnlyAlreadyPrintedToolStripMenuItem.Click
        Forms_To_Print.Clear()
        For Each R As Janus.Windows.GridEX.GridEXRow In gx.GetRows
            If R.Cells("Printed").Value = "Yes" Then
                Dim gUID As Guid = sGuid(R.Cells("UID").Value)
                If gUID <> Nothing Then
                    Forms_To_Print.Add(gUID)
                End If
            End If
        Next
        If Forms_To_Print.Count > 0 Then
            Start_Print()
        End If
    End Sub

    Private Sub PrintSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintSelectedToolStripMenuItem.Click
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Forms_To_Print.Clear()
        ' Every selected row is queued, unlike double-click, which uses only the first.
        For Each R As Janus.Windows.GridEX.GridEXSelectedItem In gx.SelectedItems
            Dim gUID As Guid = sGuid(R.GetRow.Cells("UID").Value)
            If gUID <> Nothing Then
                Forms_To_Print.Add(gUID)
            End If
        Next
        If Forms_To_Print.Count > 0 Then
            Start_Print()
        End If
    End Sub
    ''' <summary>
    ''' Printing runs on a separate thread so the two-second pauses between forms do not block the
    ''' UI.
    ''' </summary>
    Private Sub Start_Print()
        MenuStrip1.Enabled = False
        Dim T As New Threading.Thread(AddressOf Print__Thread)
        T.Start()
    End Sub
    Private Delegate Sub Print__Print_Del(ByVal g As Guid)
    Private Sub Print__Thread()
        Try
            For Each g As Guid In Forms_To_Print
                ' Each printer window must be created on the UI thread, hence Invoke per form;
                ' three forms take about six seconds.
                Me.Invoke(New Print__Print_Del(AddressOf Print__Print), New Object() {g})
                Threading.Thread.Sleep(2000)
            Next
            ' Calls the parameterless overload, which re-enables the menu after the batch.
            Me.Invoke(New MethodInvoker(AddressOf Print__Complete))
        Catch ex As ObjectDisposedException
            ' The form was closed while the batch was running.
        Catch ex As InvalidOperationException
            ' The form's handle is gone, so the batch ends here.
        End Try
    End Sub
    Private Sub Print__Complete()
        MenuStrip1.Enabled = True
    End Sub

    Private Sub Print__Print(ByVal g As Guid)
        ' The extra arguments pass the form UID so the window can report which form finished
        ' printing.
        Dim F As New frm_Printer("http://forms.example/nastf.aspx?nid=" & g.ToString, True, g)
        F.Visible = True
        F.BringToFront()
        AddHandler F.Print_Complete, AddressOf Print__Complete
    End Sub

    ''' <summary>
    ''' Reports the printed UID with request 10010, then marks the first grid row with that UID as
    ''' printed and stops.
    ''' </summary>
    Private Sub Print__Complete(ByVal Target_UID As Guid)
        Send_Data__Phaseout(10010, 0, Sections.Accounting, my_page_id, Nothing, Nothing, {Target_UID})
        For Each R As Janus.Windows.GridEX.GridEXRow In gx.GetRows
            ' Appending "" turns an empty cell into a string before parsing.
            If sGuid(R.Cells("UID").Value & "") = Target_UID Then
                R.BeginEdit()
                R.Cells("Printed").Value = "Yes"
                R.EndEdit()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so the date panel is enabled only while pull-by-date
    ''' is checked.
    ''' </summary>
    Private Sub rbPull_By_No_CheckedChanged(sender As Object, e As EventArgs) Handles rbPull_By_No.CheckedChanged, rbPull_by_Date.CheckedChanged
        pPullByDate.Enabled = rbPull_by_Date.Checked
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' The context menu appears only for a right-click with a row selected.
        If e.Button = MouseButtons.Right Then
            Dim m As New ContextMenu
            m.MenuItems.Add("Open Form", AddressOf menu__Open_Form)
            m.MenuItems.Add("Flag Form as Printed", AddressOf menu__Mark_Printed)
            m.Show(sender, e.Location)
        End If
    End Sub
    Private Sub menu__Mark_Printed(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is flagged.
        Dim R As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Dim gUID As Guid
        '
        'flag as printed
        '
        R.BeginEdit()
        ' The grid is updated first, then request 10010 is sent with the same UID.
        R.Cells("Printed").Value = "Yes"
        R.EndEdit()
        gUID = sGuid(R.Cells("UID").Value & "")
        Send_Data__Phaseout(10010, 0, Sections.Accounting, my_page_id, Nothing, Nothing, {gUID})
    End Sub
    Private Sub menu__Open_Form(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' Opens the form for viewing, like double-click, without the print flag or a completion
        ' handler.
        Dim gUID As Guid = sGuid(gx.SelectedItems(0).GetRow.Cells("UID").Value & "")
        Dim URL As String = "http://forms.example/nastf.aspx?nid=" & gUID.ToString
        Dim F As New frm_Printer(URL)
        F.Visible = True
        F.BringToFront()
    End Sub
End Class
