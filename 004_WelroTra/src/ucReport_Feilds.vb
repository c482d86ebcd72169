''' <summary>
''' Provides a report-criteria panel where the user picks a master account, ticks locations or
''' location groups under it, and sets a start and end date. Setup must run first: it picks the
''' account, fills the location list through Refresh_Location_List, prepares cmbPP and default
''' dates, then reapplies the last saved ticks before setting Booted. After that, each tick change
''' is saved to IDSS.Settingsx.Reports and raises Location_Changed, and the date pickers can be
''' driven by cmbPP or by the start-date shift. Callers read the choices back through the get
''' methods as dates, SDT strings, ID lists or '&lt;'-separated ID text.
''' </summary>
Public Class ucReport_Feilds
    ''' <summary>
    ''' Master account IDs already added to cmbMA, kept so each account is listed once even when
    ''' several accessible locations share it.
    ''' </summary>
    Private Approved_MAs As New List(Of Long)
    Private Const FILE_TAG As String = "ucReport_Feilds"
    ''' <summary>
    ''' The account whose locations fill lvLocations; Setup always assigns one, and the get methods
    ''' assume it is set.
    ''' </summary>
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
    Private Selected_Access As Per.mod_Per.Access_Levels
    ''' <summary>
    ''' Stays False until Setup finishes, so tick changes made while the list is built and restored
    ''' are not written back over the saved settings.
    ''' </summary>
    Private Booted As Boolean = False
    ''' <summary>
    ''' A positive value makes every start-date change also move the end date; zero or less leaves
    ''' the end picker under user control.
    ''' </summary>
    Private Auto_End_Date_Shift__Days As Integer = 0
    Private Current_Date_Mode As Date_Modes = Date_Modes.Pay_Period

    ''' <summary>
    ''' Raised on every tick change, including the automatic tick of a single item and the ticks
    ''' restored during Setup.
    ''' </summary>
    Public Event Location_Changed()

    Private Sub UcReport_Feilds_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Enum BGStyles
        Normal
        Expanded
    End Enum
    Public Enum Date_Modes
        Pay_Period
        Weekly
        Monthly
    End Enum
    ''' <summary>
    ''' Account choice falls back in order: default_MA, the last account used, the account of the
    ''' user's master location, and finally the first master account. The location list is rebuilt
    ''' before the saved ticks are reapplied, because restoring matches against the items already in
    ''' lvLocations.
    ''' </summary>
    Public Sub Setup(ByVal Target_Access As Per.mod_Per.Access_Levels, Optional ByVal OneDate As Boolean = False, Optional ByVal Style As BGStyles = BGStyles.Normal, Optional ByVal default_MA As Long = 0)
        Select Case Style
            Case BGStyles.Normal
                PictureBox1.Width = 521
                PictureBox1.Image = My.Resources.report_backpanels4
            Case BGStyles.Expanded
                PictureBox1.Width = 779
                PictureBox1.Image = My.Resources.report_backpanels_exp
        End Select

        Selected_Access = Target_Access

        Dim TEST2 As IDSS.Master_Account.Master_Account__Detail


        ' Only locations passing the access check contribute their account to cmbMA, so an account
        ' appears only if the user can reach at least one of its locations.
        For Each a As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If Per.mod_Per.Check_My_Access(Selected_Access, a) AndAlso Approved_MAs.Contains(a.MA_ID) = False Then

                TEST2 = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(a.MA_ID)
                If IsNothing(TEST2) = False Then
                    Approved_MAs.Add(a.MA_ID)
                    cmbMA.Items.Add(TEST2.Title)
                End If
            End If
        Next
        If default_MA > 0 Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(default_MA)
        End If

        If IsNothing(Selected_MA) AndAlso IDSS.Settingsx.Reports.Last_MA_Used > 0 Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(IDSS.Settingsx.Reports.Last_MA_Used)
        End If

        If IsNothing(Selected_MA) Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(My_Settings.MeMe.Master_Location_New)
        End If

        If IsNothing(Selected_MA) Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Master_Accounts(0)
        End If

        cmbMA.Text = Selected_MA.Title
        Me.Refresh_Location_List()

        '--This is for when you are setting it BY A VALUE - If you were to actually set it by the date, we would need 
        '--a larger better function that determines the exact pay period that date was in with the selected settings
        'And have a sub that is run on a form LOAD then combo box would come up on the last retained value. Not coded for that.
        IDSS.Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)

        ' Defaults to the whole previous month: if today is in March, From is 1 Feb 00:00:00 and
        ' To is the last day of February at 23:59:59; in January, AddMonths(-1) rolls back to
        ' December of the prior year.
        dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, DateTime.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)


        ' UcDate_Setter1 is given both pickers here, after their default values are in place.
        Me.UcDate_Setter1.Setup(dtp_From, dtp_To)

        ' Saved ticks are reapplied only when an account was recorded, since Save_Checked writes
        ' Last_MA_Used and Last_Locs together.
        If IDSS.Settingsx.Reports.Last_MA_Used > 0 Then
            If Not String.IsNullOrEmpty(IDSS.Settingsx.Reports.Last_Locs) Then
                Dim sLoc As String = IDSS.Settingsx.Reports.Last_Locs
                Me.Decompile_Saved_Locs(sLoc)
            End If
        End If

        Me.set_OneDate(OneDate)
        Booted = True
    End Sub
    Public Sub Switch_Date_Mode(ByVal newMode As Date_Modes)
        Me.Current_Date_Mode = newMode
        Me.Apply_Date_Mode()
    End Sub
    Private Sub Apply_Date_Mode()
        ' Monthly has no case here, so switching to it only records the mode and leaves the label
        ' and cmbPP as they were.
        Select Case Me.Current_Date_Mode
            Case Date_Modes.Pay_Period
                lblDateSelTitle.Text = "Pay Period"
                IDSS.Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)

            Case Date_Modes.Weekly
                lblDateSelTitle.Text = "Week Selection"
                IDSS.Reports.Weekly.Build_Weeks(cmbPP)
        End Select
    End Sub

    Public Sub set_Auto_Shift_End_Date(days As Integer)
        Me.Auto_End_Date_Shift__Days = days

        ' Setting the shift does not move the end date at once; it is applied on the next change
        ' to dtp_From.
        If days > 0 Then
            dtp_To.Enabled = False
        Else
            dtp_To.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' With active True only the start picker is shown, so callers in one-date mode should read the
    ''' start date.
    ''' </summary>
    Friend Sub set_OneDate(ByVal active As Boolean)
        If active = True Then
            lblEndDate.Visible = False
            dtp_To.Visible = False
            lblStartDate.Text = "Target Date"
        Else
            lblEndDate.Visible = True
            dtp_To.Visible = True
            lblStartDate.Text = "Start Date"
        End If
    End Sub

    Private Sub Save_Checked()
        If Booted = False Then Return
        If IsNothing(Me.Selected_MA) Then Return

        ' Items are stored by their display text, each followed by the ">4%" separator, so three
        ' ticked items give three text-and-separator pairs in sequence.
        IDSS.Settingsx.Reports.Last_MA_Used = Me.Selected_MA.AutoNum
        Dim sOut As String = ""
        For Each a As ListViewItem In lvLocations.CheckedItems
            sOut &= a.Text & ">4%"
        Next

        IDSS.Settingsx.Reports.Last_Locs = sOut
        IDSS.Settingsx.Mgr.Save()
    End Sub
    Private Sub Decompile_Saved_Locs(ByVal sData As String)
        Dim sOut As String

        'Set them all to false
        For Each a As ListViewItem In lvLocations.Items
            If a.Checked = True Then
                a.Checked = False
            End If
        Next

        ' Cut must consume sData on each pass for the loop to end; each piece ticks only the first
        ' item whose text matches it, and pieces with no match are ignored.
        Do Until String.IsNullOrEmpty(sData) = True
            sOut = Cut(sData, ">4%")

            For Each a As ListViewItem In lvLocations.Items
                If a.Text = sOut Then
                    a.Checked = True
                    Exit For
                End If
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Same value as getDate_Start_EOD_SDT: the start day at 23:59:59.998, passed through get_SDT.
    ''' </summary>
    Friend Function getDate_End_of_Start_SDT() As String
        Return IDSS.Date_TS.get_SDT(New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 23, 59, 59, 998))
    End Function
    Friend Function getDate_End_of_Start() As Date
        Return (New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 23, 59, 59, 998))
    End Function

    Friend Function getDate_Start() As Date
        Return dtp_From.Value
    End Function
    Friend Function getDate_End() As Date
        Return dtp_To.Value
    End Function
    Friend Sub set_Date_End(ByVal d As Date)
        dtp_To.Value = d
    End Sub

    Friend Function getDate_Start_SDT() As String
        Return IDSS.Date_TS.get_SDT(dtp_From.Value)
    End Function
    Friend Function getDate_Start_EOD_SDT() As String
        Return IDSS.Date_TS.get_SDT(New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 23, 59, 59, 998))
    End Function
    Friend Function getDate_End_SDT() As String
        Return IDSS.Date_TS.get_SDT(dtp_To.Value)
    End Function

    Friend Function getMA() As IDSS.Master_Account.Master_Account__Detail
        Return Selected_MA
    End Function

    ''' <summary>
    ''' Assumes Setup has run so Selected_MA is set.
    ''' </summary>
    Friend Function getMA_ID() As Long
        Return Me.Selected_MA.AutoNum
    End Function

    Friend Function get_Locs() As String
        Dim Temp_Loc As IDSS.Location.Location__Detail
        Dim Temp_Lg As IDSS.Master_Account.Location_Group__Detail
        Dim Output As String = ""

        ' SubItems(1) holds the ID and SubItems(2) marks the kind ("1" for a group, "2" for a
        ' location), as written by Refresh_Location_List. A ticked group with IDs 5 and 7 plus
        ' ticked location 9 gives "5<7<9<", and an ID can repeat when a location is also in a
        ' ticked group.
        For a = 0 To lvLocations.CheckedItems.Count - 1
            If lvLocations.CheckedItems(a).SubItems(2).Text = "1" Then
                'It's a Location Group

                Temp_Lg = IDSS.Master_Account.MA_Mgr.get_Loc_Group(sGuid(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Lg) Then
                    For Each b In Temp_Lg.Location_IDs
                        Output &= b.ToString & "<"
                    Next
                End If
            Else
                'It's a Location
                Temp_Loc = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Loc) Then
                    Output &= Temp_Loc.Loc_ID & "<"
                End If
            End If
        Next

        Return Output
    End Function
    ''' <summary>
    ''' Builds the same ID text as get_Locs while also collecting names; "A, B, " becomes "A, B"
    ''' once the trailing comma and space are cut, and nothing ticked leaves both outputs empty.
    ''' </summary>
    Friend Sub get_Locs_and_Title(ByRef Title As String, ByRef LocData As String)
        Title = ""
        LocData = ""

        Dim Temp_Loc As IDSS.Location.Location__Detail
        Dim Temp_Lg As IDSS.Master_Account.Location_Group__Detail

        For a = 0 To lvLocations.CheckedItems.Count - 1
            If lvLocations.CheckedItems(a).SubItems(2).Text = "1" Then
                'It's a Location Group

                Temp_Lg = IDSS.Master_Account.MA_Mgr.get_Loc_Group(sGuid(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Lg) Then
                    Title &= Temp_Lg.Title & ", "
                    For Each b In Temp_Lg.Location_IDs
                        LocData &= b.ToString & "<"
                    Next
                End If
            Else
                'It's a Location

                Temp_Loc = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Loc) Then
                    LocData &= Temp_Loc.Loc_ID & "<"
                    Title &= Temp_Loc.Loc_Name & ", "
                End If
            End If
        Next

        If String.IsNullOrEmpty(Title) = False Then
            Title = Title.Substring(0, Title.Length - 2).Trim
        End If
    End Sub

    ''' <summary>
    ''' Gives the IDs as a list in the same order and with the same group expansion as get_Locs;
    ''' items whose group or location can no longer be found add nothing.
    ''' </summary>
    Friend Function get_Selected_Locations() As List(Of Long)
        Dim Output As New List(Of Long)
        Dim Temp_Loc As IDSS.Location.Location__Detail
        Dim Temp_Lg As IDSS.Master_Account.Location_Group__Detail

        For a = 0 To lvLocations.CheckedItems.Count - 1
            If lvLocations.CheckedItems(a).SubItems(2).Text = "1" Then
                'It's a Location Group

                Temp_Lg = IDSS.Master_Account.MA_Mgr.get_Loc_Group(sGuid(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Lg) Then
                    For Each b In Temp_Lg.Location_IDs
                        Output.Add(b)
                    Next
                End If
            Else
                'It's a Location
                Temp_Loc = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(a).SubItems(1).Text))
                If Not IsNothing(Temp_Loc) Then
                    Output.Add(Temp_Loc.Loc_ID)
                End If
            End If
        Next

        Return Output
    End Function
    Private Sub cmbMA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMA.SelectedIndexChanged
        ' Only a user selection re-resolves the account by title; code that sets cmbMA.Text, as
        ' Setup and the location filter do, assigns Selected_MA itself, and the list is rebuilt
        ' either way.
        If cmbMA.Focused = True Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA(cmbMA.Text.Trim)
        End If
        Refresh_Location_List()
    End Sub
    Private Sub Refresh_Location_List()
        cmbMA.Enabled = True
        ' Clearing drops all ticks, so rebuilding after an account change starts with nothing
        ' ticked unless only one item results.
        lvLocations.Items.Clear()

        If IsNothing(Selected_MA) Then Return

        ' Groups are added before locations, each only if the access check passes.
        For Each loce In Selected_MA.Loc_Groups
            If Per.mod_Per.Check_My_Access(Selected_Access, loce) Then
                With lvLocations.Items.Add(loce.Title)
                    .SubItems.Add(loce.ID.ToString)
                    .SubItems.Add("1")
                End With
            End If
        Next

        For Each lo In IDSS.Location.Locations.Loc_List
            If lo.MA_ID = Selected_MA.AutoNum AndAlso Per.mod_Per.Check_My_Access(Selected_Access, lo) Then
                With lvLocations.Items.Add(lo.Loc_Name__Full)
                    .SubItems.Add(lo.Loc_ID.ToString)
                    .SubItems.Add("2")
                End With
            End If
        Next

        ' A lone item is ticked automatically, which fires ItemChecked and thus saves the
        ' selection once Booted is True.
        If lvLocations.Items.Count = 1 Then
            lvLocations.Items(0).Checked = True
        End If
    End Sub

    Public Function is_Loc_Checked() As Boolean
        Return lvLocations.CheckedItems.Count > 0
    End Function

    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Both pickers are passed, end first, so a choice in cmbPP is what sets the date range;
        ' Build_Weeks fills this same combo, so weekly entries also pass through here.
        IDSS.Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtp_To, dtp_From)
    End Sub
    Private Sub LvLocations_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles lvLocations.ItemCheck
    End Sub

    Private Sub LvLocations_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvLocations.ItemChecked
        ' Save_Checked returns early before Setup completes, but the event is raised regardless.
        Save_Checked()
        RaiseEvent Location_Changed()
    End Sub

    Private Sub ButtLocFilter_Click(sender As Object, e As EventArgs) Handles buttLocFilter.Click
        Dim a As New frm_Location__Search
        ' The search form is shown without waiting, and a handler is attached on each click to the
        ' new form instance.
        AddHandler a.Location_Selected, AddressOf Location_Filter__Selected
        a.Visible = True
        a.txtFilter.Focus()
    End Sub

    ''' <summary>
    ''' Switches the panel to the chosen location's account and rebuilds the list; the location
    ''' itself is not ticked here.
    ''' </summary>
    Private Sub Location_Filter__Selected(loc_id As Long)
        Dim l As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(loc_id)
        If IsNothing(l) Then Return

        Dim ma As IDSS.Master_Account.Master_Account__Detail = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(l.MA_ID)
        If IsNothing(ma) Then Return

        ' Setting Text while cmbMA is not focused does not re-resolve the account, so Selected_MA
        ' is assigned directly on the next line.
        cmbMA.Text = ma.Title
        Selected_MA = ma

        Refresh_Location_List()
    End Sub

    Private Sub Dtp_From_ValueChanged(sender As Object, e As EventArgs) Handles dtp_From.ValueChanged
        If Auto_End_Date_Shift__Days > 0 Then

            Dim d As Date = New Date(Me.getDate_Start.Year, Me.getDate_Start.Month, Me.getDate_Start.Day, 23, 59, 59, 998)
            ' The end becomes 23:59:59.998 the set number of days after the start day. For example,
            ' with a shift of six, a start of 3 Mar gives an end of 9 Mar 23:59:59.998.
            Me.set_Date_End(d.AddDays(Auto_End_Date_Shift__Days))
        End If
    End Sub
End Class
