''' <summary>
''' Shows lookup requests for the selected locations and date range in a grid; the server sends
''' these back as a single string. A pull button or a label click sends a request tagged with this
''' form's page ID. The matching response arrives on a shared event and is moved onto the UI thread.
''' It is then parsed into Main_list, which Refresh_List filters into the grid. Pull_Locs is filled
''' before each request so Location cells can show names. The grid's context menu lists the selected
''' row's quote breakdown and can plot its coordinates on a map.
''' </summary>
Public Class frm_Report__Lookup_Requests
    ''' <summary>
    ''' Sent with every request and compared with each response's Page_ID, so this form handles only
    ''' its own replies.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Private Approved_MAs As New List(Of Long)
    Private Main_list As New List(Of IDSS.LookupRequests.Lookup__Requests__Detail)

    Private Pull_Locs As New List(Of IDSS.Location.Location__Detail)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set only by the location constructor; Load uses its MA_ID to preset the report fields.
    ''' </summary>
    Dim defaultLoc As IDSS.Location.Location__Detail = Nothing
    Public Sub New(targetLoc As IDSS.Location.Location__Detail)
        InitializeComponent()
        Me.defaultLoc = targetLoc
    End Sub

    Private Sub frm_Report__Lookup_Requests_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The response event is shared, so it must be unhooked here or it would keep calling into
        ' a disposed form.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        frmR_EComm = Nothing
    End Sub

    Private Sub frm_Report__Lookup_Requests_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Ecomm Report"
        Me.Icon = My.Resources.icon_report

        cmbFilter.Text = "All Entries"

        ' With no target location, the fields are set up with 0 in place of an MA ID.
        If Not IsNothing(defaultLoc) Then
            rf.Setup( _
            Per.mod_Per.Access_Levels.Reports_CallStats, _
            False, _
            ucReport_Feilds.BGStyles.Normal, _
            defaultLoc.MA_ID)
        Else
            rf.Setup( _
            Per.mod_Per.Access_Levels.Reports_CallStats, _
            False, _
            ucReport_Feilds.BGStyles.Normal, _
            0)
        End If

        Setup_Screen()
        ' Hooked last so a response cannot reach the grid before Setup_Screen has built its
        ' columns.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub Setup_Screen()
        ' Column keys must match the cell names Refresh_List writes; FormattingRow and the context
        ' menu read wasQuoted, Quote_Breakdown, Loc_ID and GPS by key.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("GMT_Stamp").Caption = "Your Time"
        gx.RootTable.Columns.Add("Loc_ID").Visible = False
        gx.RootTable.Columns.Add("Location")
        gx.RootTable.Columns.Add("wasQuoted").Caption = "isQuoted"
        gx.RootTable.Columns.Add("Fail_Code").Visible = False
        gx.RootTable.Columns.Add("Fail_Message").Caption = "Refused Reason"
        gx.RootTable.Columns.Add("OrderID")
        gx.RootTable.Columns.Add("Turned_Into_Job").Visible = False
        gx.RootTable.Columns.Add("VMake")
        gx.RootTable.Columns.Add("VModel")
        gx.RootTable.Columns.Add("VYear")
        gx.RootTable.Columns.Add("Service_ID").Caption = "Service"
        gx.RootTable.Columns.Add("GPS").Caption = "Lat, Lon"
        gx.RootTable.Columns.Add("Zone")
        gx.RootTable.Columns.Add("TrackingID")
        gx.RootTable.Columns.Add("Quote_Breakdown").Caption = "Quote Breakdown"

        gx.RootTable.SortKeys.Add("GMT_Stamp")
    End Sub

    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Responses for other pages arrive on the same event and are ignored.
        If r.Page_ID <> my_page_id Then
            Exit Sub
        Else

            Try
                ' The event may fire off the UI thread, so handling is marshalled through Invoke;
                ' exceptions from Invoke, such as when the form's handle is gone, are dropped.
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch : End Try
        End If
    End Sub

    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Both request headings use the same display path, so the normal report and the llog
        ' variant look alike.
        Select Case r.header
            Case headings.Reporting__Lookup_Requests _
            , headings.Reporting__Lookup_Requests__llog
                TabControl1.SelectTab(1)

                Try
                    Show_Report(r.Results)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

                ' Re-enables the button that the pull handlers disabled while waiting.
                buttPullReport.Enabled = True
                buttPullReport.Text = "Pull Report"

                mod_Local.Play_Sound(mod_Local.snd.import_complete)
        End Select
    End Sub

    Private Sub Show_Report(results As String)
        Main_list.Clear()

        While Not String.IsNullOrEmpty(results)
            Dim deet As New IDSS.LookupRequests.Lookup__Requests__Detail
            deet.DeCompile(results)
            Main_list.Add(deet)
        End While

        Refresh_List()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from Main_list without contacting the server, so changing the filter needs
    ''' no new request.
    ''' </summary>
    Private Sub Refresh_List()
        Dim Counter_REFUSED As Integer = 0

        gx.ClearItems()
        For Each Deet As IDSS.LookupRequests.Lookup__Requests__Detail In Main_list
            ' Refusals are counted by Fail_Code before the filter runs, so the count covers every
            ' record. The Refused and Accepted filters instead test wasQuoted.
            If Deet.Fail_Code > 0 Then Counter_REFUSED += 1
            Select Case cmbFilter.Text

                Case "All Entries"

                Case "Refused Entries"
                    If Deet.wasQuoted = True Then Continue For
                Case "Accepted Entries"
                    If Deet.wasQuoted = False Then Continue For
            End Select


            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem

            With r
                .BeginEdit()
                .Cells("AutoNum").Value = Deet.AutoNum
                .Cells("GMT_Stamp").Value = Deet.GMT_Stamp.ToLocalTime
                .Cells("Location").Value = get_Loc_Name(Deet.Loc_ID)
                .Cells("Loc_ID").Value = Deet.Loc_ID
                ' Stored as "Yes"/"No" text; gx_FormattingRow compares against "No" to colour the
                ' row.
                .Cells("wasQuoted").Value = IIf(Deet.wasQuoted, "Yes", "No")
                .Cells("Quote_Breakdown").Value = Deet.Quote_Breakdown
                .Cells("Fail_Code").Value = Deet.Fail_Code
                .Cells("Fail_Message").Value = Deet.Fail_Message
                .Cells("OrderID").Value = Deet.OrderID
                .Cells("Turned_Into_Job").Value = Deet.Turned_Into_Job
                .Cells("VMake").Value = Deet.VMake
                .Cells("VModel").Value = Deet.VModel
                .Cells("VYear").Value = Deet.VYear
                .Cells("Service_ID").Value = Deet.Service_ID
                .Cells("GPS").Value = Deet.GPS_Lat & ", " & Deet.GPT_Lon
                .Cells("Zone").Value = Deet.Zone
                .Cells("TrackingID").Value = Deet.TrackingID

                .EndEdit()
            End With
        Next

        gx.AutoSizeColumns()

        Dim entries As Integer = Main_list.Count

        ' Both counts ignore the filter. With 10 records, 3 having Fail_Code above 0, and
        ' "Accepted Entries" chosen, only quoted rows appear but the label still reads "10 Entries
        ' Refused Entries: 3".
        lblTopLabel.Text = entries & " Entries   Refused Entries: " & Counter_REFUSED
    End Sub

    ''' <summary>
    ''' Linear search of Pull_Locs; an ID not found there comes back as its number, for example 42
    ''' gives "42".
    ''' </summary>
    Private Function get_Loc_Name(ByVal id As Long) As String
        For Each i As IDSS.Location.Location__Detail In Pull_Locs
            If i.Loc_ID = id Then
                Return i.Loc_Name__Full
            End If
        Next

        Return id.ToString
    End Function

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        ' Rebuilt on every pull; selected IDs with no location detail are skipped, so their rows
        ' show the raw ID.
        Pull_Locs.Clear()
        For Each i As Long In rf.get_Selected_Locations
            Dim deet As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(i)

            If Not IsNothing(deet) Then
                Pull_Locs.Add(deet)
            End If
        Next

        IDSS.WCF_Engine.SendData( _
        headings.Reporting__Lookup_Requests, _
        IDSS.WCF_Engine.Sections.Reporting, _
        Nothing, _
        my_page_id, _
        New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT}, _
        New Long() {rf.getMA_ID}, _
        Nothing)
    End Sub

    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        IDSS.Export_PHASEOUT.v2(gx, "Ecommerce", "", "", False, False, False, False)
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(gx, "Ecommerce", "", "", False, False, False, False)
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub cmbFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter.SelectedIndexChanged
        ' Refreshes only on user changes, so setting Text in Load does not rebuild an empty grid.
        If cmbFilter.Focused Then Refresh_List()
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
        If e.Row.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub

        ' Only data records are styled; group and header rows are skipped above.
        If e.Row.Cells("wasQuoted").Value = "No" Then
            e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
            e.Row.RowStyle.BackColor = Color.LightSalmon
        End If
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim contextBox As New ContextMenu

        contextBox.MenuItems.Add("Map Lat/Lon", AddressOf Open_Map)

        contextBox.MenuItems.Add("-")

        ' Only the first selected row is used. Each line of its breakdown becomes one menu entry,
        ' after the map item and a separator.
        Dim Quote_Breakdown As String = gx.SelectedItems(0).GetRow.Cells("Quote_Breakdown").Value
        While Not String.IsNullOrEmpty(Quote_Breakdown)
            contextBox.MenuItems.Add(Cut(Quote_Breakdown, vbNewLine).Trim)
        End While

        contextBox.Show(sender, e.Location)
    End Sub

    Private Sub Open_Map()
        Dim GRW As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow

        ' The location comes from the hidden Loc_ID cell rather than the displayed name, which may
        ' just be the ID.
        Dim Loc_Deet As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(sLong(GRW.Cells("Loc_ID").Value))
        If IsNothing(Loc_Deet) Then
            MessageBox.Show("Location not found")
            Exit Sub
        End If

        Dim MapDeet As IDSS.Mapping.Zone_Map__Detail = Nothing
        ' Only locations with a v2 map get map details; all others fall through to the "Map out of
        ' date" message.
        If IDSS.Mapping.Map_Manager.is_V2(Loc_Deet.Loc_ID) = True Then
            MapDeet = IDSS.Mapping.Map_Manager.Get_Detailv2(Loc_Deet.Loc_ID)
        End If

        If IsNothing(MapDeet) Then
            MessageBox.Show("Map out of date")

            Exit Sub
        End If


        Dim datestamp As String = GRW.Cells("GMT_Stamp").Value
        Dim LatLonPair As String = GRW.Cells("GPS").Value
        ' As used here, Cut returns the text before the comma and leaves the rest in LatLonPair.
        ' So "12.5, -3.25" gives lat 12.5 and lon -3.25.
        Dim lat As Decimal = sDecimal(Cut(LatLonPair, ","))
        Dim lon As Decimal = sDecimal(LatLonPair)

        Lookup_Map.Point_Map(Loc_Deet, datestamp, lat, lon, my_page_id, MapDeet)
        Lookup_Map.Visible = True
    End Sub

    Private Sub cbGroupLatLon_CheckedChanged(sender As Object, e As EventArgs) Handles cbGroupLatLon.CheckedChanged
        If cbGroupLatLon.Checked Then
            ' Groups rows whose "lat, lon" text matches exactly, so repeat lookups from one point
            ' appear together.
            gx.RootTable.Groups.Add("GPS")
        Else
            gx.RootTable.Groups.Clear()
        End If
    End Sub

    Private Class LatCheck
        Public Lat As Decimal
        Public ID As Integer
    End Class

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        Pull_Locs.Clear()
        For Each i As Long In rf.get_Selected_Locations
            Dim deet As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(i)

            If Not IsNothing(deet) Then
                Pull_Locs.Add(deet)
            End If
        Next

        ' Same as the Pull Report button but with the llog heading and an extra 3 in the string
        ' parameters; the response goes through the same handler.
        IDSS.WCF_Engine.SendData( _
        headings.Reporting__Lookup_Requests__llog, _
        IDSS.WCF_Engine.Sections.Reporting, _
        Nothing, _
        my_page_id, _
        New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, 3}, _
        New Long() {rf.getMA_ID}, _
        Nothing)
    End Sub
End Class
