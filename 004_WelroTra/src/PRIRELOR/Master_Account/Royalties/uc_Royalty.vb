' A WinForms user control that lets someone with accounting access at their master location pull a
' monthly royalty report for one location or location group, and list, open or delete posted
' reports. Every server call goes through WCF_Engine.Send_Data__Phaseout tagged with this
' instance's page ID. Replies arrive on a shared response event, are filtered by that ID, moved to
' the UI thread, and handled by one dispatcher that switches on the header. A pull sends one to
' three requests and counts them in Pulls. Only when all of them have answered is a
' Royalty_Report__Detail built and the sheet form opened with the collected breakdowns.
#Region "Imports"
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.Per
#End Region

Namespace PRIRELOR.Master_Account.Royalties
Public Class uc_Royalty
    Private Const FILE_TAG As String = "uc_Royalty"
    Private Is_Setup As Boolean = False
    ''' <summary>
    ''' Sent with every request and compared in Connection__Data_Arrived, so replies to other pages
    ''' sharing WCF_Engine are ignored.
    ''' </summary>
    Dim My_Page_ID As Long = Misc.Get_Special_ID()
#Region "RAM"
    Dim Selected_Location__Names As New List(Of String)
    Dim Selected_Locations As New List(Of Location__Detail)

    Dim Road_Club__List As New List(Of String)
    Dim Account__List As New List(Of String)
    Dim Selected_MA As Master_Account__Detail = Nothing
    Dim Last_Run_Title As String = ""
    Dim Loc_List As String = ""
    Dim Report_Period As Date
    Dim Location_IDs As New List(Of Long)
    Dim Selected_RR As Royalty_Report__Detail = Nothing
    Dim Loc_Title As String = ""
    ''' <summary>
    ''' The four breakdowns are reset on each pull and filled by the Pull_Royalty_Report replies
    ''' with report type 1 (core), 2 (both road club ones) and 3 (national).
    ''' </summary>
    Dim Core_Breakdown As New Royalty_Breakdown__Detail
    Dim RoadClub_L25_Breakdown As New Royalty_Breakdown__Detail
    Dim RoadClub_G25_Breakdown As New Royalty_Breakdown__Detail
    Dim National_Breakdown As New Royalty_Breakdown__Detail
    ''' <summary>
    ''' Number of Pull_Royalty_Report requests still waiting for a reply. It goes up once per send
    ''' and down once per reply; zero means every requested breakdown has arrived.
    ''' </summary>
    Dim Pulls As Integer
#End Region
    ' --------------------------------------------------------------------------------
    Private Sub uc_Royalty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Setup_Screen()
    End Sub
    Private Sub Setup_Screen()
        gxPosted.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxPosted.RootTable.Columns.Add("AutoNum").Visible = False
        gxPosted.RootTable.Columns.Add("Date")
        gxPosted.RootTable.Columns.Add("Title")
        gxPosted.RootTable.Columns.Add("Status")
        gxPosted.RootTable.Columns.Add("Posted On").Caption = "Posted On (your time)"
        gxPosted.RootTable.Columns.Add("Posted By")
        gxPosted.RootTable.Columns.Add("Location(s)")

        ' Defaults to the first day of last month. Both year and month come from the same shifted
        ' date, so in January this gives 1 December of the previous year.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)

        Is_Setup = True
        ' Subscribed before Refresh_Reports sends its first request, so that reply can be handled;
        ' the subscription is removed again in uc_Royalty_Disposed.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
        Selected_MA = MA_Mgr.Get_MA__By_Loc_ID(My_Settings.MeMe.Master_Location_New)
        Dim Loc As Location__Detail = Locations.Get_Location(My_Settings.MeMe.Master_Location_New)
        ' Without a master account, a resolvable master location or accounting access, the
        ' controls stay disabled and no request is sent.
        If IsNothing(Selected_MA) OrElse IsNothing(Loc) OrElse mod_Per.Check_My_Access(mod_Per.Access_Levels.Accounting, Loc) = False Then
            'This person is not authorize to do ANY kind of accounting
            buttPullRoyalty_Report.Enabled = False
            cmbLocation.Enabled = False
            dtp_From.Enabled = False
        Else
            txtMA.Text = Selected_MA.Title
            buttPullRoyalty_Report.Enabled = True
            cmbLocation.Enabled = True
            dtp_From.Enabled = True

            Refresh_Locations_And_Groups()
            Refresh_Reports()
        End If

    End Sub
    ''' <summary>
    ''' Fills the combo with the account's locations first and then its group titles. Location_IDs
    ''' runs in step with only the location entries, and cmbLocation_SelectedIndexChanged tells the
    ''' two kinds apart by name lookup.
    ''' </summary>
    Friend Sub Refresh_Locations_And_Groups()
        cmbLocation.Items.Clear()
        Location_IDs.Clear()
        For Each ld As Location__Detail In Locations.Loc_List
            If ld.MA_ID = Selected_MA.AutoNum Then
                cmbLocation.Items.Add(ld.Loc_Name__Full)
                Location_IDs.Add(ld.Loc_ID)
            End If
        Next

        For Each lgd As Location_Group__Detail In Selected_MA.Loc_Groups
            cmbLocation.Items.Add(lgd.Title)
        Next
    End Sub
    Private Sub Refresh_Reports()
        ' Re-enabled by the dispatcher when the Get_Posted_Reports reply arrives, which stops
        ' repeated refreshes while one is in flight.
        buttRefresh.Enabled = False
        WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Get_Posted_Reports, 0, WCF_Engine.Sections.Reporting, My_Page_ID, Nothing, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub
    ' --------------------------------------------------------------------------------
    Private Delegate Sub Connection__Data_ArrivedDel(r As WCF_Engine.Request_Details)
    Private Sub Connection__Data_Arrived(r As WCF_Engine.Request_Details)
        ' Replies are dropped unless they carry this page ID and come from the Reporting or
        ' RServer section.
        If r.Page_ID <> My_Page_ID Then Exit Sub
        If r.Section <> WCF_Engine.Sections.Reporting And r.Section <> WCF_Engine.Sections.RServer Then Exit Sub
        ' The handling is marshalled onto the UI thread before any control is touched; a failing
        ' Invoke is swallowed.
        Try : Me.Invoke(New Connection__Data_ArrivedDel(AddressOf Connection__Data_Arrived__Action), r) : Catch : End Try
    End Sub
    Private Sub Connection__Data_Arrived__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case CType(r.header, RLoader_Comm_Headers)
                Case RLoader_Comm_Headers.Pull_Royalty_Report
                    Pulls -= 1 '0 Indicates complete
                    ' Index 4 matches the "1", "2" or "3" type flag placed fifth in the string
                    ' array sent by buttPullRoyalty_Report_Click.
                    Dim Report_Type As Integer = sInt(r.s(4))
                    Select Case Report_Type
                        Case 1 : Core_Breakdown = New Royalty_Breakdown__Detail : Core_Breakdown.Decompile(r.Results.ToString)
                        Case 2
                            ' Both road club breakdowns are built from the same result text.
                            Dim Temp As String = r.Results
                            RoadClub_L25_Breakdown = New Royalty_Breakdown__Detail : RoadClub_L25_Breakdown.Decompile(Temp)
                            RoadClub_G25_Breakdown = New Royalty_Breakdown__Detail : RoadClub_G25_Breakdown.Decompile(Temp)
                        Case 3 : National_Breakdown = New Royalty_Breakdown__Detail : National_Breakdown.Decompile(r.Results.ToString)
                    End Select
                    ' Replies can come in any order. For example, a selection with road club and
                    ' national accounts sends three requests, so the sheet opens after the third
                    ' reply, whichever it is.
                    If Pulls = 0 Then
                        Dim RR As New Royalty_Report__Detail
                        RR.Title = cmbLocation.Text.Trim
                        RR.GMT_Stamp = Now.ToUniversalTime
                        RR.Locations = Loc_List
                        RR.MA_ID = Selected_MA.AutoNum
                        RR.Period = Report_Period
                        RR.ver = 0
                        ' This overwrites the combo text set above with Loc_Title, which was
                        ' captured when the pull was clicked, so the title is not affected by
                        ' changing the combo while waiting.
                        RR.Title = Loc_Title
                        Dim F As New frm_Royalty_Sheet(RR, Core_Breakdown, RoadClub_G25_Breakdown, RoadClub_L25_Breakdown, National_Breakdown)
                        AddHandler F.Refresh_List, AddressOf Refresh_Reports
                        F.Visible = True : F.BringToFront()
                        buttPullRoyalty_Report.Enabled = True
                        buttPullRoyalty_Report.Text = "Pull Royalty Report"
                    End If

                Case RLoader_Comm_Headers.Get_Posted_Reports : Show_Posted(r.Results) : buttRefresh.Enabled = True
                Case RLoader_Comm_Headers.Open_Specific_Sales_Report
                    gxPosted.Enabled = True
                    ' An empty result throws here and is logged by the Catch below; the grid was
                    ' already re-enabled one line earlier.
                    If String.IsNullOrEmpty(r.Results) Then Throw New Exception("Report Failed")
                    Dim RR As New Royalty_Report__Detail : RR.DeCompile(r.Results.ToString)
                    Dim F As New frm_Royalty_Sheet(RR) : F.Visible = True : F.BringToFront()
                    gxPosted.Enabled = True

                Case RLoader_Comm_Headers.Delete_Report
                    ' On success, the row whose AutoNum equals the echoed id in r.l(0) is removed
                    ' locally, without reloading the list.
                    If r.Result_to_Boolean() Then
                        For Each gr As Janus.Windows.GridEX.GridEXRow In gxPosted.GetRows
                            If gr.Cells("AutoNum").Value = r.l(0) Then gr.Delete() : Exit For
                        Next
                    Else
                        Logger.Record("Error Deleting Report", "Request Response", FILE_TAG, False, "")
                    End If
            End Select
        Catch ex As Exception

            Logger.Record(ex, "Data Arrived", FILE_TAG, False)

        End Try
    End Sub
    Private Sub Show_Posted(data As String)
        gxPosted.ClearItems()
        While Not String.IsNullOrEmpty(data)
            Dim RR As New Royalty_Report__Detail
            RR.DeCompile(data)

            Dim gr As Janus.Windows.GridEX.GridEXRow = gxPosted.AddItem
            gr.BeginEdit()
            gr.Cells("AutoNum").Value = RR.AutoNum
            gr.Cells("Date").Value = RR.Period.ToString(dtp_From.CustomFormat)
            Dim Posted_P As Personnel__Detail = Personnel.Mgr.Get_Per(RR.Submitted_By)
            If IsNothing(Posted_P) Then
                gr.Cells("Posted By").Value = "Not Listed"
            Else
                gr.Cells("Posted By").Value = Posted_P.Display_Name
            End If
            ' The stamp is stored as UTC and shown in local time, which is why the column caption
            ' says "your time".
            gr.Cells("Posted On").Value = RR.GMT_Stamp.ToLocalTime
            Dim RawLocList As String = RR.Locations
            ' Locations is a comma-terminated ID list, as built in Loc_List. For example, "12,15,"
            ' splits into "12", "15" and "", each known ID is swapped for its full name, the join
            ' gives "A,B," and the Substring drops the trailing comma. IDs that are not found stay
            ' as numbers.
            Dim LocParts() As String = RawLocList.Split(","c)
            For i As Integer = 0 To LocParts.Length - 1
                For Each ld As Location__Detail In Locations.Loc_List
                    If LocParts(i) = ld.Loc_ID.ToString Then LocParts(i) = ld.Loc_Name__Full : Exit For
                Next
            Next
            RawLocList = String.Join(",", LocParts)
            If RawLocList.Length > 0 Then RawLocList = RawLocList.Substring(0, RawLocList.Length - 1)

            gr.Cells("Location(s)").Value = RawLocList
            gr.Cells("Title").Value = RR.Title
            gr.Cells("Status").Value = RR.Status__To_String
            gr.EndEdit()
            gr = Nothing
        End While

        gxPosted.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Resolves the combo text first as a full location name, otherwise as a group title of the
    ''' selected account. Group members that no longer resolve to a location are skipped, so a group
    ''' can yield zero locations.
    ''' </summary>
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        Selected_Location__Names.Clear()
        Selected_Locations.Clear()

        Dim Loc As Location__Detail = Locations.Get_Location__By_FullName(cmbLocation.Text)
        If IsNothing(Loc) Then
            Dim LGD As Location_Group__Detail = Selected_MA.Loc_Group(cmbLocation.Text)
            For Each LocID As Long In LGD.Location_IDs
                Loc = Locations.Get_Location(LocID)
                If Not IsNothing(Loc) Then Selected_Location__Names.Add(Loc.Loc_Name) : Selected_Locations.Add(Loc)
            Next
        Else
            Selected_Location__Names.Add(Loc.Loc_Name) : Selected_Locations.Add(Loc)
        End If
    End Sub
    Private Sub buttPullRoyalty_Report_Click(sender As Object, e As EventArgs) Handles buttPullRoyalty_Report.Click

        Dim strLocs As String = ""

        ' With nothing resolved, the dropdown is opened as a prompt instead of sending a request.
        If Selected_Locations.Count = 0 Then cmbLocation.DroppedDown = True : Exit Sub
        buttPullRoyalty_Report.Enabled = False
        CType(sender, Button).Text = "Please Wait.."
        buttPullRoyalty_Report.Refresh()
        ' Lets the disabled button and its "Please Wait.." text repaint before the account scan
        ' and the sends run on the UI thread.
        DoEvents()
        Dim Timezone As String = ""
        Loc_List = ""
        Dim LID As New List(Of Long)

        Dim Loc_Count As Integer = 0
        For Each Loc As Location__Detail In Selected_Locations
            LID.Add(Loc.Loc_ID)
            strLocs &= Loc.Loc_ID & "<" : Loc_Count += 1 'Have to make them numerical for this table option
            Loc_List &= Loc.Loc_ID.ToString & ","
            If String.IsNullOrEmpty(Timezone) Then Timezone = Loc.TimeZone
        Next

        If Not String.IsNullOrEmpty(strLocs) Then
            strLocs = Loc_Count & "<" & strLocs
            ' The period covers the whole month shown in the picker: pFrom is the 1st at midnight,
            ' and pTo is one millisecond before the next month starts, so February ends at
            ' 23:59:59.999 on its last day.
            Dim pFrom As DateTime = New Date(dtp_From.Value.Year, dtp_From.Value.Month, 1, 0, 0, 0, 0)
            Dim pTo As Date = pFrom.AddMonths(1).AddMilliseconds(-1)
            Report_Period = pFrom
            Dim All_Accounts As String = ""
            Dim Road_Club_Accounts As String = ""
            Dim National_Club_Accounts As String = ""
            ' An account is kept if it belongs to any selected location. The GoTo jumps past
            ' Continue For, which otherwise skips the account.
            For Each Acc As Account__Detail In Accounts.Acc_List
                For Each L_ID As Long In LID
                    If Acc.is_In_Loc(L_ID) Then GoTo In_Location
                Next
                Continue For
In_Location:

                ' Road show accounts are left out. Road club and national club accounts go to
                ' their own list and to All_Accounts, each name followed by "*!". Other types are
                ' not included.
                If Acc.Account_Type = Account__Detail.Account_Type__enum.Road_Shows Then
                    'nothing
                ElseIf Acc.Account_Type = Account__Detail.Account_Type__enum.Road_Club Then
                    Road_Club_Accounts &= Acc.Account_Name & "*!" : All_Accounts &= Acc.Account_Name & "*!"
                ElseIf Acc.Account_Type = Account__Detail.Account_Type__enum.National_Club Then
                    National_Club_Accounts &= Acc.Account_Name & "*!" : All_Accounts &= Acc.Account_Name & "*!"
                End If
            Next

            ' Cleared so that a sheet from this run never shows type 2 or 3 data left over from an
            ' earlier pull when those requests are not sent.
            Core_Breakdown = New Royalty_Breakdown__Detail
            RoadClub_L25_Breakdown = New Royalty_Breakdown__Detail
            RoadClub_G25_Breakdown = New Royalty_Breakdown__Detail
            National_Breakdown = New Royalty_Breakdown__Detail

            ' The core request (type "1") is always sent with all included accounts, even when
            ' that list is empty.
            WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, WCF_Engine.Sections.Reporting, My_Page_ID, {strLocs, Date_TS.SDT(pFrom), Date_TS.SDT(pTo), All_Accounts, "1"}, Nothing, Nothing)
            ' The count is raised on the UI thread, and replies are handled there too through
            ' Invoke, so a reply cannot be processed before its increment.
            Pulls += 1
            If Not String.IsNullOrEmpty(Road_Club_Accounts) Then
                WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, WCF_Engine.Sections.Reporting, My_Page_ID, {strLocs, Date_TS.SDT(pFrom), Date_TS.SDT(pTo), Road_Club_Accounts, "2"}, Nothing, Nothing)
                Pulls += 1
            End If
            If Not String.IsNullOrEmpty(National_Club_Accounts) Then
                WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, WCF_Engine.Sections.Reporting, My_Page_ID, {strLocs, Date_TS.SDT(pFrom), Date_TS.SDT(pTo), National_Club_Accounts, "3"}, Nothing, Nothing)
                Pulls += 1
            End If

            Last_Run_Title = "Pulsar Roytaly Report  " & dtp_From.Value.ToString(dtp_From.CustomFormat)
            ' Read by the dispatcher when the last breakdown arrives, as the report title.
            Loc_Title = cmbLocation.Text.Trim
        End If

    End Sub
    Private Sub gxPosted_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxPosted.MouseDoubleClick
        If gxPosted.SelectedItems.Count = 0 Then Exit Sub

        ' Stays disabled until the Open_Specific_Sales_Report reply re-enables the grid.
        gxPosted.Enabled = False
        Open_Report(CType(gxPosted.SelectedItems(0).GetRow.Cells("AutoNum").Value, Long))
    End Sub
    Private Sub Open_Report(aid As Long)
        WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Open_Specific_Sales_Report, 0, WCF_Engine.Sections.Reporting, My_Page_ID, Nothing, New Long() {aid}, Nothing)
    End Sub
    Private Sub Open_Report__Menu(sender As MenuItem, e As EventArgs)
        Open_Report(CType(sender.Tag, Long))
    End Sub
    Private Sub Delete_Report(sender As MenuItem, e As EventArgs)
        ' A Tag of zero sends nothing.
        Dim aid As Long = sender.Tag : If aid = 0 Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Delete_Report, 0, WCF_Engine.Sections.Reporting, My_Page_ID, Nothing, New Long() {aid}, Nothing)
    End Sub
    ' --------------------------------------------------------------------------------

    Private Sub uc_Royalty_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Stops a disposed control from receiving WCF_Engine responses.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub
    Private Sub gxPosted_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxPosted.FormattingRow
    End Sub
    Private Sub buttDefine_Accounts_Click(sender As Object, e As EventArgs) Handles buttDefine_Accounts.Click
        ' Opens account definitions for users with Accounts access or with the Administrator job
        ' title.
        If mod_Per.Check_My_Access(mod_Per.Access_Levels.Accounts) = True Or My_Settings.MeMe.JobTitle = Personnel.Mgr.Job_Titles.Administrator Then
            Accounts.Open_Accounts()
        End If
    End Sub
    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Refresh_Reports()
    End Sub

    ''' <summary>
    ''' Right-click menu for the selected row. Its first item is the report title and opens the
    ''' report like "Open Report", and every item carries the row's AutoNum in Tag.
    ''' </summary>
    Private Sub gxPosted_MouseUp(sender As Object, e As MouseEventArgs) Handles gxPosted.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub
        If gxPosted.SelectedItems.Count = 0 Then Exit Sub
        Dim aid As Long = gxPosted.SelectedItems(0).GetRow.Cells("AutoNum").Value
        Dim cmenu As New ContextMenu
        Dim MI As MenuItem = cmenu.MenuItems.Add(CStr(gxPosted.SelectedItems(0).GetRow.Cells("Title").Value), AddressOf Open_Report__Menu) : MI.Tag = aid
        MI = cmenu.MenuItems.Add("Open Report", AddressOf Open_Report__Menu) : MI.Tag = aid

        cmenu.MenuItems.Add("-")
        ' Deletion is offered only while the status text is "Posted"; any other status shows a
        ' disabled entry instead.
        If gxPosted.SelectedItems(0).GetRow.Cells("Status").Value = "Posted" Then
            MI = cmenu.MenuItems.Add("Delete Report", AddressOf Delete_Report) : MI.Tag = aid
        Else
            cmenu.MenuItems.Add("Delete Report (can't delete once processed)").Enabled = False
        End If

        cmenu.Show(sender, e.Location)
    End Sub
End Class
End Namespace
