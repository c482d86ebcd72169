' Lists royalty reports for a chosen month, lets an administrator filter them by status, open one,
' and flag it as accepted, rejected or posted. Each request goes out through WCF_Engine tagged
' with this control's page ID. Replies arrive on a shared Response event, are routed to the UI
' thread, and are handled by header code. Reply 5000 replaces Royalty_List and rebuilds the grid
' from it. Status changes, from a 5010 reply or an opened sheet's event, edit the matching list
' entry in place and redraw the grid.
Imports TCP_Library
Imports WelroTra.PRIRELOR.Personnel

Namespace PRIRELOR.Master_Account.Royalties
Public Class ucAdmin
    Private Const FILE_TAG As String = "ucAdmin"
    ''' <summary>
    ''' Responses are handled only when their Page_ID equals this value, so each instance ignores
    ''' replies meant for other pages.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID
    ''' <summary>
    ''' The full set from the last 5000 reply, before any check-box filtering; the grid is always
    ''' rebuilt from this list.
    ''' </summary>
    Private Royalty_List As New List(Of Royalty_Report__Detail)

    Private Sub ucAdmin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribes to a shared event; the Disposed handler removes it again.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived

        With gxPosted
            .RootTable = New Janus.Windows.GridEX.GridEXTable
            With .RootTable.Columns
                .Add("AutoNum").Visible = False
                .Add("Date")
                .Add("Title")
                .Add("Status")
                .Add("Posted On").Caption = "Posted On (your time)"
                .Add("Posted By")
                .Add("Location(s)")
            End With
        End With

        ' Defaults to the first day of the previous month, for example 15 March gives 1 March and
        ' then 1 February; AddMonths rolls January back into December of the prior year.
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0, 0)
        dtp_From.Value = dtp_From.Value.AddMonths(-1)

        Posted__Refresh()
    End Sub

    ''' <summary>
    ''' Disables the grid and button until reply 5000 re-enables them, so a second pull cannot start
    ''' while one is pending.
    ''' </summary>
    Private Sub Posted__Refresh()
        gxPosted.Enabled = False
        buttPullRoyalty_Report.Enabled = False

        WCF_Engine.Send_Data__Phaseout(5000, My_Settings.MeMe.Master_Location_New, WCF_Engine.Sections.Reporting, my_page_id, New String() {dtp_From.Value.Month.ToString, dtp_From.Value.Year.ToString})
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Royalty_List, hiding status 2 (accepted) unless cbAccepted is checked
    ''' and status 1 (rejected) unless cbRejected is checked; status 0 rows are always shown.
    ''' </summary>
    Private Sub Posted_List__Refrseh()
        gxPosted.ClearItems()

        For Each rr As Royalty_Report__Detail In Royalty_List
            If cbAccepted.Checked = False AndAlso rr.Status = 2 Then
                Continue For
            End If
            If cbRejected.Checked = False AndAlso rr.Status = 1 Then
                Continue For
            End If

            Dim grx As Janus.Windows.GridEX.GridEXRow = gxPosted.AddItem
            grx.BeginEdit()

            grx.Cells("AutoNum").Value = rr.AutoNum
            grx.Cells("Date").Value = rr.Period.ToString(dtp_From.CustomFormat)
            Dim my_per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(rr.Submitted_By)
            If IsNothing(my_per) Then
                grx.Cells("Posted By").Value = "Not Listed"
            Else
                grx.Cells("Posted By").Value = my_per.Display_Name
            End If

            ' The stamp is treated as GMT and shown in the user's local time, matching the column
            ' caption.
            grx.Cells("Posted On").Value = rr.GMT_Stamp.ToLocalTime

            Dim ls As String = rr.Locations
            ' Built from Loc_List for each row; when an ID repeats, the first name found is kept.
            Dim loc_names As New Dictionary(Of String, String)
            For Each loc As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
                If Not loc_names.ContainsKey(loc.Loc_ID.ToString) Then loc_names(loc.Loc_ID.ToString) = loc.Loc_Name__Full
            Next
            ' Each run of digits is swapped for its location's full name, and unknown IDs stay as
            ' digits, for example "12;40;" with only 12 known becomes "<name of 12>;40;".
            ls = System.Text.RegularExpressions.Regex.Replace(ls, "\d+", Function(m As System.Text.RegularExpressions.Match) If(loc_names.ContainsKey(m.Value), loc_names(m.Value), m.Value))

            ' Drops the final character of the mapped string, so "<name>;40;" becomes "<name>;40".
            If ls.Length > 0 Then ls = ls.Substring(0, ls.Length - 1)
            grx.Cells("Location(s)").Value = ls

            grx.Cells("Title").Value = rr.Title
            grx.Cells("Status").Value = rr.Status__To_String


            grx.EndEdit()
            grx = Nothing
        Next

    End Sub

    Private Sub buttPullRoyalty_Report_Click(sender As Object, e As EventArgs) Handles buttPullRoyalty_Report.Click
        Posted__Refresh()
    End Sub

    Private Delegate Sub Connection__Data_ArrivedDel(r As WCF_Engine.Request_Details)
    Private Sub ucAdmin_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub
    Private Sub Connection__Data_Arrived(ByVal r As WCF_Engine.Request_Details)
        ' Accepts both Reporting and RServer replies, then marshals to the UI thread, since the
        ' event may be raised off it; failures of Invoke are ignored.
        If r.Page_ID = my_page_id AndAlso _
          (r.Section = WCF_Engine.Sections.Reporting Or r.Section = WCF_Engine.Sections.RServer) Then
            Try
                Me.Invoke(New Connection__Data_ArrivedDel(AddressOf Connection__Data_Arrived__Action), r)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Connection__Data_Arrived__Action(ByVal r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 5000
                    Royalty_List.Clear()

                    Dim results As String = r.Results
                    While Not String.IsNullOrEmpty(results)
                        Dim rr As New Royalty_Report__Detail
                        rr.DeCompile(results)
                        Royalty_List.Add(rr)
                    End While

                    gxPosted.Enabled = True
                    buttPullRoyalty_Report.Enabled = True
                    Posted_List__Refrseh()

                Case RLoader_Comm_Headers.Open_Specific_Sales_Report
                    ' An empty reply throws so the Catch block logs it and re-enables the grid
                    ' that Open_Report disabled.
                    If String.IsNullOrEmpty(r.Results) Then Throw New Exception("Report Failed")

                    Dim rr As New Royalty_Report__Detail
                    rr.DeCompile(r.Results.ToString)

                    Dim fr As frm_Royalty_Sheet = New frm_Royalty_Sheet(rr, True)
                    ' Status changes made inside the opened sheet flow back through Update_Record
                    ' to update this list.
                    AddHandler fr.Admin_Update_Record, AddressOf Update_Record
                    fr.Visible = True
                    fr.BringToFront()

                    gxPosted.Enabled = True

                Case 5010
                    If r.Result_to_Boolean = True Then
                        ' The returned longs echo the request from the Flag handlers: report
                        ' AutoNum first, then the new status code.
                        Update_Record(r.l(0), r.l(1))
                    Else
                        MessageBox.Show("Error Updating Report")
                    End If

            End Select
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Data Arrived", FILE_TAG, False)
            If r.header = RLoader_Comm_Headers.Open_Specific_Sales_Report Then gxPosted.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Changes only the first report with a matching AutoNum and redraws; an unknown ID leaves
    ''' everything unchanged.
    ''' </summary>
    Private Sub Update_Record(ByVal aid As Long, ByVal New_Status As Integer)
        For Each rr As Royalty_Report__Detail In Royalty_List
            If rr.AutoNum = aid Then
                rr.Status = New_Status
                Posted_List__Refrseh()
                Exit For
            End If
        Next
    End Sub

    Private Sub cbAccepted_CheckedChanged(sender As Object, e As EventArgs) Handles cbAccepted.CheckedChanged, cbRejected.CheckedChanged
        Posted_List__Refrseh()
    End Sub

    Private Sub gxPosted_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxPosted.FormattingRow
        Try
            ' Colours rows by the text that Status__To_String produced, so these literals must
            ' match its output.
            If e.Row.Cells("Status").Value = "Accepted" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.MintCream}
            ElseIf e.Row.Cells("Status").Value = "Rejected" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.SeaShell}
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Context Menu"
    Private Sub gxPosted_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxPosted.MouseDoubleClick
        Open_Report(Nothing, Nothing)
    End Sub
    Private Sub gxPosted_MouseUp(sender As Object, e As MouseEventArgs) Handles gxPosted.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub
        If gxPosted.SelectedItems.Count = 0 Then Exit Sub
        Dim my_cm As New ContextMenu
        Dim my_row As Janus.Windows.GridEX.GridEXRow = gxPosted.SelectedItems(0).GetRow
        ' The first item shows the selected report's title and, like "Open Report", opens it.
        my_cm.MenuItems.Add(CStr(my_row.Cells("Title").Value), AddressOf Open_Report)
        my_cm.MenuItems.Add("Open Report", AddressOf Open_Report)
        my_cm.MenuItems.Add("-")
        ' Each flag item carries the row's AutoNum in Tag, which its handler reads back from
        ' sender.
        my_cm.MenuItems.Add("Flag as Accepted", AddressOf Flag_Accepted).Tag = my_row.Cells("AutoNum").Value
        my_cm.MenuItems.Add("Flag as Rejected", AddressOf Flag_Rejected).Tag = my_row.Cells("AutoNum").Value
        my_cm.MenuItems.Add("Flag as Posted", AddressOf Flag_Posted).Tag = my_row.Cells("AutoNum").Value

        my_cm.Show(sender, e.Location)
    End Sub
    Private Sub Open_Report(sender As Object, e As EventArgs)
        If gxPosted.SelectedItems.Count = 0 Then Exit Sub
        ' Stays disabled until the Open_Specific_Sales_Report reply arrives, whether it succeeds
        ' or fails.
        gxPosted.Enabled = False

        Dim my_row As Janus.Windows.GridEX.GridEXRow = gxPosted.SelectedItems(0).GetRow
        WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Open_Specific_Sales_Report, 0, WCF_Engine.Sections.Reporting, my_page_id, , New Long() {CLng(my_row.Cells("AutoNum").Value)})
    End Sub
    Private Sub Flag_Rejected(sender As Object, e As EventArgs)
        Dim r_id As Long = sender.Tag
        ' Status code 1 means rejected; the grid changes only after a 5010 reply reports success.
        WCF_Engine.Send_Data__Phaseout(5010, 0, WCF_Engine.Sections.Reporting, my_page_id, , New Long() {r_id, 1})
    End Sub
    Private Sub Flag_Accepted(sender As Object, e As EventArgs)
        Dim r_id As Long = sender.Tag
        WCF_Engine.Send_Data__Phaseout(5010, 0, WCF_Engine.Sections.Reporting, my_page_id, , New Long() {r_id, 2})
    End Sub
    Private Sub Flag_Posted(sender As Object, e As EventArgs)
        Dim r_id As Long = sender.Tag
        WCF_Engine.Send_Data__Phaseout(5010, 0, WCF_Engine.Sections.Reporting, my_page_id, , New Long() {r_id, 0})
    End Sub

#End Region

End Class
End Namespace
