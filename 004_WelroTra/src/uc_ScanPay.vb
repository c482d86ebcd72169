' Manages the ScanPay accounts of one master account and links their team members to local
' personnel. Account headers come from the JSON in Selected_MA.ScanPay__Accounts and fill
' gxAccounts. Choosing an account loads its roster on a worker thread into gxTechs, where each
' member can be linked to a person. Every edit serializes the whole header list or the whole
' assignment list to JSON and posts it through WCF_Engine.SendData, tagged with my_page_id.
' Replies arrive on the shared Req.Response event, are filtered by that page ID, and are handled
' on the UI thread. Setup_Screen must run after Load before Refresh_Screen does any work, and
' Shutdown detaches the event handler.
Imports System.Threading
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.WCF_Engine
Public Class uc_ScanPay
    ''' <summary>
    ''' An active roster member from the last unload_Team: Title is the trimmed full name and ID is
    ''' the member GUID, and both feed the default pre-pay menu.
    ''' </summary>
    Private Class ScanPay_User__Detail
        Public Title As String
        Public ID As Guid
    End Class
    ''' <summary>
    ''' The header chosen through Select Account or just created. Some actions exit when it is
    ''' Nothing, and others read it directly, so they assume an account has been chosen.
    ''' </summary>
    Private Selected_Account As PRIRELOR.Digital.ScanPay.Account_Header__Detail
    ''' <summary>
    ''' isLoaded is set by Load and isSetup once the grids are built. Before setup, Refresh_Screen
    ''' only stores the master account, and firstRefresh lets Setup_Screen replay that stored
    ''' refresh once.
    ''' </summary>
    Private isSetup As Boolean = False
    Private isLoaded As Boolean = False
    Private firstRefresh As Boolean = False
    Private Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail
    Const FILE_TAG As String = "uc_ScanPay"
    ''' <summary>
    ''' Sent as the page ID with every request; Connection_Response ignores replies carrying any
    ''' other Page_ID.
    ''' </summary>
    Dim my_page_id As Long = PRIRELOR.Misc.Get_Special_ID
    ''' <summary>
    ''' Personnel submenu rebuilt by Show_Selected and reused by every gxTechs context menu; each
    ''' entry holds its person in Tag for menu__Tech_Selected.
    ''' </summary>
    Dim menu_Tech_Items As New MenuItem("")
    ''' <summary>
    ''' Links ScanPay members (SP_ID) to personnel (P_ID), plus default pre-pay entries whose P_ID
    ''' begins with PREPAY_DEFAULT_KEY. The full list is serialized into
    ''' Selected_MA.ScanPay__Assignments on each change.
    ''' </summary>
    Dim Team_Assignemnt_List As New List(Of PRIRELOR.Digital.ScanPay.Team_Assignment__Detail)
    ''' <summary>
    ''' GUID of the gxTechs row last right-clicked, captured by gxTechs_MouseUp because
    ''' menu__Tech_Selected has no other link to that row.
    ''' </summary>
    Dim Selected_ScanPayID As Guid = Guid.Empty

    Dim Selected_Headers As New List(Of PRIRELOR.Digital.ScanPay.Account_Header__Detail)

    ''' <summary>
    ''' Maps an account ID to its key text. It is filled from a 5340 reply and edited by
    ''' menu__Set_Key, and Refresh_Screen clears it.
    ''' </summary>
    Dim Keys As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' Set by any 5340 reply, even one without JSON, which switches the admin menu from Get Key to
    ''' Set Key; Refresh_Screen resets it.
    ''' </summary>
    Dim Keys_Arrived As Boolean = False
    ''' <summary>
    ''' Marker in P_ID that tags default pre-pay entries; getTeamAssignemnt skips them and the
    ''' default pre-pay routines look only at them.
    ''' </summary>
    Const PREPAY_DEFAULT_KEY As String = "9b4861bd40c640cb88815976289839cb"
    Dim ScanPay_User_List As New List(Of ScanPay_User__Detail)

    Private Sub uc_ScanPay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isLoaded = True
        Setup_Screen()

    End Sub
    Friend Sub Setup_Screen()
        ' Runs its body once, and only after Load; the response handler is attached here, so no
        ' replies are handled before the control has loaded.
        If isSetup = False And isLoaded Then
            gxAccounts.RootTable = New Janus.Windows.GridEX.GridEXTable
            gxAccounts.RootTable.Columns.Add("Title")
            gxAccounts.RootTable.Columns.Add("Status")
            gxAccounts.RootTable.Columns.Add("Location(s)")
            ' The hidden ID column carries the header ID that gxAccounts_MouseUp passes to
            ' getAccount.
            gxAccounts.RootTable.Columns.Add("ID").Visible = False

            gxTechs.RootTable = New Janus.Windows.GridEX.GridEXTable
            gxTechs.RootTable.Columns.Add("ScanPay Entry")
            gxTechs.RootTable.Columns.Add("Pulsar Account")
            ' The hidden column keeps the member GUID that gxTechs_MouseUp copies into
            ' Selected_ScanPayID.
            gxTechs.RootTable.Columns.Add("ScanPay ID").Visible = False

            isSetup = True
            AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response

            ' A Refresh_Screen call made before setup left Selected_MA set; it is replayed here
            ' unless a refresh has already run.
            If IsNothing(Selected_MA) = False Then
                If firstRefresh = False Then
                    Refresh_Screen(Selected_MA)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds gxAccounts from Selected_Headers; called after each local change so the grid
    ''' matches the list just sent.
    ''' </summary>
    Private Sub refresh_Headers()
        gxAccounts.ClearItems()
        For Each item In Selected_Headers
            Dim row As Janus.Windows.GridEX.GridEXRow = gxAccounts.AddItem
            row.BeginEdit()

            row.Cells("Title").Value = item.getTitle
            row.Cells("Status").Value = item.getStatus
            row.Cells("Location(s)").Value = item.getLocations
            row.Cells("ID").Value = item.ID

            row.EndEdit()
        Next
        gxAccounts.AutoSizeColumns()
    End Sub
    Friend Sub Shutdown()
        ' Detaches from the shared Req.Response event; otherwise the event keeps a reference to
        ' this control and keeps calling it.
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub
    Private Sub Connection_Response(r As Request_Details)
        Try
            ' Replies meant for other pages are dropped on the calling thread, before any
            ' marshalling.
            If r.Page_ID <> my_page_id Then Exit Sub
            ' Invoke runs the handler on the UI thread and waits for it, since the handler touches
            ' controls.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Delegate Sub Connection_Response__ActionDel(r As Request_Details)
    Private Sub Connection_Response__Action(r As Request_Details)
        Try
            If r.Section = Sections.Location_Settings Then
                Select Case r.header
                    Case 5300
                        'setting stored 
                        If r.l(1) = 20 Then
                            cbPrePay_Dispatch.Enabled = True
                            If r.Result_to_Boolean = True Then
                                ' On success the stored value becomes the inverse of the checkbox,
                                ' matching the value sent in cbPrePay_Dispatch_MouseUp, and it is
                                ' copied to every location of the master account.
                                Selected_MA.ScanPay__PrePay = Not cbPrePay_Dispatch.Checked
                                cbPrePay_Dispatch.Checked = Selected_MA.ScanPay__PrePay
                                For Each loc As PRIRELOR.Location.Location__Detail In Selected_MA.Locations
                                    loc.canScanPay_PrePay = Selected_MA.ScanPay__PrePay
                                Next
                            Else
                                MsgBox("failed to update setting")
                            End If
                        End If
                    Case 5320
                        ' Loc_ID 1 opens frm_Account_Setup for Selected_Account; buttSetup_Click
                        ' is the only sender here that passes 1 as the third SendData argument.
                        If r.Loc_ID = 1 Then
                            Dim ua As New frm_Account_Setup(Selected_MA.AutoNum, Selected_Account.ID)
                            ua.Show()
                            ua.BringToFront()
                        End If
                        ' Replies whose s(1) is 201 or 202 leave the screen as it is; any other
                        ' value reloads everything from Selected_MA.
                        If r.s(1) <> "201" AndAlso r.s(1) <> "202" Then
                            Refresh_Screen(Selected_MA)
                        End If
                    Case 5330
                        If r.Result_to_Boolean = False Then
                            MessageBox.Show("Failed")
                        End If
                    Case 5340
                        Dim sTEST As String = r.Results
                        ' Keys is replaced only when the reply looks like JSON; an empty or
                        ' non-JSON reply keeps the old Keys but still marks them as arrived.
                        If String.IsNullOrEmpty(sTEST) = False AndAlso sTEST.Contains("{") Then
                            Keys = JsonConvert.DeserializeObject(Of Dictionary(Of Integer, String))(sTEST)
                        End If

                        Keys_Arrived = True
                End Select
            End If

        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the master account and, once set up, resets all per-account state, then reloads the
    ''' headers from its ScanPay__Accounts JSON.
    ''' </summary>
    Friend Sub Refresh_Screen(selectedMA As PRIRELOR.Master_Account.Master_Account__Detail)
        Selected_MA = selectedMA
        If isSetup = False Then Exit Sub
        firstRefresh = True
        cbPrePay_Dispatch.Checked = Selected_MA.ScanPay__PrePay
        Keys_Arrived = False
        Keys.Clear()
        Selected_Account = Nothing
        Selected_Headers.Clear()
        gxTechs.ClearItems()

        ' The JSON replaces the list object rather than filling it; an empty string leaves the
        ' cleared list.
        If String.IsNullOrEmpty(Selected_MA.ScanPay__Accounts) = False Then
            Selected_Headers = JsonConvert.DeserializeObject(Of List(Of PRIRELOR.Digital.ScanPay.Account_Header__Detail))(Selected_MA.ScanPay__Accounts)
        Else
            Selected_Headers.Clear()
        End If


        refresh_Headers()


    End Sub

    ''' <summary>
    ''' Runs on a worker thread started by menu__Show_Account. It reloads assignments from the
    ''' master account and fetches the roster through send_Packet, whose returned string unload_Team
    ''' parses on the UI thread. It then rebuilds the personnel submenu for the account's locations
    ''' and calls Show_Selected_Finished.
    ''' </summary>
    Private Sub Show_Selected()
        If IsNothing(Selected_Account) = False Then
            Dim teamList As String = Selected_MA.ScanPay__Assignments
            ' No stored assignments gives an empty list, so members show no linked person.
            If String.IsNullOrWhiteSpace(teamList) Then
                Team_Assignemnt_List = New List(Of PRIRELOR.Digital.ScanPay.Team_Assignment__Detail)
            Else
                Team_Assignemnt_List = JsonConvert.DeserializeObject(Of List(Of PRIRELOR.Digital.ScanPay.Team_Assignment__Detail))(teamList)
            End If

            Dim x As String = ""
            ' One specific master account number gets packet 3011 and all others get 3010. Both
            ' carry "AutoNum*accountID", so AutoNum 100000005 with account 42 sends
            ' "100000005*42".
            If Selected_MA.AutoNum = 100000002 Then
                x = PRIRELOR.Outbound.Actions.send_Packet(3011, CStr(Selected_MA.AutoNum) & "*" & Selected_Account.ID)
            Else
                x = PRIRELOR.Outbound.Actions.send_Packet(3010, CStr(Selected_MA.AutoNum) & "*" & Selected_Account.ID)
            End If
            Me.Invoke(New PassStringDelegate(AddressOf unload_Team), x)
            menu_Tech_Items.MenuItems.Clear()
            menu_Tech_Items.Text = "Select User"
            Me.Invoke(New MethodInvoker(AddressOf refresh_ServiceRestrictions))
            ' Personnel are limited to the account's location IDs, and people with an empty name
            ' get no menu entry.
            For Each t In WelroTra.PRIRELOR.Personnel.Mgr.get_Personnel(Selected_Account.getLocIDs, True, 0, False)
                Dim tn = t.Get_Name
                If String.IsNullOrEmpty(tn) = False Then
                    Dim item As MenuItem = menu_Tech_Items.MenuItems.Add(tn, New EventHandler(AddressOf menu__Tech_Selected))
                    item.Tag = t
                End If
            Next

            Me.Invoke(New MethodInvoker(AddressOf Show_Selected_Finished))

        End If
    End Sub
    ''' <summary>
    ''' Reverses the disabling done in menu__Show_Account and shows the chosen account's title.
    ''' </summary>
    Private Sub Show_Selected_Finished()
        gxAccounts.Enabled = True
        gxTechs.Enabled = True
        gbAccountSettings.Enabled = True
        lblSelected_Team.Text = Selected_Account.getTitle
    End Sub
    ''' <summary>
    ''' Links the right-clicked member to the chosen person. An existing ordinary link has its P_ID
    ''' replaced; otherwise a new link for the current account is added. The list is saved only
    ''' while a gxTechs row is still selected.
    ''' </summary>
    Private Sub menu__Tech_Selected(sender As Object, e As EventArgs)
        ' getTeamAssignemnt skips default pre-pay entries, so a member's default entry is never
        ' overwritten here.
        Dim team As PRIRELOR.Digital.ScanPay.Team_Assignment__Detail = getTeamAssignemnt(Selected_ScanPayID)
        Dim tech As PRIRELOR.Personnel.Personnel__Detail = sender.Tag
        If IsNothing(team) Then
            team = New PRIRELOR.Digital.ScanPay.Team_Assignment__Detail
            team.SP_ID = Selected_ScanPayID
            team.P_ID = tech.ID
            team.Acc_ID = Selected_Account.ID
            Team_Assignemnt_List.Add(team)
        Else
            team.P_ID = tech.ID
        End If
        If gxTechs.SelectedItems.Count <> 0 Then
            Dim row As Janus.Windows.GridEX.GridEXRow = gxTechs.SelectedItems.Item(0).GetRow
            row.BeginEdit()
            row.Cells("Pulsar Account").Value = tech.Get_Name
            row.EndEdit()
            Dim s = JsonConvert.SerializeObject(Team_Assignemnt_List)
            Selected_MA.ScanPay__Assignments = s
            ' A second string of 201 keeps the 5320 reply from calling Refresh_Screen, which
            ' preserves the grid edit just made.
            PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 201}, New Long() {Selected_MA.AutoNum}, Nothing)
            gxTechs.AutoSizeColumns()
        End If
    End Sub
    Private Sub Enable_Screen(enable As Boolean)
        gxTechs.Enabled = enable

    End Sub

    ''' <summary>
    ''' Parses the roster JSON into gxTechs and ScanPay_User_List, keeping active members only, and
    ''' shows the default pre-pay member's name on buttDefaultAccount. Empty input leaves both
    ''' cleared and the button unchanged.
    ''' </summary>
    Private Sub unload_Team(jsondata As String)

        ScanPay_User_List.Clear()
        gxTechs.ClearItems()
        If String.IsNullOrEmpty(jsondata) = False Then
            Dim js As PRIRELOR.JSUN.jsun = PRIRELOR.JSUN.Parcer.Parce_This(jsondata)
            Dim j = js.Search("members")
            Dim s As String = ""
            Dim default_Account As PRIRELOR.Digital.ScanPay.Team_Assignment__Detail = getTeamAssignemnt_Default_PrePay_Account()
            Dim enable_Default_PrePayAccount As Boolean
            If IsNothing(default_Account) Then
                buttDefaultAccount.Text = "Not Set"
                enable_Default_PrePayAccount = False
            Else
                enable_Default_PrePayAccount = True
            End If
            For Each i In j.Children
                Dim m_ID As Guid = i.Search__Return_Value("memberId", Guid.Empty)
                ' Members without a memberId come back as Guid.Empty and are skipped.
                If m_ID = Guid.Empty Then Continue For
                Dim m_Status = i.Search__Return_Value("Status")

                Dim assign_Item As PRIRELOR.Digital.ScanPay.Team_Assignment__Detail = getTeamAssignemnt(m_ID)
                ' Status is compared case-insensitively; inactive members appear neither in the
                ' grid nor in the default pre-pay menu.
                If m_Status.ToUpper = "ACTIVE" Then

                    Dim t As New ScanPay_User__Detail
                    ' The name parts are joined with single spaces and only the ends are trimmed.
                    ' First 'Jo', empty middle and last 'Kay' therefore gives 'Jo  Kay', with a
                    ' double space.
                    t.Title = (i.Search__Return_Value("firstName").Trim & " " & i.Search__Return_Value("middleName").Trim & " " & i.Search__Return_Value("lastName")).Trim
                    t.ID = m_ID
                    ScanPay_User_List.Add(t)
                    If enable_Default_PrePayAccount Then
                        ' s takes the title of the active member named by the default entry. If
                        ' that member is absent or inactive, the button text ends up empty.
                        If default_Account.SP_ID.Equals(m_ID) Then
                            s = t.Title
                        End If
                    End If

                    Dim row As Janus.Windows.GridEX.GridEXRow = gxTechs.AddItem
                    row.BeginEdit()
                    row.Cells("ScanPay Entry").Value = (i.Search__Return_Value("firstName").Trim & " " & i.Search__Return_Value("middleName").Trim & " " & i.Search__Return_Value("lastName")).Trim
                    row.Cells("ScanPay ID").Value = m_ID
                    If IsNothing(assign_Item) Then
                        row.Cells("Pulsar Account").Value = ""
                    Else
                        Dim pp = PRIRELOR.Personnel.Mgr.Get_Per(assign_Item.P_ID)
                        If IsNothing(pp) Then
                            ' When no local person matches, the raw P_ID is shown instead of a
                            ' name.
                            row.Cells("Pulsar Account").Value = assign_Item.P_ID
                        Else
                            row.Cells("Pulsar Account").Value = pp.Get_Name
                        End If

                    End If

                    row.EndEdit()
                    row = Nothing

                End If

            Next
            If enable_Default_PrePayAccount Then
                buttDefaultAccount.Text = s
            End If
            gxTechs.AutoSizeColumns()
        End If

    End Sub

    ''' <summary>
    ''' Returns the first ordinary link for a member GUID, skipping default pre-pay entries and
    ''' without filtering by account; returns Nothing if none is found.
    ''' </summary>
    Private Function getTeamAssignemnt(id As Guid) As PRIRELOR.Digital.ScanPay.Team_Assignment__Detail
        For Each t In Team_Assignemnt_List
            If t.P_ID.Contains(PREPAY_DEFAULT_KEY) Then Continue For
            If t.SP_ID = id Then
                Return t
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the first default entry of Selected_Account. menu__Set_Default_PrePay_Account writes
    ''' one per location, all with the same SP_ID, so any of them names the member.
    ''' </summary>
    Private Function getTeamAssignemnt_Default_PrePay_Account() As PRIRELOR.Digital.ScanPay.Team_Assignment__Detail
        For Each t In Team_Assignemnt_List
            If t.P_ID.Contains(PREPAY_DEFAULT_KEY) = False Then Continue For
            If t.Acc_ID = Selected_Account.ID Then
                Return t
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates a header with status 0 and a random ID not used by the existing headers, appends it,
    ''' selects it and saves the full list.
    ''' </summary>
    Private Sub buttSetup_Click(sender As Object, e As EventArgs) Handles buttCreateAccount.Click
        Dim t As New PRIRELOR.Digital.ScanPay.Account_Header__Detail
        t.Title = InputBox("Title of Scanpay Account, this title is only used as a reference", "New Scanpay Account", "New Account")
        ' With exactly one location it is used directly; otherwise the user picks, and Cancel
        ' abandons the new account. Nonzero selections are stored as "id*" pieces, so 3 and 7 give
        ' "3*7*".
        If PRIRELOR.Location.Locations.Loc_List.Count = 1 Then 'onlu one location attached
            t.Locs &= PRIRELOR.Location.Locations.Loc_List(0).Loc_ID.ToString & "*"
        Else
            Dim f As New frm_Location_Selection(Selected_MA.AutoNum)
            If f.ShowDialog = DialogResult.OK Then
                For Each l In f.Selected_Locations
                    If l Then
                        t.Locs &= l.ToString & "*"
                    End If
                Next
            Else
                Exit Sub
            End If
        End If

        t.Status = 0
        Dim id As Integer
        ' Rnd() * 9999 is rounded when assigned to the Integer, giving 0 to 9999. The loop repeats
        ' while the draw matches an existing header ID.
        Randomize(Now.Millisecond * Now.Second)
        Do
            id = Rnd() * 9999
            For Each s In Selected_Headers
                If s.ID = id Then
                    ' Jumping to RETRY skips Exit Do, so the Do loop draws again.
                    GoTo RETRY
                End If
            Next
            Exit Do
RETRY:
        Loop

        t.ID = id

        Selected_Headers.Add(t)
        Selected_Account = t
        Dim y As String = JsonConvert.SerializeObject(Selected_Headers)
        ' The third argument 1 makes the 5320 reply open frm_Account_Setup for the new account,
        ' and 202 keeps the screen from reloading.
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 1, my_page_id, New String() {y, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
        refresh_Headers()
    End Sub


    Private Sub KeyToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PRIRELOR.WCF_Engine.SendData(5340, Sections.Location_Settings, 0, my_page_id, New String() {"201"}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub
    Private Sub NotSetupToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Status is saved under key 200 rather than 201 or 202, so the 5320 reply reloads the
        ' screen.
        Selected_MA.ScanPay__Status = 0
        update_Setting(Selected_MA.ScanPay__Status, 200)
    End Sub

    Private Sub ActiveToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Selected_MA.ScanPay__Status = 9
        update_Setting(Selected_MA.ScanPay__Status, 200)
    End Sub
    ''' <summary>
    ''' value and iKey become the two strings of the request; the Integer key is converted when the
    ''' String array is built.
    ''' </summary>
    Private Sub update_Setting(ByVal value As String, iKey As Integer)
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {value, iKey}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub

    Private Sub pAdmin_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
    End Sub

    ''' <summary>
    ''' Builds a fresh menu containing a disabled caption with the member's name, a separator and
    ''' the shared personnel submenu.
    ''' </summary>
    Private Sub gxTechs_MouseUp(sender As Object, e As MouseEventArgs) Handles gxTechs.MouseUp
        If gxTechs.SelectedItems.Count = 0 Then Exit Sub
        Dim c As New ContextMenu
        Dim item As New MenuItem(gxTechs.SelectedItems.Item(0).GetRow.Cells("ScanPay Entry").Value)
        item.Enabled = False
        Selected_ScanPayID = gxTechs.SelectedItems.Item(0).GetRow.Cells("ScanPay ID").Value
        c.MenuItems.Add(item)
        c.MenuItems.Add("-")
        c.MenuItems.Add(menu_Tech_Items)
        c.Show(sender, e.Location)
    End Sub

    Private Sub gxTechs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxTechs.FormattingRow
    End Sub

    ''' <summary>
    ''' Each item stores the header ID in Tag, and its handler looks the header up again through
    ''' getAccount.
    ''' </summary>
    Private Sub gxAccounts_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAccounts.MouseUp
        If gxAccounts.SelectedItems.Count = 0 Then Exit Sub
        Dim r As Janus.Windows.GridEX.GridEXRow = gxAccounts.SelectedItems.Item(0).GetRow
        Dim item As PRIRELOR.Digital.ScanPay.Account_Header__Detail = getAccount(r.Cells("ID").Value)
        If IsNothing(item) Then Exit Sub

        Dim c As New ContextMenu
        Dim a As MenuItem = c.MenuItems.Add("Select Account", New EventHandler(AddressOf menu__Show_Account))
        a.Tag = item.ID
        ' Register Account is offered only for headers not at status 9.
        If item.Status <> 9 Then
            Dim ar As MenuItem = c.MenuItems.Add("Register Account", New EventHandler(AddressOf menu__Register_Account))
            ar.Tag = item.ID
        End If

        c.MenuItems.Add("-")
        Dim aa = c.MenuItems.Add("Rename Account", New EventHandler(AddressOf menu__Rename_Account))
        aa.Tag = item.ID
        Dim a2 As MenuItem = c.MenuItems.Add("Change Locations", New EventHandler(AddressOf menu__Locs_Account))
        a2.Tag = item.ID
        c.MenuItems.Add("-")
        Dim a3 As MenuItem = c.MenuItems.Add("Delete Account", New EventHandler(AddressOf menu__Delete_Account))
        a3.Tag = item.ID
        ' Key, registration URL and status items appear only for admins; Get Key is replaced by
        ' Set Key once a 5340 reply has arrived.
        If mod_Local.My_Settings.is_Admin Then
            c.MenuItems.Add("-")
            If Keys_Arrived Then
                c.MenuItems.Add("Set Key", New EventHandler(AddressOf menu__Set_Key))
            Else
                c.MenuItems.Add("Get Key", New EventHandler(AddressOf menu__Get_Key))
            End If
            c.MenuItems.Add("Clipboard Reg URL", New EventHandler(AddressOf menu__Reg_Key))
            Dim b As MenuItem = New MenuItem("Status")
            Dim a1 As MenuItem = b.MenuItems.Add("Not Active", New EventHandler(AddressOf menu__Update_Status))
            a1.Tag = 0
            Dim a9 As MenuItem = b.MenuItems.Add("Active", New EventHandler(AddressOf menu__Update_Status))
            a9.Tag = 9
            c.MenuItems.Add(b)

            ' The key text becomes the caption, which menu__ClipboardThis copies.
            If Keys.ContainsKey(item.ID) Then
                c.MenuItems.Add(Keys.Item(item.ID), New EventHandler(AddressOf menu__ClipboardThis))
            End If
        End If


        c.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Opens frm_Account_Setup for the clicked header, which need not be Selected_Account.
    ''' </summary>
    Private Sub menu__Register_Account(sender As Object, e As EventArgs)
        If IsNothing(Selected_MA) Then Exit Sub
        Dim acc As PRIRELOR.Digital.ScanPay.Account_Header__Detail = getAccount(sender.Tag)
        If IsNothing(acc) Then Exit Sub
        Dim ua As New frm_Account_Setup(Selected_MA.AutoNum, acc.ID)
        ua.Show()
        ua.BringToFront()
    End Sub
    Private Sub menu__ClipboardThis(sender As Object, e As EventArgs)
        ' Concatenating with "" yields a String even when the caption is Nothing.
        Clipboard.SetText(sender.Text & "")
    End Sub
    Private Sub menu__Get_Key(sender As Object, e As EventArgs)
        ' The 5340 reply fills Keys and sets Keys_Arrived in Connection_Response__Action.
        PRIRELOR.WCF_Engine.SendData(5340, Sections.Location_Settings, 0, my_page_id, New String() {"201"}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub
    Private Sub menu__Reg_Key(sender As Object, e As EventArgs)
        If IsNothing(Selected_Account) Then
            MsgBox("Plz select an account")
            Exit Sub
        End If
        ' The registration link is built from the master account number and the selected account
        ' ID.
        Clipboard.SetText(String.Format("https://portal.example/scanpay/setup.aspx?mid={0}&aid={1}", Selected_MA.AutoNum, Selected_Account.ID))
        Beep()

    End Sub
    ''' <summary>
    ''' Stores the entered key for Selected_Account and sets its status to 9. It then saves all keys
    ''' (5330) and all headers (5320), and sends packet 3050 with the master account number. It acts
    ''' on Selected_Account, not on the right-clicked row.
    ''' </summary>
    Private Sub menu__Set_Key(sender As Object, e As EventArgs)
        If IsNothing(Selected_Account) Then Exit Sub
        Dim id As String = InputBox("Enter Key", "").Trim
        If MessageBox.Show("Continue? " & vbCrLf & vbCrLf & id, "Set Key", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
            Exit Sub
        End If
        If Keys.ContainsKey(Selected_Account.ID) Then
            Keys.Item(Selected_Account.ID) = id
        Else
            Keys.Add(Selected_Account.ID, id)
        End If
        Selected_Account.Status = 9

        Dim s As String = JsonConvert.SerializeObject(Keys)
        PRIRELOR.WCF_Engine.SendData(5330, Sections.Location_Settings, 0, my_page_id, New String() {s, 201}, New Long() {Selected_MA.AutoNum}, Nothing)

        s = JsonConvert.SerializeObject(Selected_Headers)
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
        refresh_Headers()
        PRIRELOR.Outbound.Actions.send_Packet(3050, Selected_MA.AutoNum.ToString)

    End Sub
    Private Sub menu__Update_Status(sender As Object, e As EventArgs)
        If IsNothing(Selected_Account) Then Exit Sub
        ' The Tag carries the status: 0 for Not Active and 9 for Active.
        Selected_Account.Status = sender.Tag

        Dim s = JsonConvert.SerializeObject(Selected_Headers)
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
        refresh_Headers()

    End Sub
    ''' <summary>
    ''' Linear search of Selected_Headers by ID; returns the first match or Nothing.
    ''' </summary>
    Private Function getAccount(value As Integer) As PRIRELOR.Digital.ScanPay.Account_Header__Detail
        For Each a In Selected_Headers
            If a.ID = value Then
                Return a
            End If
        Next
        Return Nothing
    End Function
    Private Sub menu__Locs_Account(sender As Object, e As EventArgs)
        Dim loc As PRIRELOR.Digital.ScanPay.Account_Header__Detail = getAccount(sender.Tag)
        If IsNothing(loc) Then Exit Sub
        ' The dialog opens with the header's current location IDs, and Locs is rebuilt as "id*"
        ' pieces from the new selection.
        Dim frm_loc As New frm_Location_Selection(Selected_MA.AutoNum, loc.getLocIDs)
        If frm_loc.ShowDialog = DialogResult.OK Then
            Dim locs As String = ""
            For Each l In frm_loc.Selected_Locations
                If l Then locs &= l.ToString & "*"
            Next
            loc.Locs = locs
            Dim s = JsonConvert.SerializeObject(Selected_Headers)
            PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
            refresh_Headers()
        End If
    End Sub
    ''' <summary>
    ''' Disables the account grid and settings box, then loads the account on a new thread so the
    ''' roster fetch does not block the UI; Show_Selected_Finished enables them again.
    ''' </summary>
    Private Async Sub menu__Show_Account(sender As Object, e As EventArgs)
        Selected_Account = getAccount(sender.Tag)
        gxAccounts.Enabled = False
        gbAccountSettings.Enabled = False
        Dim t As New Thread(AddressOf Show_Selected)
        t.Start()
    End Sub
    Private Sub menu__Rename_Account(sender As Object, e As EventArgs)
        Dim loc As PRIRELOR.Digital.ScanPay.Account_Header__Detail = getAccount(sender.Tag)
        If IsNothing(loc) Then Exit Sub
        ' Whatever InputBox returns, including an empty string, becomes the title.
        Dim t = InputBox("Enter the new Title for this account.", "Rename Title", loc.Title)
        loc.Title = t
        Dim y As String = JsonConvert.SerializeObject(Selected_Headers)
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {y, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
        refresh_Headers()
    End Sub
    Private Sub menu__Delete_Account(sender As Object, e As EventArgs)
        Dim loc As PRIRELOR.Digital.ScanPay.Account_Header__Detail = getAccount(sender.Tag)
        If IsNothing(loc) Then Exit Sub
        ' Only the header is removed; Keys and the team assignments are left as they are.
        Selected_Headers.Remove(loc)
        Dim y As String = JsonConvert.SerializeObject(Selected_Headers)
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {y, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
        refresh_Headers()

    End Sub

    Private Sub UpdateStatusToolStripMenuItem_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub gxAccounts_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAccounts.FormattingRow

    End Sub

    Private Sub cbShowAssigned_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowAssigned.CheckedChanged

    End Sub

    Private Sub cbPrePay_Dispatch_CheckedChanged(sender As Object, e As EventArgs) Handles cbPrePay_Dispatch.CheckedChanged

    End Sub

    ''' <summary>
    ''' m is a separate object filled from Selected_MA.Compile, so the flipped PrePay value is sent
    ''' without changing Selected_MA. The 5300 reply applies the change and re-enables the checkbox.
    ''' </summary>
    Private Sub cbPrePay_Dispatch_MouseUp(sender As Object, e As MouseEventArgs) Handles cbPrePay_Dispatch.MouseUp
        cbPrePay_Dispatch.Enabled = False 'wait for result

        Dim m As New PRIRELOR.Master_Account.Master_Account__Detail
        m.DeCompile(Selected_MA.Compile)
        m.ScanPay__PrePay = Not cbPrePay_Dispatch.Checked
        PRIRELOR.WCF_Engine.SendData(5300, Sections.Location_Settings, 0, my_page_id, New String() {m.get_Stored_Details}, New Long() {Selected_MA.AutoNum, 20, PRIRELOR.Core.My_Connection_ID}, Nothing)
    End Sub

    Private Sub buttDefaultAccount_Click(sender As Object, e As EventArgs) Handles buttDefaultAccount.Click

    End Sub

    ''' <summary>
    ''' Lists every active member from the last roster load; Remove User appears only when the
    ''' current account has a default entry.
    ''' </summary>
    Private Sub buttDefaultAccount_MouseUp(sender As Object, e As MouseEventArgs) Handles buttDefaultAccount.MouseUp
        Dim c As New ContextMenu

        If IsNothing(getTeamAssignemnt_Default_PrePay_Account()) = False Then
            c.MenuItems.Add("Remove User", New EventHandler(AddressOf menu__Remove_Default_PrePay_Account))
            c.MenuItems.Add("-")
        End If
        For Each t In ScanPay_User_List
            Dim item = c.MenuItems.Add(t.Title, New EventHandler(AddressOf menu__Set_Default_PrePay_Account))
            item.Tag = t.ID
        Next

        c.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Removes every default entry of the current account. They are collected first because a list
    ''' cannot be changed while For Each walks it.
    ''' </summary>
    Private Sub Default_PrePay__CleanAll()
        Dim ll As New List(Of PRIRELOR.Digital.ScanPay.Team_Assignment__Detail)
        For Each i In Team_Assignemnt_List
            If i.P_ID.Contains(PREPAY_DEFAULT_KEY) AndAlso i.Acc_ID = Selected_Account.ID Then ll.Add(i)
        Next
        For Each i In ll
            Team_Assignemnt_List.Remove(i)
        Next
    End Sub
    Private Sub menu__Remove_Default_PrePay_Account(sender As Object, e As EventArgs)
        Default_PrePay__CleanAll()
        Dim s As String = JsonConvert.SerializeObject(Team_Assignemnt_List)
        Selected_MA.ScanPay__Assignments = s
        buttDefaultAccount.Text = "Not Set"
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 201}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub
    ''' <summary>
    ''' Replaces the account's default entries with one per location, each with P_ID set to the
    ''' marker plus the location ID. Locations 3 and 7 give two entries, ending in "3" and "7".
    ''' </summary>
    Private Sub menu__Set_Default_PrePay_Account(sender As Object, e As EventArgs)
        Dim ID As Guid = sender.Tag
        Default_PrePay__CleanAll()

        For Each i In Selected_Account.getLocIDs
            Dim team = New PRIRELOR.Digital.ScanPay.Team_Assignment__Detail
            team.SP_ID = ID
            team.P_ID = PREPAY_DEFAULT_KEY & i.ToString
            team.Acc_ID = Selected_Account.ID
            Team_Assignemnt_List.Add(team)
        Next
        Dim s As String = JsonConvert.SerializeObject(Team_Assignemnt_List)
        Selected_MA.ScanPay__Assignments = s
        For Each t In ScanPay_User_List
            If t.ID.Equals(ID) Then
                buttDefaultAccount.Text = t.Title
                Exit For
            End If
        Next
        ' 201 keeps the 5320 reply from reloading the screen.
        PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 201}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the service selector on the account's current targets; on OK the list is replaced and
    ''' all headers are saved.
    ''' </summary>
    Private Sub buttServiceRestriction_Click(sender As Object, e As EventArgs) Handles buttServiceRestriction.Click
        If IsNothing(Selected_Account) Then Exit Sub
        Dim ss As New List(Of PRIRELOR.Services.Service__Detail)
        PRIRELOR.Services.Mgr.get_Service_List(ss)
        Dim x As New WelroTra.frm_Service_Selector(ss, Selected_Account.Targeted_Services)

        If x.ShowDialog = DialogResult.OK Then
            Selected_Account.Targeted_Services.Clear()
            Selected_Account.Targeted_Services.AddRange(x.Selected_Services.ToArray)
            Dim s = JsonConvert.SerializeObject(Selected_Headers)
            PRIRELOR.WCF_Engine.SendData(5320, Sections.Location_Settings, 0, my_page_id, New String() {s, 202}, New Long() {Selected_MA.AutoNum}, Nothing)
            refresh_ServiceRestrictions()
        End If

    End Sub
    ''' <summary>
    ''' An empty target list means no restriction. Otherwise short titles are joined with ", " and
    ''' the trailing separator is cut, so "A" and "B" end the label with "A, B".
    ''' </summary>
    Private Sub refresh_ServiceRestrictions()
        If Selected_Account.Targeted_Services.Count = 0 Then
            lblServiceRestrictions.Text = "This Account will be used for all jobs"

            Exit Sub
        End If
        Dim s As String = "This Account will be used for the following: "
        For Each i In Selected_Account.Targeted_Services
            s &= i.Short_Title & ", "

        Next
        s = s.Substring(0, s.Length - 2)
        lblServiceRestrictions.Text = s

    End Sub


End Class
