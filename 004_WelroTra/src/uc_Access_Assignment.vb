''' <summary>
''' Shows and edits which access profiles a chosen person holds on each master account and location
''' tied to them, in the gxTarget grid. New_User_Selected stores the person and account and resets
''' the cached state. Refresh_Screen then sends request 7280 once, and when
''' Connection_Response__Action receives the reply it fills Applied_Profiles and redraws the grid
''' through Refresh_Screen__Locs. Context and toolbar menus build Access_Applied__Detail records and
''' send them in request 7260, while 7290 removes the selected targets and 7270 removes everything;
''' each reply patches Applied_Profiles locally before redrawing. Requests and replies are paired
''' through my_page_id, and the Assign Access menu stays disabled while an apply or remove request
''' is outstanding.
''' </summary>
Public Class uc_Access_Assignment
    Private Class Assign_Profile_Selector_Detail
        Public Target_ID As Long
        Public isMA As Boolean
        Public Profile As PRIRELOR.Access.Access_Profile__Detail
    End Class

    ''' <summary>
    ''' Whether locations without a profile of their own are listed in the grid. It is read from the
    ''' saved Personnel setting in the constructor and flipped by the Show/Hide Locations menu item.
    ''' </summary>
    Private Include_Locations As Boolean
    ''' <summary>
    ''' Refresh_Screen draws nothing until both the screen (Setup_Screen) and the person
    ''' (New_User_Selected) are set up. isDataPulling marks that the 7280 request for the current
    ''' person has been sent, and isDataSetup that its reply has filled Applied_Profiles.
    ''' New_User_Selected clears these last two so that a new person triggers a new request.
    ''' </summary>
    Private isScreenSetup As Boolean = False
    Private isUserSetup As Boolean = False
    Private isDataSetup As Boolean = False
    Private isDataPulling As Boolean = False

    Private Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail
    Private Selected_User As PRIRELOR.Personnel.Personnel__Detail

    Private Const FILE_TAG As String = "ucExample"
    ''' <summary>
    ''' Tags this control's requests. Replies arrive on a shared Response event carrying a Page_ID,
    ''' and only those matching this value are handled.
    ''' </summary>
    Private my_page_id As Long = PRIRELOR.Misc.Get_Special_ID

    ''' <summary>
    ''' Locations and distinct accounts of the selected person, rebuilt and sorted on each
    ''' Refresh_Screen once data has arrived. The Assign to All menus apply to these whole lists,
    ''' not to the grid selection.
    ''' </summary>
    Private Selected_Locations As New List(Of PRIRELOR.Location.Location__Detail)
    Private Selected_MAs As New List(Of PRIRELOR.Master_Account.Master_Account__Detail)
    ''' <summary>
    ''' Local cache of the profiles applied to the selected person. It is filled from reply 7280 and
    ''' patched by replies 7260, 7270 and 7290, so the grid can be redrawn without asking the server
    ''' again.
    ''' </summary>
    Private Applied_Profiles As New List(Of PRIRELOR.Access.Access_Applied__Detail)

    ''' <summary>
    ''' Gray marks every other account together with its location rows; the dark red fore colour
    ''' marks an Access cell reading No Access or No Access (Locked).
    ''' </summary>
    Private gxTarget__Row_BG_Gray As New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Gainsboro}
    Private gxTarget__Row_BG_No_Access_Gray As New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Gainsboro, .ForeColor = Color.DarkRed}
    Private gxTarget__Row_BG_No_Access As New Janus.Windows.GridEX.GridEXFormatStyle With {.ForeColor = Color.DarkRed}

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs before Load, so Include_Locations and the Show/Hide Locations text are set before
        ' the first draw.
        Setup_Include_Locations()
    End Sub

    Private Sub uc_Access_Assignment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Setup_Screen()
    End Sub
    Friend Sub Setup_Screen()

        ' Subscribes to the engine's shared Response event. Shutdown removes this handler; until
        ' then the event keeps this control reachable and the handler running.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response
        ' Cells are looked up by column name throughout the control. ID holds an account AutoNum
        ' or a Loc_ID, bg holds the band flag and isMA the row kind; only the other three columns
        ' are visible.
        gxTarget.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxTarget.RootTable.Columns.Add("Master Account")
        gxTarget.RootTable.Columns.Add("ID").Visible = False
        gxTarget.RootTable.Columns.Add("Location")
        gxTarget.RootTable.Columns.Add("Access")
        gxTarget.RootTable.Columns.Add("bg").Visible = False
        gxTarget.RootTable.Columns.Add("isMA").Visible = False
        ' Refresh_Access_Profiles reads Selected_MA, so New_User_Selected runs it once that is set:
        ' the control loads when its tab is first shown, which may be before anyone is chosen.

        isScreenSetup = True
        ' Returns at once if no person has been chosen yet; New_User_Selected refreshes once one
        ' is.
        Refresh_Screen()
    End Sub
    Private Delegate Sub Connection_Response__ActionDel(r As PRIRELOR.WCF_Engine.Request_Details)
    Private Sub Connection_Response(r As PRIRELOR.WCF_Engine.Request_Details)
        Try
            ' Replies to other pages' requests arrive on the same shared event and are dropped
            ' here.
            If r.Page_ID <> my_page_id Then Exit Sub

            ' Invoke runs the handler on the thread that owns the control, which the grid and menu
            ' updates need, and blocks this caller until it finishes.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Me.Connection_Response__Action), r)
        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection_Response__Action(r As PRIRELOR.WCF_Engine.Request_Details)
        Try

            Select Case r.header

                ' Apply reply: Results holds compiled access records, which are merged into the
                ' cache. An empty result means nothing was applied. The menu is re-enabled in
                ' either case.
                Case 7260
                    If r.Result_Is_Empty = False Then
                        Apply_Access_Changes(r.Results)
                        Refresh_Screen()
                    Else
                        MessageBox.Show("Failed to apply access")
                    End If

                    Enable_All(True)

                ' Remove-all reply: a true result empties the cache. Every account then shows No
                ' Access, or a blank cell when locations are shown.
                Case 7270
                    Enable_All(True)
                    If r.Result_to_Boolean Then
                        Applied_Profiles.Clear()
                        Refresh_Screen()
                    Else
                        MessageBox.Show("Failed to remove access", "Clear all Access")
                    End If


                ' Fetch reply: rebuilds the cache from the compiled records. isDataPulling stays
                ' True, so later refreshes reuse this cache instead of asking again, until
                ' New_User_Selected resets it.
                Case 7280
                    Applied_Profiles.Clear()
                    Dim Compiled_Data As String = r.Results
                    Do While Not String.IsNullOrEmpty(Compiled_Data)
                        Dim ap As New PRIRELOR.Access.Access_Applied__Detail
                        ap.DeCompile(Compiled_Data)
                        Applied_Profiles.Add(ap)
                    Loop
                    isDataSetup = True
                    Refresh_Screen()

                ' Remove-selected reply: s(0) holds *-separated target IDs. For each ID, the first
                ' cached record with that Target_ID is dropped, whatever its Target_Type.
                Case 7290
                    If r.Result_to_Boolean Then
                        Dim oEntries As New List(Of String)(r.s(0).Split("*"))
                        For Each oEntry As String In oEntries
                            If Not String.IsNullOrEmpty(oEntry) Then
                                For Each Applied_Profile As PRIRELOR.Access.Access_Applied__Detail In Applied_Profiles
                                    If Applied_Profile.Target_ID = oEntry Then
                                        Applied_Profiles.Remove(Applied_Profile)
                                        ' Leaving the For Each right after Remove keeps the
                                        ' enumeration from continuing over a changed list, which
                                        ' would throw.
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        Refresh_Screen()
                    Else
                        MessageBox.Show("Failed to remove access", "Clear all Access")
                    End If
                    Enable_All(True)

                Case 9

            End Select

        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Merges compiled records from an apply reply into Applied_Profiles. Example: the cache holds
    ''' MA 12 with profile 3, and the reply holds MA 12 with profile 5 and Loc 40 with profile 5.
    ''' Afterwards the cache holds MA 12/5 and Loc 40/5.
    ''' </summary>
    Private Sub Apply_Access_Changes(results As String)
        Do While Not String.IsNullOrEmpty(results)
            Dim tAccess As New PRIRELOR.Access.Access_Applied__Detail
            tAccess.DeCompile(results)
            For Each oAccess As PRIRELOR.Access.Access_Applied__Detail In Applied_Profiles
                ' Each returned record replaces the cached one with the same Target_ID and
                ' Target_Type, or is added when no cached record matches.
                If oAccess.Target_ID = tAccess.Target_ID AndAlso oAccess.Target_Type = tAccess.Target_Type Then
                    Applied_Profiles.Remove(oAccess)
                    Applied_Profiles.Add(tAccess)
                    ' The jump leaves the For Each immediately after the list has changed. It also
                    ' skips the Add below, so a matched record is not added twice.
                    GoTo NextOne
                End If
            Next
            Applied_Profiles.Add(tAccess)
NextOne:
        Loop

    End Sub
    ''' <summary>
    ''' Must be called when the control is discarded, to detach the handler added in Setup_Screen.
    ''' </summary>
    Friend Sub Shutdown()
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub
    ''' <summary>
    ''' Works in two phases. The first call for a person sends request 7280 and returns. The reply
    ''' sets isDataSetup and calls back here, and only then are the person's locations and accounts
    ''' resolved and the grid drawn.
    ''' </summary>
    Friend Sub Refresh_Screen()
        If isScreenSetup = False OrElse isUserSetup = False Then Exit Sub

        If isDataPulling = False Then
            Call PRIRELOR.WCF_Engine.SendData(7280, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {Selected_User.ID}, Nothing, Nothing)
            isDataPulling = True
        End If
        If isDataSetup = False Then Exit Sub


        ' Selected_User.Location is a *-separated list of location keys. Empty pieces and keys
        ' with no known location are skipped.
        Dim Points As String() = Selected_User.Location.Split("*")


        Selected_Locations.Clear()
        Selected_MAs.Clear()

        Dim oLoc As PRIRELOR.Location.Location__Detail
        Dim oMA As PRIRELOR.Master_Account.Master_Account__Detail

        Dim Collected_MA_IDs As New List(Of Long)
        For Each p As String In Points
            If String.IsNullOrEmpty(p) Then Continue For

            'Load Site Locations
            oLoc = PRIRELOR.Location.Locations.Get_Location(sSingle(p))
            If IsNothing(oLoc) Then
                Continue For
            End If

            Selected_Locations.Add(oLoc)

            oMA = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(oLoc.MA_ID)
            ' Several locations can share an account, so Collected_MA_IDs keeps each account only
            ' once.
            If Not IsNothing(oMA) AndAlso Not Collected_MA_IDs.Contains(oMA.AutoNum) Then
                Collected_MA_IDs.Add(oMA.AutoNum)
                Selected_MAs.Add(oMA)
            End If

        Next


        ' Sorting sets the grid order: accounts by Title, and within each account its locations by
        ' full name.
        Selected_Locations.Sort(
             Function(x As PRIRELOR.Location.Location__Detail, y As PRIRELOR.Location.Location__Detail)
                 Return x.Loc_Name__Full.CompareTo(y.Loc_Name__Full)
             End Function
        )
        Selected_MAs.Sort(
         Function(x As PRIRELOR.Master_Account.Master_Account__Detail, y As PRIRELOR.Master_Account.Master_Account__Detail)
             Return x.Title.CompareTo(y.Title)
         End Function
    )

        Refresh_Screen__Locs()

    End Sub

    ''' <summary>
    ''' Returns the first cached record whose Target_Type and Target_ID both match, or Nothing. ID
    ''' is a String, so the comparison with Target_ID goes through Visual Basic's implicit
    ''' conversion.
    ''' </summary>
    Private Function getApplied_Profile(ID As String, Target_Type As PRIRELOR.Access.Access_Applied__Detail.Target_Types) As PRIRELOR.Access.Access_Applied__Detail
        For Each ap As PRIRELOR.Access.Access_Applied__Detail In Applied_Profiles
            If ap.Target_Type <> Target_Type Then Continue For
            If ap.Target_ID <> ID Then Continue For
            Return ap
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Rebuilds the grid from the cache. Each account gets one row followed by its location rows,
    ''' all sharing one bg flag, so the gray band alternates per account.
    ''' </summary>
    Private Sub Refresh_Screen__Locs()
        gxTarget.ClearItems()
        Dim bg As Boolean = True
        Dim ap_MA As PRIRELOR.Access.Access_Applied__Detail
        Dim ap_Loc As PRIRELOR.Access.Access_Applied__Detail

        Dim tAccess As String = ""
        Dim tAccess_Loc As String
        For Each oMA As PRIRELOR.Master_Account.Master_Account__Detail In Selected_MAs

            bg = Not bg
            ap_MA = getApplied_Profile(oMA.MA_ID, PRIRELOR.Access.Access_Applied__Detail.Target_Types.MA)
            ' An account with no profile reads No Access when locations are hidden. When locations
            ' are shown its cell is left blank, because its location rows then carry the status.
            If IsNothing(ap_MA) Then
                If Include_Locations Then
                    tAccess = ""
                Else
                    tAccess = "No Access"
                End If
            Else
                tAccess = PRIRELOR.Access.Mgr_Access.Get_Profile_Title(ap_MA.Profile_ID)
            End If

            Dim dRow As Janus.Windows.GridEX.GridEXRow = gxTarget.AddItem()
            With dRow
                .BeginEdit()
                .Cells.Item("Master Account").Value = oMA.Title
                .Cells.Item("Location").Value = ""
                .Cells.Item("Access").Value = tAccess
                .Cells.Item("bg").Value = bg
                .Cells.Item("ID").Value = oMA.AutoNum
                .Cells.Item("isMA").Value = True
            End With


            dRow.EndEdit()
            Dim blocs As Boolean = False
            For Each oLoc As PRIRELOR.Location.Location__Detail In Selected_Locations
                If oLoc.MA_ID = oMA.AutoNum Then
                    ap_Loc = getApplied_Profile(oLoc.Loc_ID, PRIRELOR.Access.Access_Applied__Detail.Target_Types.Loc)
                    ' A location with its own profile is always listed with that profile's title.
                    ' A location without one is listed only when Include_Locations is on. It then
                    ' reads No Access if the account has no profile, or else the account's profile
                    ' title followed by [Provided by MA].
                    If IsNothing(ap_Loc) Then
                        If Include_Locations = False Then Continue For
                        If IsNothing(ap_MA) Then
                            tAccess_Loc = "No Access"
                        Else
                            tAccess_Loc = tAccess & " [Provided by MA]"
                        End If
                    Else
                        tAccess_Loc = PRIRELOR.Access.Mgr_Access.Get_Profile_Title(ap_Loc.Profile_ID)
                        blocs = True
                    End If

                    Dim dLocRow As Janus.Windows.GridEX.GridEXRow = gxTarget.AddItem()
                    dLocRow.BeginEdit()
                    dLocRow.Cells.Item("Master Account").Value = ""
                    dLocRow.Cells.Item("Location").Value = oLoc.Loc_Name__Full
                    dLocRow.Cells.Item("Access").Value = tAccess_Loc
                    dLocRow.Cells.Item("bg").Value = bg
                    dLocRow.Cells.Item("ID").Value = oLoc.Loc_ID
                    dLocRow.Cells.Item("isMA").Value = False
                    dLocRow.EndEdit()
                End If
            Next
            ' With locations hidden, an account reading No Access is blanked when any of its
            ' locations is listed with its own profile. Example: an account has no profile and one
            ' location has profile Staff. The account row first gets No Access and the location
            ' row gets Staff; then the account cell is emptied.
            If blocs AndAlso Include_Locations = False AndAlso tAccess.Equals("No Access") Then
                dRow.BeginEdit()
                dRow.Cells.Item("Access").Value = ""
                dRow.EndEdit()
            End If

        Next
        gxTarget.AutoSizeColumns()
        gxTarget.Refresh()
    End Sub

    ''' <summary>
    ''' Entry point when a person is chosen. It rebuilds the toolbar profile menus for the new
    ''' account. It then resets the data flags and cache before calling Refresh_Screen, so a fresh
    ''' 7280 is sent for this person instead of drawing the previous person's access.
    ''' </summary>
    Friend Sub New_User_Selected(selectedMA As PRIRELOR.Master_Account.Master_Account__Detail, selectedPer As PRIRELOR.Personnel.Personnel__Detail)
        Selected_User = selectedPer
        Selected_MA = selectedMA
        Refresh_Access_Profiles()
        isUserSetup = True
        isDataSetup = False
        isDataPulling = False
        Applied_Profiles.Clear()
        Refresh_Screen()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Styles record rows by the hidden bg flag and by the Access text; other row types are left
    ''' unchanged.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxTarget.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Cells.Item("bg").Value = True Then
                e.Row.RowStyle = gxTarget__Row_BG_Gray
                If e.Row.Cells.Item("Access").Value = "No Access" Or e.Row.Cells.Item("Access").Value = "No Access (Locked)" Then
                    e.Row.Cells.Item("Access").FormatStyle = gxTarget__Row_BG_No_Access_Gray
                Else
                    e.Row.Cells.Item("Access").FormatStyle = gxTarget__Row_BG_Gray
                End If
            Else
                If e.Row.Cells.Item("Access").Value = "No Access" Or e.Row.Cells.Item("Access").Value = "No Access (Locked)" Then
                    e.Row.Cells.Item("Access").FormatStyle = gxTarget__Row_BG_No_Access
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a context menu for the grid selection. One row gets a header with the target's name,
    ''' System and Custom profile submenus, and Remove Access. Several rows get a count header and
    ''' the same choices. Every profile item carries the profile AutoNum in Tag for
    ''' Menu__Apply_Access_Profile_Selected.
    ''' </summary>
    Private Sub gxTarget_MouseUp(sender As Object, e As MouseEventArgs) Handles gxTarget.MouseUp

        If gxTarget.SelectedItems.Count = 0 Then Exit Sub

        Dim CM As New ContextMenu

        If gxTarget.SelectedItems.Count = 1 Then


            Dim dRow As Janus.Windows.GridEX.GridEXRow = gxTarget.SelectedItems(0).GetRow
            Dim tTarget_ID As Long
            Dim oMA As PRIRELOR.Master_Account.Master_Account__Detail

            ' Location rows are recognised by an empty Master Account cell; their ID cell holds a
            ' Loc_ID, while account rows hold the account AutoNum.
            If String.IsNullOrEmpty("" & dRow.Cells.Item("Master Account").Value) Then
                Dim OLOC As PRIRELOR.Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(CLng(dRow.Cells.Item("ID").Value))
                If IsNothing(OLOC) Then Exit Sub
                oMA = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(OLOC.MA_ID)
                CM.MenuItems.Add(OLOC.Loc_Name__Full)
                tTarget_ID = OLOC.Loc_ID
            Else
                oMA = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(CLng(dRow.Cells.Item("ID").Value))
                ' The & is doubled so the menu shows it literally rather than treating it as a
                ' mnemonic marker.
                CM.MenuItems.Add(oMA.Title.Replace("&", "&&"))
                tTarget_ID = oMA.AutoNum
            End If

            CM.MenuItems.Add("-")
            Dim System_Profiles As New MenuItem("Assign a System Profile")
            Dim Custom_Profiles As New MenuItem("Assign a Custom Profile")
            Custom_Profiles.MenuItems.Add("Manage Profiles", AddressOf menu__Open_MA)
            Custom_Profiles.MenuItems.Add("-")
            ' The profile list comes from the signed-in user's own account. Profiles with MA_ID 0
            ' go under System and the rest under Custom.
            Dim myMA As PRIRELOR.Master_Account.Master_Account__Detail = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(My_Settings.MeMe.MA_ID)
            Custom_Profiles.MenuItems.Add(myMA.Title & " Profiles").Enabled = False
            Dim Profiles As List(Of PRIRELOR.Access.Access_Profile__Detail) = PRIRELOR.Access.Mgr_Access.getAllProfiles(myMA.AutoNum)

            For Each oAccess In Profiles
                ' Profile AutoNum 1 is left out here and in the toolbar menus.
                If oAccess.AutoNum = 1 Then Continue For
                If oAccess.MA_ID = 0 Then
                    With System_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                        .Tag = oAccess.AutoNum
                    End With
                Else
                    With Custom_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                        .Tag = oAccess.AutoNum
                    End With
                End If
            Next

            ' When the row's account is not the user's own, that account's custom profiles are
            ' added in a separate labelled section.
            If My_Settings.MeMe.MA_ID <> oMA.AutoNum Then
                Profiles = PRIRELOR.Access.Mgr_Access.getMA_Custom_Profiles(oMA.AutoNum)
                If Profiles.Count > 0 Then
                    Custom_Profiles.MenuItems.Add("-")
                    Custom_Profiles.MenuItems.Add(oMA.Title & " Profiles").Enabled = False
                    For Each oAccess In Profiles
                        With Custom_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                            .Tag = oAccess.AutoNum
                        End With
                    Next
                End If
            End If

            CM.MenuItems.Add(System_Profiles)
            CM.MenuItems.Add(Custom_Profiles)
            CM.MenuItems.Add("-")
            ' Remove Access is greyed when the cell reads No Access. A blank cell or one marked
            ' [Provided by MA] still enables it.
            If dRow.Cells.Item("Access").Value = "No Access" Then
                CM.MenuItems.Add("Remove Access", AddressOf Menu__Remove_Access_Profile_Selected).Enabled = False
            Else
                CM.MenuItems.Add("Remove Access", AddressOf Menu__Remove_Access_Profile_Selected)
            End If

        Else
            ' Unlike the single-row menu, this one lists every profile from getAllProfiles,
            ' including AutoNum 1. Its second custom section follows Selected_MA rather than a
            ' row's account.
            CM.MenuItems.Add(gxTarget.SelectedItems.Count.ToString & " entries Selected")
            CM.MenuItems.Add("-")
            Dim System_Profiles As New MenuItem("Assign a System Profile")
            Dim Custom_Profiles As New MenuItem("Assign a Custom Profile")
            Custom_Profiles.MenuItems.Add("Manage Profiles", AddressOf menu__Open_MA)
            Custom_Profiles.MenuItems.Add("-")
            Dim myMA As PRIRELOR.Master_Account.Master_Account__Detail = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(My_Settings.MeMe.MA_ID)
            Custom_Profiles.MenuItems.Add(myMA.Title & " Profiles").Enabled = False
            Dim Profiles As List(Of PRIRELOR.Access.Access_Profile__Detail) = PRIRELOR.Access.Mgr_Access.getAllProfiles(myMA.AutoNum)
            For Each oAccess In Profiles
                If oAccess.MA_ID = 0 Then
                    With System_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                        .Tag = oAccess.AutoNum
                    End With
                Else
                    With Custom_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                        .Tag = oAccess.AutoNum
                    End With
                End If
            Next

            If My_Settings.MeMe.MA_ID <> Selected_MA.AutoNum Then
                Profiles = PRIRELOR.Access.Mgr_Access.getMA_Custom_Profiles(Selected_MA.AutoNum)
                If Profiles.Count > 0 Then
                    Custom_Profiles.MenuItems.Add("-")
                    Custom_Profiles.MenuItems.Add(Selected_MA.Title & " Profiles").Enabled = False
                    For Each oAccess In Profiles
                        With Custom_Profiles.MenuItems.Add(oAccess.Title, AddressOf Menu__Apply_Access_Profile_Selected)
                            .Tag = oAccess.AutoNum
                        End With
                    Next
                End If
            End If


            CM.MenuItems.Add("-")
            CM.MenuItems.Add("Remove Access", AddressOf Menu__Remove_Access_Profile_Selected)
            CM.MenuItems.Add(System_Profiles)
            CM.MenuItems.Add(Custom_Profiles)
        End If

        CM.Show(sender, e.Location)

    End Sub

    ''' <summary>
    ''' Sends every selected row's ID, each followed by *, in request 7290. The trailing separator
    ''' leaves an empty last piece when split, which the 7290 handler skips. Account and location
    ''' IDs are sent alike, without their row kind.
    ''' </summary>
    Private Sub Menu__Remove_Access_Profile_Selected(sender As Object, e As EventArgs)
        Dim Point_String As String = ""
        For Each s As Janus.Windows.GridEX.GridEXSelectedItem In gxTarget.SelectedItems
            Point_String &= s.GetRow().Cells.Item("ID").Value & "*"
        Next
        Call PRIRELOR.WCF_Engine.SendData(7290, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {Point_String, Selected_User.ID}, Nothing, Nothing)
        Enable_All(False)

    End Sub
    ''' <summary>
    ''' Applies the profile named by the clicked item's Tag to each selected row. Each record gets
    ''' AutoNum 0 and takes its Target_Type from the row kind, and rows whose ID is 0 are skipped.
    ''' Unlike the Assign to All paths, targets already holding this profile are sent again.
    ''' </summary>
    Private Sub Menu__Apply_Access_Profile_Selected(sender As Object, e As EventArgs)
        Dim p As PRIRELOR.Access.Access_Profile__Detail = PRIRELOR.Access.Mgr_Access.getProfile(CInt(sender.Tag))
        If IsNothing(p) Then Exit Sub
        ' These locals hide the fields of the same names within this method.
        Dim Selected_MAs As New List(Of PRIRELOR.Master_Account.Master_Account__Detail)
        Dim Selected_Locations As New List(Of PRIRELOR.Location.Location__Detail)
        Dim Changes As New List(Of PRIRELOR.Access.Access_Applied__Detail)
        Dim a As PRIRELOR.Access.Access_Applied__Detail
        For Each row As Janus.Windows.GridEX.GridEXSelectedItem In gxTarget.SelectedItems
            a = New PRIRELOR.Access.Access_Applied__Detail
            a.Profile_ID = p.AutoNum
            a.AutoNum = 0
            a.Per_ID = Selected_User.ID
            a.Target_ID = CLng(row.GetRow().Cells.Item("ID").Value)
            If a.Target_ID = 0 Then Continue For
            If String.IsNullOrEmpty("" & row.GetRow().Cells.Item("Master Account").Value) Then
                a.Target_Type = PRIRELOR.Access.Access_Applied__Detail.Target_Types.Loc
            Else
                a.Target_Type = PRIRELOR.Access.Access_Applied__Detail.Target_Types.MA
            End If

            Changes.Add(a)
        Next

        Apply_Profile_To_Both(Changes)
    End Sub

    ''' <summary>
    ''' Opens the profile manager for Selected_MA, whichever row was clicked.
    ''' </summary>
    Private Sub menu__Open_MA(sender As Object, e As EventArgs)
        Dim frmP As New frm_AccessProfiles
        frmP.New_MA(Selected_MA)
        frmP.Show()
        frmP.BringToFront()
    End Sub


    ''' <summary>
    ''' Rebuilds the Assign to All MAs and Assign to All Locations dropdowns for Selected_MA;
    ''' clearing them first keeps repeated calls from stacking items. The _ML submenus call
    ''' menu__Apply_All_MAs_Profile and the others call menu__Apply_All_Locs_Profile, each item
    ''' carrying the profile AutoNum in Tag.
    ''' </summary>
    Private Sub Refresh_Access_Profiles()

        AssignToAllMAsToolStripMenuItem.DropDownItems.Clear()
        AssignToAllLocationsToolStripMenuItem.DropDownItems.Clear()
        Dim System_Profiles As New ToolStripMenuItem("System Profiles")
        Dim Custom_Profiles As New ToolStripMenuItem("Custom Profiles")
        Dim System_Profiles_ML As New ToolStripMenuItem("System Profiles")
        Dim Custom_Profiles_ML As New ToolStripMenuItem("Custom Profiles")

        Custom_Profiles_ML.DropDownItems.Add("Manage Profiles", Nothing, AddressOf menu__Open_MA)
        Custom_Profiles_ML.DropDownItems.Add(New ToolStripSeparator)

        Custom_Profiles.DropDownItems.Add("Manage Profiles", Nothing, AddressOf menu__Open_MA)
        Custom_Profiles.DropDownItems.Add(New ToolStripSeparator)
        Dim Profiles As List(Of PRIRELOR.Access.Access_Profile__Detail) = PRIRELOR.Access.Mgr_Access.getAllProfiles(Selected_MA.AutoNum)
        For Each oAccess In Profiles
            If oAccess.AutoNum = 1 Then Continue For
            If oAccess.MA_ID = 0 Then
                System_Profiles_ML.DropDownItems.Add(oAccess.Title, Nothing, AddressOf menu__Apply_All_MAs_Profile).Tag = oAccess.AutoNum
                System_Profiles.DropDownItems.Add(oAccess.Title, Nothing, AddressOf menu__Apply_All_Locs_Profile).Tag = oAccess.AutoNum
            Else
                Custom_Profiles_ML.DropDownItems.Add(oAccess.Title, Nothing, AddressOf menu__Apply_All_MAs_Profile).Tag = oAccess.AutoNum
                Custom_Profiles.DropDownItems.Add(oAccess.Title, Nothing, AddressOf menu__Apply_All_Locs_Profile).Tag = oAccess.AutoNum
            End If
        Next

        AssignToAllMAsToolStripMenuItem.DropDownItems.Add(System_Profiles_ML)
        AssignToAllMAsToolStripMenuItem.DropDownItems.Add(Custom_Profiles_ML)

        AssignToAllLocationsToolStripMenuItem.DropDownItems.Add(System_Profiles)
        AssignToAllLocationsToolStripMenuItem.DropDownItems.Add(Custom_Profiles)
    End Sub


    Private Sub menu__Apply_Profile(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Applies the chosen profile to all of the person's locations in Selected_Locations, whatever
    ''' is selected in the grid.
    ''' </summary>
    Private Sub menu__Apply_All_Locs_Profile(sender As Object, e As EventArgs)
        Dim p As PRIRELOR.Access.Access_Profile__Detail = PRIRELOR.Access.Mgr_Access.getProfile(sInt(sender.Tag))
        If IsNothing(p) Then Exit Sub

        Apply_Profile_To_Locations(p, Selected_Locations)
    End Sub

    ''' <summary>
    ''' Concatenates each record's compiled form into one payload and sends it in request 7260 with
    ''' the person's ID. The menu stays disabled until the reply arrives.
    ''' </summary>
    Private Sub Apply_Profile_To_Both(Changes As List(Of PRIRELOR.Access.Access_Applied__Detail))
        Dim bData As String = ""
        For Each a As PRIRELOR.Access.Access_Applied__Detail In Changes
            bData &= a.Compile
        Next
        Enable_All(False)
        Call PRIRELOR.WCF_Engine.SendData(7260, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {bData, Selected_User.ID}, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Builds records only for locations that do not already hold profile p. Example: location 40
    ''' has profile 3; applying 3 skips it, while applying 5 sends it. The request is sent even when
    ''' no location needs a change.
    ''' </summary>
    Private Sub Apply_Profile_To_Locations(p As PRIRELOR.Access.Access_Profile__Detail, SelectedLocations As List(Of PRIRELOR.Location.Location__Detail))

        Dim Changes As New List(Of PRIRELOR.Access.Access_Applied__Detail)
        Dim a As PRIRELOR.Access.Access_Applied__Detail
        Dim OK As Boolean
        For Each oL As PRIRELOR.Location.Location__Detail In SelectedLocations
            OK = True
            For Each oAccess As PRIRELOR.Access.Access_Applied__Detail In Applied_Profiles
                If oAccess.isTargetOf(PRIRELOR.Access.Access_Applied__Detail.Target_Types.Loc, oL.Loc_ID) Then
                    ' A different profile on the target leaves OK True, so the new profile is sent
                    ' to replace it; the same profile clears OK.
                    If oAccess.Profile_ID <> p.AutoNum Then

                        Exit For
                    Else
                        OK = False
                        Exit For
                    End If
                End If
            Next
            If OK = True Then
                a = New PRIRELOR.Access.Access_Applied__Detail
                a.Profile_ID = p.AutoNum
                a.AutoNum = 0
                a.Per_ID = Selected_User.ID
                a.Target_ID = oL.Loc_ID
                a.Target_Type = PRIRELOR.Access.Access_Applied__Detail.Target_Types.Loc
                Changes.Add(a)
            End If
        Next
        Dim bData As String = ""
        For Each ap As PRIRELOR.Access.Access_Applied__Detail In Changes
            bData &= ap.Compile
        Next
        Enable_All(False)
        Call PRIRELOR.WCF_Engine.SendData(7260, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {bData, Selected_User.ID}, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Applies the chosen profile to every account in Selected_MAs.
    ''' </summary>
    Private Sub menu__Apply_All_MAs_Profile(sender As Object, e As EventArgs)
        Dim p As PRIRELOR.Access.Access_Profile__Detail = PRIRELOR.Access.Mgr_Access.getProfile(sInt(sender.Tag))
        If IsNothing(p) Then Exit Sub
        Apply_Profile_To_MAs(p, Selected_MAs)
    End Sub

    ''' <summary>
    ''' Follows the same rules as Apply_Profile_To_Locations, matching accounts by AutoNum. Inside
    ''' the loop, Selected_MA is the loop variable and hides the field of that name.
    ''' </summary>
    Private Sub Apply_Profile_To_MAs(p As PRIRELOR.Access.Access_Profile__Detail, SelectedMAs As List(Of PRIRELOR.Master_Account.Master_Account__Detail))

        Dim Changes As New List(Of PRIRELOR.Access.Access_Applied__Detail)
        Dim a As PRIRELOR.Access.Access_Applied__Detail
        Dim OK As Boolean
        For Each Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail In SelectedMAs
            OK = True
            For Each oAccess As PRIRELOR.Access.Access_Applied__Detail In Applied_Profiles
                If oAccess.isTargetOf(PRIRELOR.Access.Access_Applied__Detail.Target_Types.MA, Selected_MA.AutoNum) Then
                    If oAccess.Profile_ID <> p.AutoNum Then

                        Exit For
                    Else
                        OK = False
                        Exit For
                    End If
                End If
            Next
            If OK = True Then
                a = New PRIRELOR.Access.Access_Applied__Detail
                a.Profile_ID = p.AutoNum
                a.AutoNum = 0
                a.Per_ID = Selected_User.ID
                a.Target_ID = Selected_MA.AutoNum
                a.Target_Type = PRIRELOR.Access.Access_Applied__Detail.Target_Types.MA
                Changes.Add(a)
            End If
        Next
        Dim bData As String = ""
        For Each ap As PRIRELOR.Access.Access_Applied__Detail In Changes
            bData &= ap.Compile
        Next
        Enable_All(False)
        Call PRIRELOR.WCF_Engine.SendData(7260, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {bData, Selected_User.ID}, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Asks for all of the person's access to be removed. The 7270 reply clears the cache and
    ''' re-enables the menu.
    ''' </summary>
    Private Sub RemoveAllAccessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAllAccessToolStripMenuItem.Click
        Enable_All(False)
        Call PRIRELOR.WCF_Engine.SendData(7270, PRIRELOR.WCF_Engine.Sections.Personnel, 0, my_page_id, {Selected_User.ID}, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Only the Assign Access menu is toggled; the grid context menu stays available while a
    ''' request is outstanding.
    ''' </summary>
    Private Sub Enable_All(bEnabled As Boolean)
        AssignAccessToolStripMenuItem.Enabled = bEnabled
    End Sub
    Private Sub Setup_Include_Locations()
        Include_Locations = PRIRELOR.Settingsx.Personnel.Include_Locations
        If Include_Locations Then
            IncludeLocationsToolStripMenuItem.Text = "Hide Locations"
        Else
            IncludeLocationsToolStripMenuItem.Text = "Show Locations"
        End If
    End Sub
    ''' <summary>
    ''' The current menu text decides the new state. The choice is saved to settings, and the grid
    ''' is redrawn from the cache; isDataPulling is already set, so no new request is sent.
    ''' </summary>
    Private Sub IncludeLocationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncludeLocationsToolStripMenuItem.Click
        If IncludeLocationsToolStripMenuItem.Text = "Show Locations" Then
            Include_Locations = True
            IncludeLocationsToolStripMenuItem.Text = "Hide Locations"
        Else
            IncludeLocationsToolStripMenuItem.Text = "Show Locations"
            Include_Locations = False
        End If

        PRIRELOR.Settingsx.Personnel.Include_Locations = Include_Locations
        PRIRELOR.Settingsx.Mgr.Save()
        Refresh_Screen()
    End Sub

    ''' <summary>
    ''' Opens the profile manager for Selected_MA, just as menu__Open_MA does.
    ''' </summary>
    Private Sub ManageCustomProfilesToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ManageCustomProfilesToolStripMenuItem.Click
        Dim frmP As New frm_AccessProfiles
        frmP.New_MA(Selected_MA)
        frmP.Show()
        frmP.BringToFront()
    End Sub
End Class
