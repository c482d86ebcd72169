Imports WelroTra.PRIRELOR
Imports System.ServiceModel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Mapping

Public Class frm_Report__ETA
    ''' <summary>
    ''' Tags the request this form sends; Connection__Response drops any reply whose Page_ID
    ''' differs, so replies meant for other pages never reach this report.
    ''' </summary>
    Dim my_page_id As Long = Misc.Get_Special_ID
#Region "Variables"
#Region "Location / MA"
    Private Selected_MA As Master_Account.Master_Account__Detail
    Private Selected_Loc_ID As Long = 0
#End Region

#Region "Data Lists"
    Private Class Loc_Header__Detail
        Public Location As String
        Public Zones As New List(Of ETA_Header__Detail)
        Public Entries As New List(Of ETA_Detail)
        Public Loc_ID As Long
        Public Gtotal As New ETA_Detail
        ''' <summary>
        ''' Find-or-create by exact zone name with a linear search. An unknown name gets a new empty
        ''' header appended, so Zones keeps first-seen order and never holds two headers with one
        ''' name.
        ''' </summary>
        Friend Function get_ETA_Header_byZone(ByVal zoneName As String) As ETA_Header__Detail

            For Each z In Zones
                If z.Zone = zoneName Then Return z
            Next
            Dim newHead As New ETA_Header__Detail With {.Zone = zoneName}
            Zones.Add(newHead)
            Return newHead
        End Function
    End Class
    ''' <summary>
    ''' Per-zone group inside a location; Gtotal holds sums while parsing and averages afterwards,
    ''' with Late_Percentage on a 0 to 100 scale.
    ''' </summary>
    Private Class ETA_Header__Detail
        Public Zone As String
        Public Entries As New List(Of ETA_Detail)
        Public Gtotal As New ETA_Detail
        ''' <summary>
        ''' Compares the raw percent value, so 10 is the cut-off: 12.5 returns True and 10 returns
        ''' False. Refresh_Zones uses this to paint the zone's map title red.
        ''' </summary>
        Friend Function is_Percent_Late() As Boolean
            Return Gtotal.Late_Percentage > 10
        End Function
        ''' <summary>
        ''' One or two decimals, e.g. 7 gives "7.0%" and 12.3 gives "12.3%"; shown in the map title.
        ''' </summary>
        Friend Function get_Percent_Late() As String
            Return Gtotal.Late_Percentage.ToString("###0.0#") & "%"
        End Function
        Friend Function get_Percent_Mins() As String
            Return Gtotal.Late_Mins.ToString("###0.0#")
        End Function
    End Class
    Private Class ETA_Detail

        Const key_mid As String = "opnU"
        Const key_end As String = "?C_,W"
        Public DT As DateTime
        Public Zone As String
        Public ETA_Given As Decimal
        Public ATA As Decimal
        Public Compiance As Decimal
        Public Late_Percentage As Decimal
        Public Late_Mins As Decimal
        Public Loc_ID As Long
        Public Total_Jobs As Integer
        Public Jobs_Percent As Decimal
        Public Function Compile() As String
            Dim sTemp As String = ""
            sTemp += Date_TS.get_SDT(DT) & key_mid
            sTemp += Zone & key_mid
            sTemp += ETA_Given & key_mid
            sTemp += ATA & key_mid
            sTemp += Compiance & key_mid
            sTemp += Late_Percentage & key_mid
            sTemp += Late_Mins & key_mid
            sTemp += Loc_ID & key_mid
            sTemp += Total_Jobs & key_mid
            sTemp += key_end
            Return sTemp
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim data As String = Cut(sBlock, key_end)
            DT = Date_TS.set_SDT(Cut(data, key_mid))
            Zone = Cut(data, key_mid)
            ETA_Given = Cut(data, key_mid)
            ATA = Cut(data, key_mid)
            Compiance = Cut(data, key_mid)
            Late_Percentage = Cut(data, key_mid)
            Late_Mins = Cut(data, key_mid)
            Loc_ID = sLong(Cut(data, key_mid))
            Total_Jobs = sInt(Cut(data, key_mid))

        End Sub

    End Class
    Private Location_List As New List(Of Loc_Header__Detail)
    ''' <summary>
    ''' Zone chosen via the zone grid or a map title; Highlight_Zone and Refresh_Daily read it and
    ''' assume it is set.
    ''' </summary>
    Private Selected_Header As ETA_Header__Detail
    ''' <summary>
    ''' Location chosen in gxLocs; Refresh_Report, Refresh_Zones and Select_Zone read it.
    ''' </summary>
    Private Selected_Loc_Header As Loc_Header__Detail
#End Region
#Region "Date Range"
    Private Selected_Date__Start As Date
    Private Selected_Date__End As Date
#End Region

    Private Selected_Locations As New List(Of Long)
    ''' <summary>
    ''' Stays False while Setup_Screen sets the master account combo, so the SelectedIndexChanged
    ''' that raises stores Selected_MA without sending a request; Load then sends the first one.
    ''' </summary>
    Private is_Loaded As Boolean = False

#Region "Map"
    Private mapControl As ucMap_Lookup = Nothing
    Private layerZones As New Microsoft.Maps.MapControl.WPF.MapLayer
    Private layerZoneTitles As New Microsoft.Maps.MapControl.WPF.MapLayer
    Private The_Map As Microsoft.Maps.MapControl.WPF.Map
    ''' <summary>
    ''' The map control is built lazily on the first location click; this flag stops it being built
    ''' twice.
    ''' </summary>
    Private Map_Setup As Boolean = False
    ''' <summary>
    ''' Lets Refresh_Report widen the splitter only on its first run, so a later resize by the user
    ''' is kept.
    ''' </summary>
    Private Spliter_Set As Boolean = False
#End Region

#End Region


#Region "Form Functions"
    ''' <summary>
    ''' Order matters: the response handler is attached before is_Loaded turns True and before the
    ''' first request, so the reply cannot arrive unheard.
    ''' </summary>
    Private Sub frm_Report__ETA_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Icon = My.Resources.icon_report
        Setup_Screen()
        'add listener
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        is_Loaded = True

        'get screen data
        MA_Status__Request()
    End Sub
    ''' <summary>
    ''' Fills the pickers and defines the four grids' columns. The column names here are the keys
    ''' that the refresh methods and the row formatter look up, so renaming one means renaming it
    ''' everywhere.
    ''' </summary>
    Private Sub Setup_Screen()


        'master accounts
        For Each ma In Master_Account.MA_Mgr.Master_Accounts
            cmbMasterAccount.Items.Add(ma.Title)
        Next
        '//selected default MA
        If String.IsNullOrEmpty(My.Settings.AP__Last_MA) Then
            '///default to first
            cmbMasterAccount.SelectedItem = cmbMasterAccount.Items(0)
        Else
            ' The saved setting holds a master account ID. If it no longer resolves, the first
            ' item is used, as when nothing is saved; Items(0) needs at least one master account
            ' loaded.
            Dim oMA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(sLong(My.Settings.AP__Last_MA))
            If IsNothing(oMA) Then
                cmbMasterAccount.SelectedItem = cmbMasterAccount.Items(0)
            Else
                cmbMasterAccount.Text = oMA.Title

            End If
        End If

        '//set up pay period
        Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)
        ' With no saved range, pick the latest finished half-month: on the 20th of March the text
        ' becomes "March - 1st Half", and on the 10th it becomes "February - 2nd Half".
        If String.IsNullOrEmpty(My.Settings.AP__Last_DateRange) Then
            If Now.Day > 15 Then
                cmbPP.Text = MonthName(Now.Month, False) & " - 1st Half"
            Else
                cmbPP.Text = MonthName(Now.AddMonths(-1).Month, False) & " - 2nd Half"
            End If
        Else
            '/////////lets get last date
            Dim loadme As String = My.Settings.AP__Last_DateRange
            ' The saved value is two get_SDT strings joined by a comma, the same shape
            ' buttNewDateRange_Click writes; each Cut reads one of them in turn.
            Me.dtpFrom.Value = Date_TS.set_SDT(Cut(loadme, ","))
            Me.dtpTo.Value = Date_TS.set_SDT(Cut(loadme, ","))
        End If
        ' The range runs from midnight of the first day to 23:59:59.998 of the last, so both end
        ' days are wholly included whatever times the pickers hold.
        Selected_Date__Start = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)
        buttDate_Range.Text = "Date Range: " & dtpFrom.Value.Date & " - " & dtpTo.Value.Date


        'define Row Table
        '//define table
        gxTotals.RootTable = New GridEXTable
        gxTotals.RootTable.Columns.Add("Zone")
        ' Format strings have three sections, positive;negative;zero, and the zero section is a
        ' space, so a zero value shows as a blank cell.
        gxTotals.RootTable.Columns.Add("ETA Given avg").FormatString = "0.00;-0.00; "
        gxTotals.RootTable.Columns.Add("ATA avg").FormatString = "0.00;-0.00; "
        ' The % format multiplies by 100, so this column expects a fraction: the refresh code
        ' stores Compiance times 0.01, and 85 becomes 0.85, shown as "85.00 %".
        gxTotals.RootTable.Columns.Add("Compliance").FormatString = "0.00 %;-0.00 %; "
        gxTotals.RootTable.Columns.Add("Late Percentage").FormatString = "0.00 %;-0.00 %; "
        gxTotals.RootTable.Columns.Add("Late Mins avg").FormatString = "0.00;-0.00; "
        ' Jobs is already a fraction, so it is stored without the 0.01 scaling, and 0.25 shows as
        ' "25.00 %".
        gxTotals.RootTable.Columns.Add("Jobs").FormatString = "0.00 %;-0.00 %; "
        gxTotals.RootTable.Columns.Add("Total Jobs").FormatString = "0;-0; "

        gxTotals.RootTable.SortKeys.Add("Zone")

        '//define table
        gxDaily.RootTable = New GridEXTable
        gxDaily.RootTable.Columns.Add("Date").FormatString = "M/d/yyyy dddd"
        gxDaily.RootTable.Columns.Add("ETA Given avg").FormatString = "0.00;-0.00; "
        gxDaily.RootTable.Columns.Add("ATA avg").FormatString = "0.00;-0.00; "
        gxDaily.RootTable.Columns.Add("Compliance").FormatString = "0.00 %;-0.00 %; "
        gxDaily.RootTable.Columns.Add("Late Percentage").FormatString = "0.00 %;-0.00 %; "
        gxDaily.RootTable.Columns.Add("Late Mins avg").FormatString = "0.00;-0.00; "
        gxDaily.RootTable.Columns.Add("Jobs").FormatString = "0.00 %;-0.00 %; "
        gxDaily.RootTable.Columns.Add("Total Jobs").FormatString = "0;-0; "

        gxDaily.RootTable.SortKeys.Add("Date")

        lblDailyTitle.Text = ""
        lblLocTitle.Text = ""

        gxLocs.RootTable = New GridEXTable
        gxLocs.RootTable.Columns.Add("Location")
        ' Hidden key column; gxLocs_MouseUp reads it to find the clicked location in
        ' Location_List.
        gxLocs.RootTable.Columns.Add("Loc_ID").Visible = False
        gxLocs.RootTable.Columns.Add("ETA Given avg").FormatString = "0.00;-0.00; "
        gxLocs.RootTable.Columns.Add("ATA avg").FormatString = "0.00;-0.00; "
        gxLocs.RootTable.Columns.Add("Compliance").FormatString = "0.00 %;-0.00 %; "
        gxLocs.RootTable.Columns.Add("Late Percentage").FormatString = "0.00 %;-0.00 %; "
        gxLocs.RootTable.Columns.Add("Late Mins avg").FormatString = "0.00;-0.00; "
        gxLocs.RootTable.Columns.Add("Jobs").FormatString = "0.00 %;-0.00 %; "
        gxLocs.RootTable.Columns.Add("Total Jobs").FormatString = "0;-0; "


        '//define table
        gxDailyPopup.RootTable = New GridEXTable
        gxDailyPopup.RootTable.Columns.Add("Date").FormatString = "M/d/yyyy dddd"
        gxDailyPopup.RootTable.Columns.Add("ETA Given avg").FormatString = "0.00;-0.00; "
        gxDailyPopup.RootTable.Columns.Add("ATA avg").FormatString = "0.00;-0.00; "
        gxDailyPopup.RootTable.Columns.Add("Compliance").FormatString = "0.00 %;-0.00 %; "
        gxDailyPopup.RootTable.Columns.Add("Late Percentage").FormatString = "0.00 %;-0.00 %; "
        gxDailyPopup.RootTable.Columns.Add("Late Mins avg").FormatString = "0.00;-0.00; "
        gxDailyPopup.RootTable.Columns.Add("Jobs").FormatString = "0.00 %;-0.00 %; "
        gxDailyPopup.RootTable.Columns.Add("Total Jobs").FormatString = "0;-0; "

        gxDailyPopup.RootTable.SortKeys.Add("Date")
        ' The caption reflects the saved hide-daily-on-map setting;
        ' MapHideDailyDataToolStripMenuItem_Click keeps it in step when toggled.
        If IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map Then
            MapHideDailyDataToolStripMenuItem.Text = "Daily data will Not show on map"
        Else
            MapHideDailyDataToolStripMenuItem.Text = "Daily data will show on map"
        End If

        '//do map
        AddHandler Mapping.Pulsar_Drawing.Zone_Title_Enter, AddressOf Map__Zone_Title__Mouse_Enter


    End Sub
#End Region


#Region "Controls"
#Region "Buttons"
    ''' <summary>
    ''' Swaps the range button for the picker panel; buttNewDateRange_Click swaps them back.
    ''' </summary>
    Private Sub buttLock_Click(sender As Object, e As EventArgs) Handles buttDate_Range.Click
        buttDate_Range.Visible = False
        pNewDateRange.Visible = True
    End Sub
    Private Sub buttNewDateRange_Click(sender As Object, e As EventArgs) Handles buttNewDateRange.Click
        '///do stuff
        Selected_Date__Start = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)
        buttDate_Range.Text = "Date Range: " & dtpFrom.Value.Date & " - " & dtpTo.Value.Date
        ' Saved in the same comma-joined form that Setup_Screen reads at the next load.
        My.Settings.AP__Last_DateRange = Date_TS.get_SDT(dtpFrom.Value) & "," & Date_TS.get_SDT(dtpTo.Value)
        My.Settings.Save()
        'done
        buttDate_Range.Visible = True
        pNewDateRange.Visible = False
        ' A new range reloads the whole report, which clears Location_List.
        MA_Status__Request()

    End Sub
    Private Sub cmbMasterAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMasterAccount.SelectedIndexChanged
        ' Selected_MA is set only here. MA_Status__Request reads its AutoNum, and while is_Loaded
        ' is False the request is skipped.
        Selected_MA = Master_Account.MA_Mgr.Get_MA(cmbMasterAccount.Text)
        MA_Status__Request()
    End Sub

    ''' <summary>
    ''' Needs Selected_Loc_Header already set to the same location; a Nothing location leaves the
    ''' map untouched.
    ''' </summary>
    Private Sub Refresh_Zones(ByVal Location As IDSS.Location.Location__Detail)
        'do bubbles
        If Not IsNothing(Location) Then

            ' The first call builds the map control and adds both layers, titles after polygons so
            ' the titles draw on top.
            If Not Map_Setup Then
                'do setup here
                Map_Setup = True
                mapControl = New ucMap_Lookup()
                tpMap.Controls.Add(mapControl)
                mapControl.Dock = DockStyle.Fill

                The_Map = mapControl.MapUserControl1.Map
                The_Map.Children.Add(layerZones) : The_Map.Children.Add(layerZoneTitles)
            End If
            ' The daily popup grid stays hidden until a zone is chosen again, because the old zone
            ' layers are cleared below.
            gxDailyPopup.Visible = False
            layerZones.Children.Clear()
            layerZoneTitles.Children.Clear()
            Dim mapDetail = Mapping.Map_Manager.Get_Detailv2(Location.Loc_ID)
            ' Without map detail the layers stay empty, and the label loop below finds nothing to
            ' update.
            If Not IsNothing(mapDetail) Then
                mapDetail.draw_Zones__Full(layerZones, layerZoneTitles)
                The_Map.SetView(New Microsoft.Maps.MapControl.WPF.Location(mapDetail.Center_Point.Lat, mapDetail.Center_Point.Lon), mapDetail.Center_ZL)

            End If
            For Each z In Selected_Loc_Header.Zones
                ' Every child of layerZoneTitles is treated as a WPF Label whose Tag holds the
                ' zone name; zones with no report data keep whatever text the drawing gave them.
                For Each l As System.Windows.Controls.Label In layerZoneTitles.Children
                    If l.Tag = z.Zone Then
                        If z.is_Percent_Late Then
                            l.Foreground = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Colors.Red)
                        Else
                            l.Foreground = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Colors.Black)
                        End If
                        ' Three-line title: zone North with 12.5 late percent and 4.25 late
                        ' minutes shows "North", "12.5%" and "4.25 mins", in red because 12.5 is
                        ' over 10.
                        l.Content = z.Zone & vbCrLf & z.get_Percent_Late & vbCrLf & z.get_Percent_Mins & " mins"
                    End If
                Next
            Next
        End If


    End Sub
    ''' <summary>
    ''' Raised by the map drawing code when the pointer enters a zone title; hovering selects the
    ''' zone just as clicking its grid row does.
    ''' </summary>
    Private Sub Map__Zone_Title__Mouse_Enter(ByVal title As String)
        Select_Zone(title)
    End Sub
    ''' <summary>
    ''' Needs Selected_Header set. Every polygon is dimmed to 0.3 except the one whose Tag matches
    ''' the selected zone, which is drawn at 0.8.
    ''' </summary>
    Private Sub Highlight_Zone()
        If Not IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map Then
            Me.gxDailyPopup.Visible = True
        End If

        For Each pg As Microsoft.Maps.MapControl.WPF.MapPolygon In layerZones.Children
            If pg.Tag = Selected_Header.Zone Then
                pg.Opacity = 0.8
            Else
                pg.Opacity = 0.3
            End If

        Next
    End Sub
#End Region
    Private Sub The_Map__MouseMove(sender As Object, e As System.Windows.Input.MouseEventArgs)
        Dim tstlbl As System.Windows.Controls.Label = layerZoneTitles.Children(0)
    End Sub
#End Region

#Region "WCF"
    ''' <summary>
    ''' Disables the three controls that could start another request until MA_Status__Arrived
    ''' re-enables them. It then sends header 3100 with the start and end as get_SDT strings and the
    ''' master account's AutoNum.
    ''' </summary>
    Private Sub MA_Status__Request()
        If is_Loaded Then
            cmbMasterAccount.Enabled = False
            buttMA_Loc_Lookup.Enabled = False
            buttDate_Range.Enabled = False
            Location_List.Clear()
            WCF_Engine.SendData(3100, WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {Date_TS.get_SDT(Selected_Date__Start), Date_TS.get_SDT(Selected_Date__End)}, New Long() {Selected_MA.AutoNum}, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Runs in the Finally of the response handler, so the controls come back even when parsing
    ''' fails.
    ''' </summary>
    Private Sub MA_Status__Arrived()
        Selected_Locations.Clear()
        cmbMasterAccount.Enabled = True
        buttMA_Loc_Lookup.Enabled = True
        buttDate_Range.Enabled = True
    End Sub
    ''' <summary>
    ''' The work is marshalled to the UI thread with Invoke; any exception Invoke raises, such as
    ''' one after the form's handle is gone, is discarded here.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID <> my_page_id Then Exit Sub
        Try
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only header 3100 is handled; other headers addressed to this page are ignored.
    ''' </summary>
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 3100 'Get_ETA_Report

                Try
                    Decompile_Result(r.Results)

                    Refresh_Locations()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    MA_Status__Arrived()
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the location grid with one row per location from its averaged Gtotal; percent
    ''' fields are scaled by 0.01 to suit the % column formats.
    ''' </summary>
    Private Sub Refresh_Locations()
        gxLocs.ClearItems()
        For Each ll In Location_List
            Dim nItem As GridEXRow = gxLocs.AddItem
            With nItem
                .BeginEdit()
                .Cells("Location").Value = ll.Location
                .Cells("Loc_ID").Value = ll.Loc_ID

                .Cells("ETA Given avg").Value = ll.Gtotal.ETA_Given
                .Cells("ATA avg").Value = ll.Gtotal.ATA
                .Cells("Compliance").Value = CDbl(ll.Gtotal.Compiance) * 0.01
                .Cells("Late Percentage").Value = CDbl(ll.Gtotal.Late_Percentage) * 0.01
                .Cells("Late Mins avg").Value = ll.Gtotal.Late_Mins
                .Cells("Jobs").Value = ll.Gtotal.Jobs_Percent
                .Cells("Total Jobs").Value = ll.Gtotal.Total_Jobs

                .EndEdit()
            End With
        Next

        gxLocs.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Needs Selected_Loc_Header; fills the zone grid with one row per entry in its Zones.
    ''' </summary>
    Private Sub Refresh_Report()
        lblLocTitle.Text = Selected_Loc_Header.Location
        lblLocTitle.Visible = True
        gxTotals.ClearItems()
        For Each sl In Selected_Loc_Header.Zones
            Dim nItem As GridEXRow = gxTotals.AddItem
            With nItem
                .BeginEdit()
                .Cells("Zone").Value = sl.Zone

                .Cells("ETA Given avg").Value = sl.Gtotal.ETA_Given
                .Cells("ATA avg").Value = sl.Gtotal.ATA
                .Cells("Compliance").Value = CDbl(sl.Gtotal.Compiance) * 0.01
                .Cells("Late Percentage").Value = CDbl(sl.Gtotal.Late_Percentage) * 0.01
                .Cells("Late Mins avg").Value = sl.Gtotal.Late_Mins
                .Cells("Jobs").Value = sl.Gtotal.Jobs_Percent
                .Cells("Total Jobs").Value = sl.Gtotal.Total_Jobs

                .EndEdit()
            End With
        Next
        gxTotals.AutoSizeColumns()

        If Not Spliter_Set Then
            ' DoEvents lets the grid finish laying out before the splitter is checked; the
            ' distance is only ever raised to 675, never lowered.
            My.Application.DoEvents()
            gxTotals.Refresh()
            My.Application.DoEvents()
            If SplitContainer1.SplitterDistance < 675 Then SplitContainer1.SplitterDistance = 675
            Spliter_Set = True
        End If

    End Sub
#End Region

    Private Sub buttMA_Loc_Lookup_Click(sender As Object, e As EventArgs) Handles buttMA_Loc_Lookup.Click
        '//do loc Search

        Dim nSearch As New frm_Location__Search
        ' The search form reports its choice through Location_Selected, which switches the master
        ' account combo.
        AddHandler nSearch.Location_Selected, AddressOf Location_Filter__Selected
        nSearch.Visible = True : nSearch.txtFilter.Focus()
    End Sub
    Private Sub Location_Filter__Selected(ByVal loc_id As Long)
        Dim oMA = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(loc_id)
        If IsNothing(oMA) Then
            MessageBox.Show("Master Account not found")
            ' The message is shown, and then the exception still propagates to whatever raised
            ' Location_Selected.
            Throw New Exception("Master Account not found")

        End If
        ' Setting the text to an account title selects that account, and the resulting
        ' SelectedIndexChanged reloads the report for it.
        cmbMasterAccount.Text = oMA.Title

    End Sub


    Private Sub Decompile_Result(ByVal results As String)
        Dim c = 0

        While Not String.IsNullOrEmpty(results)
            Dim nE As New ETA_Detail
            nE.DeCompile(results)
            If nE.ATA = 0 Then Continue While
            'group into Locations
            Dim LocHead = getLoc_Header(nE.Loc_ID)

            'group into zones
            Dim nHead As ETA_Header__Detail = Nothing
            ' "Grand Total" rows are location-level: they go into LocHead.Entries and
            ' LocHead.Gtotal, and c sums their jobs across all locations for the location share
            ' below.
            If nE.Zone = "Grand Total" Then

                LocHead.Entries.Add(nE)

                LocHead.Gtotal.ATA += nE.ATA
                LocHead.Gtotal.Compiance += nE.Compiance
                LocHead.Gtotal.ETA_Given += nE.ETA_Given
                LocHead.Gtotal.Late_Mins += nE.Late_Mins
                LocHead.Gtotal.Late_Percentage += nE.Late_Percentage
                LocHead.Gtotal.Total_Jobs += nE.Total_Jobs
                c += nE.Total_Jobs


            Else
                ' Any other zone name goes to its zone header, which is created on first sight.
                nHead = LocHead.get_ETA_Header_byZone(nE.Zone)
                'add totals
                nHead.Gtotal.ATA += nE.ATA
                nHead.Gtotal.Compiance += nE.Compiance
                nHead.Gtotal.ETA_Given += nE.ETA_Given
                nHead.Gtotal.Late_Mins += nE.Late_Mins
                nHead.Gtotal.Late_Percentage += nE.Late_Percentage
                nHead.Gtotal.Total_Jobs += nE.Total_Jobs
                'save entry under header
                nHead.Entries.Add(nE)
            End If


        End While
        'do averages
        For Each l In Location_List

            For Each h In l.Zones
                ' Sums become plain means over the entry count, not weighted by jobs: entries with
                ' ATA 20 and 40 give 30 whatever their job counts.
                If Not h.Entries.Count = 0 Then
                    h.Gtotal.ATA = h.Gtotal.ATA / h.Entries.Count
                    h.Gtotal.Compiance = h.Gtotal.Compiance / h.Entries.Count
                    h.Gtotal.ETA_Given = h.Gtotal.ETA_Given / h.Entries.Count
                    h.Gtotal.Late_Mins = h.Gtotal.Late_Mins / h.Entries.Count
                    h.Gtotal.Late_Percentage = h.Gtotal.Late_Percentage / h.Entries.Count
                    ' Zone share of the location, e.g. 20 zone jobs of 80 gives 0.25. Integer /
                    ' yields Double, so a zero location total gives infinity, which cannot become
                    ' Decimal and throws to the handler's message box.
                    h.Gtotal.Jobs_Percent = h.Gtotal.Total_Jobs / l.Gtotal.Total_Jobs
                    For Each e In h.Entries
                        ' Each entry's share of its zone, e.g. 5 of 20 gives 0.25; the daily grids
                        ' show this in the Jobs column.
                        e.Jobs_Percent = e.Total_Jobs / h.Gtotal.Total_Jobs
                    Next
                End If

            Next

            '///do location averages
            If Not l.Entries.Count = 0 Then
                ' The same plain means over the Grand Total rows; a location with none keeps zero
                ' totals and shows blank cells.
                l.Gtotal.ATA = l.Gtotal.ATA / l.Entries.Count
                l.Gtotal.Compiance = l.Gtotal.Compiance / l.Entries.Count
                l.Gtotal.ETA_Given = l.Gtotal.ETA_Given / l.Entries.Count
                l.Gtotal.Late_Mins = l.Gtotal.Late_Mins / l.Entries.Count
                l.Gtotal.Late_Percentage = l.Gtotal.Late_Percentage / l.Entries.Count
                ' Location share of all Grand Total jobs in the reply, e.g. 80 of 200 gives 0.4.
                l.Gtotal.Jobs_Percent = l.Gtotal.Total_Jobs / c
            End If

        Next


    End Sub

    ''' <summary>
    ''' Find-or-create, like get_ETA_Header_byZone; the display name is looked up once, when the
    ''' location is first seen.
    ''' </summary>
    Private Function getLoc_Header(ByVal loc_ID As Long) As Loc_Header__Detail
        'search for loc header
        For Each l In Location_List
            If l.Loc_ID = loc_ID Then Return l
        Next
        'make new node
        Dim newLHead As New Loc_Header__Detail With {.Loc_ID = loc_ID}
        newLHead.Location = IDSS.Location.Locations.Get__Name_Full(newLHead.Loc_ID)
        Location_List.Add(newLHead)
        Return newLHead
    End Function

    ''' <summary>
    ''' Reads the zone name from the first selected row; an empty selection does nothing.
    ''' </summary>
    Private Sub gxTotals_MouseUp(sender As Object, e As MouseEventArgs) Handles gxTotals.MouseUp
        If gxTotals.SelectedItems.Count = 0 Then Exit Sub
        Dim ztitle As String = gxTotals.SelectedItems(0).GetRow.Cells("Zone").Value
        Select_Zone(ztitle)
    End Sub

    ''' <summary>
    ''' Clears the previous zone first, so a title with no matching zone leaves nothing selected
    ''' while the daily grids keep their old rows.
    ''' </summary>
    Private Sub Select_Zone(ZoneTitle As String)
        Selected_Header = Nothing
        lblDailyTitle.Text = ""
        lblDailyTitle.Visible = False
        For Each sl In Selected_Loc_Header.Zones
            If sl.Zone = ZoneTitle Then
                'do zone
                Selected_Header = sl
                lblDailyTitle.Text = sl.Zone
                lblDailyTitle.Visible = True
                Highlight_Zone()

                'perform zone stuff
                Refresh_Daily()

                ' When daily data is hidden on the map, leave the loop with the popup as
                ' Highlight_Zone and Refresh_Daily left it.
                If IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map Then
                    Exit For
                End If
                gxDailyPopup.Visible = True

                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Needs Selected_Header; fills the daily grid and the map popup grid with the same rows, one
    ''' per entry.
    ''' </summary>
    Private Sub Refresh_Daily()
        gxDaily.ClearItems()
        gxDailyPopup.ClearItems()
        For Each sl In Selected_Header.Entries
            Dim nItem As GridEXRow = gxDaily.AddItem
            With nItem
                .BeginEdit()
                .Cells("Date").Value = sl.DT

                .Cells("ETA Given avg").Value = sl.ETA_Given
                .Cells("ATA avg").Value = sl.ATA
                .Cells("Compliance").Value = CDbl(sl.Compiance) * 0.01
                .Cells("Late Percentage").Value = CDbl(sl.Late_Percentage) * 0.01
                .Cells("Late Mins avg").Value = sl.Late_Mins
                .Cells("Jobs").Value = sl.Jobs_Percent
                .Cells("Total Jobs").Value = sl.Total_Jobs

                .EndEdit()
            End With

        Next
        gxDaily.AutoSizeColumns()
        '//map popup
        For Each sl In Selected_Header.Entries
            Dim nItem As GridEXRow = gxDailyPopup.AddItem
            With nItem
                .BeginEdit()
                .Cells("Date").Value = sl.DT
                .Cells("ETA Given avg").Value = sl.ETA_Given
                .Cells("ATA avg").Value = sl.ATA
                .Cells("Compliance").Value = CDbl(sl.Compiance) * 0.01
                .Cells("Late Percentage").Value = CDbl(sl.Late_Percentage) * 0.01
                .Cells("Late Mins avg").Value = sl.Late_Mins
                .Cells("Jobs").Value = sl.Jobs_Percent
                .Cells("Total Jobs").Value = sl.Total_Jobs

                .EndEdit()
            End With

        Next
        If Selected_Header.Entries.Count = 0 Then
            Me.gxDailyPopup.Visible = False
        Else
            ' The popup height fits its rows at 24 pixels each plus 36, so 5 entries give 156.
            Me.gxDailyPopup.Height = (24 * (Selected_Header.Entries.Count)) + 36
        End If
        gxDailyPopup.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' Pay_Peroid__Run sets the date pickers from the chosen period; the report reloads only when
    ''' buttNewDateRange_Click applies them.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtpTo, dtpFrom)
    End Sub

    ''' <summary>
    ''' Shared by all four grids, which hold percent columns as fractions, so the thresholds are 0.8
    ''' and 0.6 for compliance and 0.3 and 0.1 for late share; values in between keep the default
    ''' style.
    ''' </summary>
    Private Sub gxLocs_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxDaily.FormattingRow, gxLocs.FormattingRow, gxDailyPopup.FormattingRow, gxTotals.FormattingRow


        If e.Row.RowType = RowType.Record Then
            'compliance
            If e.Row.Cells("Compliance").Value > 0.8 Then

                e.Row.Cells("Compliance").FormatStyle = New GridEXFormatStyle With {.BackColor = Drawing.Color.LightGreen}

            ElseIf e.Row.Cells("Compliance").Value < 0.6 Then

                e.Row.Cells("Compliance").FormatStyle = New GridEXFormatStyle With {.BackColor = Drawing.Color.LightCoral}

            End If
            'percent late

            If e.Row.Cells("Late Percentage").Value > 0.3 Then

                e.Row.Cells("Late Percentage").FormatStyle = New GridEXFormatStyle With {.BackColor = Drawing.Color.Red}

            ElseIf e.Row.Cells("Late Percentage").Value > 0.1 Then

                e.Row.Cells("Late Percentage").FormatStyle = New GridEXFormatStyle With {.BackColor = Drawing.Color.LightCoral}

            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects the location by the hidden Loc_ID, then shows its zones and redraws the map, in that
    ''' order because Refresh_Zones reads Selected_Loc_Header.
    ''' </summary>
    Private Sub gxLocs_MouseUp(sender As Object, e As MouseEventArgs) Handles gxLocs.MouseUp
        If gxLocs.SelectedItems.Count = 0 Then Exit Sub
        Dim loc_id As Long = gxLocs.SelectedItems(0).GetRow.Cells("Loc_ID").Value
        Selected_Loc_ID = loc_id
        For Each sl In Location_List
            If sl.Loc_ID = loc_id Then
                Selected_Loc_Header = sl
                Refresh_Report()
                Refresh_Zones(IDSS.Location.Locations.Get_Location(loc_id))
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the map layers and releases the map control, if it was ever built.
    ''' </summary>
    Private Sub frm_Report__ETA_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        layerZoneTitles.Children.Clear() : layerZones.Children.Clear()
        If Not IsNothing(mapControl) Then
            mapControl.Cleanup()
            mapControl.Dispose()
        End If
        ' Unhooks the map title and response events so they no longer call into this closed form.
        RemoveHandler Mapping.Pulsar_Drawing.Zone_Title_Enter, AddressOf Map__Zone_Title__Mouse_Enter
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

#Region "Export"
    ''' <summary>
    ''' Each export sends one grid as it stands, so the zone and daily exports reflect the current
    ''' selections.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Export_PHASEOUT.v2(gxLocs, "Location Totals", "", "", False, False, False, False)
    End Sub
    Private Sub ExportZoneListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportZoneListToolStripMenuItem.Click
        Export_PHASEOUT.v2(gxTotals, "Zone List", "", "", False, False, False, False)
    End Sub
    Private Sub ExportDailyListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportDailyListToolStripMenuItem.Click
        Export_PHASEOUT.v2(gxDaily, "Daily List", "", "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Flips and saves the hide-daily-on-map setting, updating the caption and the popup's
    ''' visibility straight away.
    ''' </summary>
    Private Sub MapHideDailyDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapHideDailyDataToolStripMenuItem.Click
        IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map = Not IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map
        If IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map Then
            MapHideDailyDataToolStripMenuItem.Text = "Daily data will Not show on map"
        Else
            MapHideDailyDataToolStripMenuItem.Text = "Daily data will show on map"
        End If
        gxDailyPopup.Visible = Not IDSS.Settingsx.Reports.ETA_Report__Hide_Daily_On_Map
        IDSS.Settingsx.Mgr.Save()
    End Sub
#End Region


End Class
