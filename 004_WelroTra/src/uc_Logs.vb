''' <summary>
''' Shows change-log entries in a grid, fetched from the server through IDSS.WCF_Engine under the
''' Location_Settings section. The LModes value chosen at construction decides the query. Setup or
''' Filter_To_Location supplies the scope: a master account and its locations, a person's Guid, or
''' one location. The refresh button then sends one or two requests tagged with my_ID. Replies
''' arrive on a shared event, are filtered by that ID, moved to the UI thread and parsed into
''' Log_List and the grid, while Pending_Returns keeps refresh disabled until every reply is in.
''' </summary>
Public Class uc_Logs
    Private Const FILE_TAG As String = "uc_Logs"

    Public Enum LModes
        All         'Pulls all, can be filtered to 1
        Personnel
        Location    'Presets filter for 1, does not pull by master account
        Accounts
        MasterAccount
    End Enum

    ''' <summary>
    ''' Sent as the page ID of each request; Connection__Response drops replies with another
    ''' Page_ID, so several of these controls can share one response event.
    ''' </summary>
    Private my_ID As Long = IDSS.Misc.Get_Special_ID()
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
    Private Log_List As New List(Of IDSS.Logging.Location_Log__Detail)
    Private Pending_Returns As Integer

    Private Selected_Mode As LModes

    ''' <summary>
    ''' While Guid.Empty, a Personnel refresh does nothing.
    ''' </summary>
    Private Target_UID As Guid = Guid.Empty

    Private Selected_Location As IDSS.Location.Location__Detail

    Public Sub New()
        InitializeComponent()
        Selected_Mode = LModes.All
    End Sub

    Public Sub New(Target_Mode As LModes)
        InitializeComponent()
        Selected_Mode = Target_Mode

        ' Refresh stays disabled here until Setup with a Guid supplies the target person.
        If Selected_Mode = LModes.Personnel Then
            lblPerLookup.Visible = True
            lblPerLookup.Text = ""
            lblPerLookup.BringToFront()
            buttRefresh.Enabled = False
            buttRefresh.Height = 30
            pTop.Height = 70
            pRegFilter.Visible = False
        ElseIf Selected_Mode = LModes.Location Then
            cbPersonnel.Visible = False
            cbAccunts.Visible = False
            cbLocations.Checked = True
            cbLocations.Visible = False

            Label1.Visible = False
            Label4.Visible = False

            lvLocs.Visible = False
            pTop.Enabled = True
            pRegFilter.Enabled = True

            dtp_End.Enabled = True
            dtp_Start.Enabled = True

        End If
    End Sub


    Private Sub uc_Logs_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub uc_Logs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removed again in uc_Logs_Disposed, so the shared event stops calling this control once
        ' it is disposed.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response


        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Changed On")
        gx.RootTable.Columns.Add("Section")
        gx.RootTable.Columns.Add("Target")
        gx.RootTable.Columns.Add("Approved")

        With gx.RootTable.Columns.Add("Changes",
                                      Janus.Windows.GridEX.ColumnType.Text)
            .MaxLines = 100
            .WordWrap = True
        End With

        gx.RootTable.Columns.Add("Changed By")
        gx.RootTable.Columns.Add("Under")


        ' Personnel mode lists newest changes first; the other modes list oldest first.
        If Selected_Mode = LModes.Personnel Then
            gx.RootTable.SortKeys.Add("Changed On", Janus.Windows.GridEX.SortOrder.Descending)
        Else
            gx.RootTable.SortKeys.Add("Changed On")
        End If
    End Sub

    ''' <summary>
    ''' Must be called before a Location-mode refresh, which reads Loc_ID from this value.
    ''' </summary>
    Public Sub Filter_To_Location(ByRef l As IDSS.Location.Location__Detail)
        Selected_Location = l
    End Sub

    ''' <summary>
    ''' Fills lvLocs with the locations whose MA_ID matches the account's AutoNum, each pre-checked
    ''' and tagged with its Loc_ID for the refresh filter.
    ''' </summary>
    Public Sub Setup(ByRef ma As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = ma
        gx.ClearItems()
        pTop.Enabled = True

        lvLocs.Items.Clear()

        For Each L As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List()
            If L.MA_ID = Selected_MA.AutoNum Then
                Dim li As New ListViewItem(L.Loc_Name__Full())
                li.Checked = True
                li.Tag = L.Loc_ID
                lvLocs.Items.Add(li)
            End If
        Next
    End Sub
    Public Sub Setup(TargetUID As Guid, Per_Name As String)
        Target_UID = TargetUID
        lblPerLookup.Text = Per_Name
        buttRefresh.Enabled = True
        gx.ClearItems()
        pTop.Enabled = True
    End Sub

#Region "Response Actions"
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        ' Invoke passes the reply to the UI thread, because the grid and button must only be
        ' touched there.
        If r.Page_ID <> my_ID OrElse r.Section <> IDSS.WCF_Engine.Sections.Location_Settings Then Exit Sub
        Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Try
            ' The three headers are parsed alike; any other header is ignored and leaves
            ' Pending_Returns unchanged.
            Select Case r.header
                Case 10000
                    Decompile_List(r.Results)
                Case 10010, 10011
                    Decompile_List(r.Results)
                Case 10020
                    Decompile_List(r.Results)
            End Select
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Response", FILE_TAG, True)
        End Try

    End Sub
    Private Sub Decompile_List(data As String)
        ' In All mode with both checkbox groups ticked, two requests go out, so the first reply
        ' takes the count from 2 to 1 and only the second re-enables refresh.
        Pending_Returns -= 1
        If Pending_Returns = 0 Then
            buttRefresh.Enabled = True
        End If


        While Not String.IsNullOrEmpty(data)
            Dim tL As New IDSS.Logging.Location_Log__Detail
            tL.DeCompile(data)
            Log_List.Add(tL)

            Dim tr As Janus.Windows.GridEX.GridEXRow = gx.AddItem

            tr.BeginEdit()
            tr.Cells("AutoNum").Value = tL.AutoNum
            tr.Cells("Section").Value = tL.Section
            tr.Cells("Target").Value = tL.Target_Name
            tr.Cells("Changes").Value = tL.Data_Changed
            tr.Cells("Changed By").Value = tL.Changed_By_Name
            tr.Cells("Changed On").Value = tL.GMT_Stamp.ToLocalTime
            tr.Cells("Under").Value = tL.Under

            ' Every row reads either Approved or Denied.
            tr.Cells("Approved").Value = If(tL.wasApproved, "Approved", "Denied")

            tr.EndEdit()
        End While

        gx.AutoSizeColumns()
    End Sub
#End Region

    Private Sub buttRefresh_Click_1(sender As Object, e As EventArgs) Handles buttRefresh.Click
        If Selected_Mode = LModes.All Then
            ' Needs at least one log type ticked and a master account from Setup; otherwise the
            ' grid keeps its old rows.
            If (Not cbAccunts.Checked And Not cbLocations.Checked And Not cbPersonnel.Checked And Not cbMasterAccount.Checked) OrElse IsNothing(Selected_MA) Then Exit Sub

            gx.ClearItems()
            Log_List.Clear()

            Dim filt_locs As New List(Of Long)

            For Each li As ListViewItem In lvLocs.CheckedItems
                filt_locs.Add(sLong(CStr(li.Tag)))
            Next

            ' Local midnight to 23:59:59.999 converted to UTC, so picking the same day for start
            ' and end covers that whole local day.
            Dim s As String = IDSS.Date_TS.SDT(New Date(dtp_Start.Value.Year, dtp_Start.Value.Month, dtp_Start.Value.Day, 0, 0, 0, 0).ToUniversalTime)
            Dim en As String = IDSS.Date_TS.SDT(New Date(dtp_End.Value.Year, dtp_End.Value.Month, dtp_End.Value.Day, 23, 59, 59, 999).ToUniversalTime)

            Pending_Returns = 0

            ' Accounts and locations share one 10000 request filtered by the checked Loc_IDs, and
            ' the two flags choose which kinds to include.
            If cbAccunts.Checked Or cbLocations.Checked Then
                IDSS.WCF_Engine.Send_Data__Phaseout(10000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, {s, en, CStr(cbAccunts.Checked), CStr(cbLocations.Checked)}, filt_locs.ToArray, Nothing)
                Pending_Returns += 1
            End If

            ' Personnel and master-account logs share one 10011 request keyed by the account's
            ' AutoNum.
            If cbPersonnel.Checked Or cbMasterAccount.Checked Then
                IDSS.WCF_Engine.Send_Data__Phaseout(10011, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, {s, en, CStr(cbPersonnel.Checked), CStr(cbMasterAccount.Checked)}, {Selected_MA.AutoNum}, Nothing)
                Pending_Returns += 1
            End If

        ElseIf Selected_Mode = LModes.Personnel Then
            If Target_UID = Guid.Empty Then Exit Sub
            gx.ClearItems()
            Log_List.Clear()
            Pending_Returns = 0
            ' Sends no dates, so the pickers do not limit a Personnel fetch.
            IDSS.WCF_Engine.Send_Data__Phaseout(10020, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, Nothing, Nothing, {Target_UID})
            Pending_Returns += 1
        ElseIf Selected_Mode = LModes.Location Then
            gx.ClearItems()
            Log_List.Clear()

            Dim s As String = IDSS.Date_TS.SDT(New Date(dtp_Start.Value.Year, dtp_Start.Value.Month, dtp_Start.Value.Day, 0, 0, 0, 0).ToUniversalTime)
            Dim en As String = IDSS.Date_TS.SDT(New Date(dtp_End.Value.Year, dtp_End.Value.Month, dtp_End.Value.Day, 23, 59, 59, 999).ToUniversalTime)

            Pending_Returns = 0

            ' Locations only, filtered to the single Selected_Location.
            IDSS.WCF_Engine.Send_Data__Phaseout(10000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, {s, en, CStr(False), CStr(True)}, {Selected_Location.Loc_ID}, Nothing)
            Pending_Returns += 1
        End If

        buttRefresh.Enabled = False
    End Sub

    Private Sub pTop_Paint(sender As Object, e As PaintEventArgs) Handles pTop.Paint

    End Sub
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub cbMasterAccount_CheckedChanged(sender As Object, e As EventArgs) Handles cbMasterAccount.CheckedChanged

    End Sub

    Private Sub cbPersonnel_CheckedChanged(sender As Object, e As EventArgs) Handles cbPersonnel.CheckedChanged

    End Sub
End Class
