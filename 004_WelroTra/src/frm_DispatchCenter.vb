''' <summary>
''' Windows form for viewing and editing each dispatch centre's settings: its digital locations, its
''' flagged locations, three flag role choices, two setting toggles and a flagging activation
''' switch. On load it asks the WCF engine for the location list (header 5025). The reply comes
''' through Connection__Response on the UI thread and fills Location_List. Load_Complete then fills
''' the centre picker and both location lists, and Show_Data ticks boxes for the chosen centre from
''' IDSS.Dispatch_Centers.Main_List. Each section's edit button toggles view and edit mode, and its
''' second click saves, through the engine (replies 7410 and 7420 end edit mode) or, for flagged
''' locations, through a web service plus a TCP notice.
''' </summary>
Public Class frm_DispatchCenter
    Dim Admin_Mode As Boolean = False
    Dim Loc_data As String = ""
    ''' <summary>
    ''' Tags every request this form sends; Connection__Response__Action drops any reply whose
    ''' Page_ID differs, so replies to other open forms are ignored.
    ''' </summary>
    Dim my_ID As Long = IDSS.Misc.Get_Special_ID()
    Private Const FILE_TAG As String = "frm_DispatchCenter"

    Dim Location_List As New List(Of IDSS.Location.Location__Detail)

    ''' <summary>
    ''' Set by Show_Data to the Main_List entry whose name matches cmbCenter.Text, or Nothing when
    ''' none matches; a successful 7420 reply refreshes it in place.
    ''' </summary>
    Dim Selected_Dispatch_Center As IDSS.Dispatch_Centers.Dispatch_Center__Detail = Nothing
    ''' <summary>
    ''' The centre's stored digital location IDs ("*"-terminated) that have no row in
    ''' digital_lvLocs; digital__pEdit_Click appends them to the saved list so unseen IDs are kept.
    ''' </summary>
    Dim sLocations_Not_Used As String = ""
    ''' <summary>
    ''' Same role as sLocations_Not_Used, but for the centre's flagged locations and locs_lvList.
    ''' </summary>
    Dim locs_Locations_Not_Used As String = ""

    Private Sub frm_DispatchCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_settings

        tpFlagging.TabVisible = False
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        tpFlagging.TabVisible = True

        Admin_Mode = True
        ' Each flag combo gets the same four entries, each with a numeric value; Show_Data selects
        ' by that value and settings__pEdit_Click saves SelectedValue, so the three lists must
        ' stay identical.
        cmbFlag_Dispatcher.Items.Add("Basic Dispatcher", 3)
        cmbFlag_Dispatcher.Items.Add("Basic Dispatch Super", 6)
        cmbFlag_Dispatcher.Items.Add("Sig Dispatcher", 30)
        cmbFlag_Dispatcher.Items.Add("Sig Supervisor", 31)

        cmbFlag_Nav.Items.Add("Basic Dispatcher", 3)
        cmbFlag_Nav.Items.Add("Basic Dispatch Super", 6)
        cmbFlag_Nav.Items.Add("Sig Dispatcher", 30)
        cmbFlag_Nav.Items.Add("Sig Supervisor", 31)

        cmbFlag_Sup.Items.Add("Basic Dispatcher", 3)
        cmbFlag_Sup.Items.Add("Basic Dispatch Super", 6)
        cmbFlag_Sup.Items.Add("Sig Dispatcher", 30)
        cmbFlag_Sup.Items.Add("Sig Supervisor", 31)

        ' Requests the location list with my_ID as the page ID; the 5025 branch of
        ' Connection__Response__Action handles the reply and then calls Load_Complete.
        IDSS.WCF_Engine.Send_Data__Phaseout(5025, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, Nothing, Nothing, Nothing)
    End Sub

    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Filters by section before marshalling, then uses Invoke so the handler below touches
        ' controls on the UI thread.
        If r.Section <> IDSS.WCF_Engine.Sections.Location_Settings Then Exit Sub
        Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub

    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID <> my_ID Then Exit Sub

        Select Case r.header
            Case 5025

                Dim data As String = r.Results

                ' Records are separated by "*%2a" and fields by "@fka0", in the order name, state
                ' initial, ID string. Cut is relied on to consume the leading piece of data, which
                ' is what ends the loop.
                While String.IsNullOrEmpty(data) = False
                    Dim dPiece As String = mod_General.Cut(data, "*%2a")
                    Dim loc As New IDSS.Location.Location__Detail
                    loc.Loc_Name = mod_General.Cut(dPiece, "@fka0")
                    loc.State_Initial = mod_General.Cut(dPiece, "@fka0")
                    loc.ID_String = mod_General.Cut(dPiece, "@fka0")


                    Location_List.Add(loc)
                End While

                If Location_List.Count > 0 Then
                    ' Sorted by full name so digital_lvLocs lists locations alphabetically.
                    Location_List.Sort(Function(x, y) x.Loc_Name__Full.CompareTo(y.Loc_Name__Full))

                    Load_Complete()
                Else
                    MessageBox.Show("Failed to Load")
                End If

            Case 7410
                ' Reply to the digital-location save: true leaves edit mode, false keeps it open
                ' with the save icon so the user can retry. Either way the button, disabled while
                ' saving, is re-enabled.
                If r.Result_to_Boolean Then
                    cmbCenter.Enabled = True
                    digital__pEdit.Image = My.Resources.pEdit
                    lblDigital.Enabled = False


                Else
                    cmbCenter.Enabled = False
                    digital__pEdit.Image = My.Resources.pSave
                    lblDigital.Enabled = True
                End If

                digital__pEdit.Enabled = True
                Exit Sub

            Case 7420
                If r.Result_to_Boolean Then
                    'its saved

                    cmbCenter.Enabled = True
                    settings__pEdit.Image = My.Resources.pEdit
                    pSettings.Enabled = False

                    If IsNothing(Selected_Dispatch_Center) = False Then
                        Selected_Dispatch_Center.Decompile(r.s(0))
                    End If

                Else

                    'NOT saved!
                    settings__pEdit.Image = My.Resources.pError
                    ' Left enabled so the edits remain and the user can save again.
                    pSettings.Enabled = True

                End If
        End Select
    End Sub

    ''' <summary>
    ''' The centre list comes from the background sync (7400, Dispatch_Centers.Sync__Start); this
    ''' starts it if it never ran and waits up to ten seconds for it to finish.
    ''' </summary>
    Private Function Setup_Dispatch_Centers() As Boolean
        If IsNothing(IDSS.Dispatch_Centers.Main_List) Then IDSS.Dispatch_Centers.Sync__Start()
        For i As Integer = 1 To 100
            If IDSS.Dispatch_Centers.Dispatch_Centers__Loaded Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Private Sub Load_Thread()
        ' Shows the error and stops before touching controls; on success, Load_Complete is
        ' marshalled to the UI thread.
        If Setup_Dispatch_Centers() = False Then MessageBox.Show("Failed Loading Dispatch Center Settings", "Load Settings") : Exit Sub

        Me.Invoke(New MethodInvoker(AddressOf Load_Complete))

    End Sub

    Private Sub Load_Complete()
        cmbCenter.Enabled = True

        digital__pEdit.Image = My.Resources.pEdit
        locs__pEdit.Image = My.Resources.pEdit
        settings__pEdit.Image = My.Resources.pEdit

        Dim eLI As ListViewItem, cLoc As String
        ' Job title 100 sees every centre, with a blank first entry so no centre is selected at
        ' first; one specific user ID gets a fixed pair of names; everyone else sees only their
        ' own centre, preselected.
        If My_Settings.MeMe.JobTitle = 100 Then
            cmbCenter.Items.Add("")
            For Each Dispatch_Center In IDSS.Dispatch_Centers.Main_List
                cmbCenter.Items.Add(Dispatch_Center.Center_Name)
            Next
        ElseIf My_Settings.MeMe.ID = "2962" Then
            cmbCenter.Items.Add("Lanrilix")
            cmbCenter.Items.Add("Signal Communications")
            cmbCenter.Text = My_Settings.MeMe.Dispatch_Center
        Else
            cmbCenter.Items.Add(My_Settings.MeMe.Dispatch_Center)
            cmbCenter.Text = My_Settings.MeMe.Dispatch_Center
        End If

        'ADD LOCATION SELECTION
        For Each loc As IDSS.Location.Location__Detail In Location_List
            eLI = New ListViewItem(loc.Loc_Name__Full)
            eLI.SubItems.Add(loc.ID_String)

            Me.digital_lvLocs.Items.Add(eLI)

        Next


        While Loc_data <> "" '  Loc_data is data that was sent in before form load
            ' Each record is two "<"-terminated fields: a number, formatted into column 1, and the
            ' display text. For example "7.5" becomes "007.5" and "12" becomes "012.0".
            cLoc = Val(Cut(Loc_data, "<")).ToString("000.0")
            eLI = New ListViewItem(Cut(Loc_data, "<"))
            eLI.SubItems.Add(cLoc)
            Me.locs_lvList.Items.Add(eLI)
        End While


        Show_Data()
    End Sub

    Private Sub cmbCenter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCenter.SelectedIndexChanged
        ' Only a user selection counts; programmatic text changes, such as those in Load_Complete,
        ' are ignored. Every box is unticked before Show_Data so ticks from the last centre don't
        ' carry over.
        If Me.cmbCenter.Focused = False Then Exit Sub

        Dim dLI As ListViewItem
        For Each dLI In Me.locs_lvList.Items
            If dLI.Checked Then dLI.Checked = False
        Next

        For Each dLI In Me.digital_lvLocs.Items
            If dLI.Checked Then dLI.Checked = False
        Next

        Show_Data()
    End Sub

    Private Sub Show_Data()
        Dim sLocations_Used As String = "", Locations As New List(Of Long), LI As IDSS.Location.Location__Detail
        Dim dLI As ListViewItem

        ' Cleared first so a name with no match (such as the blank entry) leaves no centre
        ' selected and settings__pEdit stays as it was.
        Selected_Dispatch_Center = Nothing

        For Each Dispatch_Center In IDSS.Dispatch_Centers.Main_List
            If Dispatch_Center.Center_Name <> cmbCenter.Text Then
                Continue For
            End If

            Selected_Dispatch_Center = Dispatch_Center
            sLocations_Not_Used = Dispatch_Center.Digital_Locations

            '2nd Check the Digital Location Boxes
            For Each dLI In Me.digital_lvLocs.Items
                ' Leading "*" plus "*"-wrapped ID gives an exact match, so ID 2 never matches 12.
                ' Example: the stored "12*40*77*" with rows 12 and 77 ends as "40*" (IDs 12 and 77
                ' are removed one at a time), and 12 and 77 are ticked.
                If ("*" & sLocations_Not_Used).IndexOf("*" & dLI.SubItems(1).Text & "*") > -1 Then
                    sLocations_Not_Used = ("*" & sLocations_Not_Used).Replace("*" & dLI.SubItems(1).Text & "*", "*").Substring(1)


                    dLI.Checked = True
                    ' Collects the distinct MA_ID of each ticked digital location for the
                    ' clipboard text below.
                    LI = IDSS.Location.Locations.Get_Location(mod_General.sSingle(dLI.SubItems(1).Text))
                    If IsNothing(LI) = False Then
                        If Locations.Contains(LI.MA_ID) = False Then
                            Locations.Add(LI.MA_ID)
                        End If
                    End If
                Else
                    dLI.Checked = False
                End If
            Next

            cbETA_Requests.Checked = Dispatch_Center.Check_Setting(Dispatch_Center_Settings.Emails_New_Calls)
            cbCheck_Five9.Checked = Dispatch_Center.Check_Setting(Dispatch_Center_Settings.Check_Five9)

            locs_Locations_Not_Used = Dispatch_Center.Flagged_Locations

            ' When the centre has no flagged locations the flagged boxes are left as they are;
            ' cmbCenter_SelectedIndexChanged has already unticked them.
            If locs_Locations_Not_Used <> "" Then
                For Each dLI In locs_lvList.Items
                    If ("*" & locs_Locations_Not_Used).IndexOf("*" & dLI.SubItems(1).Text & "*") > -1 Then
                        locs_Locations_Not_Used = ("*" & locs_Locations_Not_Used).Replace("*" & dLI.SubItems(1).Text & "*", "*").Substring(1)
                        dLI.Checked = True
                    Else
                        dLI.Checked = False
                    End If
                Next
            End If


            ' Zero means no role chosen, shown as a blank combo; cbActivate_Flagged_CheckedChanged
            ' treats a blank combo as incomplete.
            If Dispatch_Center.Flagged_Dispatcher = 0 Then
                Me.cmbFlag_Dispatcher.Text = ""
            Else
                Me.cmbFlag_Dispatcher.SelectedValue = Dispatch_Center.Flagged_Dispatcher
            End If

            If Dispatch_Center.Flagged_Nav = 0 Then
                Me.cmbFlag_Nav.Text = ""
            Else
                Me.cmbFlag_Nav.SelectedValue = Dispatch_Center.Flagged_Nav
            End If

            If Dispatch_Center.Flagged_Super = 0 Then
                Me.cmbFlag_Sup.Text = ""
            Else
                Me.cmbFlag_Sup.SelectedValue = Dispatch_Center.Flagged_Super
            End If

            Me.cbActivate_Flagged.Checked = Dispatch_Center.Flagged_Active

            settings__pEdit.Enabled = True



            ' Builds a "*"-terminated list of the MA_IDs, such as "5*9*", and puts it on the
            ' clipboard with a trailing space.
            For Each Loc_ID In Locations  'load all valid location ids to a string to paste into locations plus depts to refresh the calls list
                sLocations_Used &= Loc_ID.ToString & "*"
            Next

            Clipboard.SetText(sLocations_Used & " ")
            ' Names are assumed unique; only the first matching centre is shown.
            Exit Sub

        Next
    End Sub

    Private Sub digital__pEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles digital__pEdit.Click
        If cmbCenter.Text = "" Then Exit Sub

        ' lblDigital.Enabled doubles as the edit-mode flag: when it is false the click only enters
        ' edit mode (else branch), and when it is true the click saves.
        If lblDigital.Enabled Then
            Dim Save_Me_Data As String = ""

            For Each dLI As ListViewItem In Me.digital_lvLocs.CheckedItems
                Save_Me_Data &= dLI.SubItems(1).Text & "*"
            Next

            For Each Dispatch_Center In IDSS.Dispatch_Centers.Main_List
                If Dispatch_Center.Center_Name <> cmbCenter.Text Then Continue For

                'ADD ALL LOCATIONS
                Dispatch_Center.Digital_Locations = Save_Me_Data & Me.sLocations_Not_Used

                ' Send_Data__Phaseout takes the page ID after the section; the 7410 reply ends
                ' edit mode, and until it arrives the button is disabled against double saves.
                IDSS.WCF_Engine.Send_Data__Phaseout(7410, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_ID, {Dispatch_Center.Center_ID, Save_Me_Data}, Nothing, Nothing)

                Me.digital__pEdit.Enabled = False


                Exit Sub
            Next

            ' Reached only when no centre matches the name; edit mode is closed without saving.
            MessageBox.Show("Could not find Dispatch Center", "Saving", MessageBoxButtons.OK)

            cmbCenter.Enabled = True
            digital__pEdit.Image = My.Resources.pEdit
            lblDigital.Enabled = False
        Else
            cmbCenter.Enabled = False
            digital__pEdit.Image = My.Resources.pSave
            lblDigital.Enabled = True
        End If
    End Sub

    Private Sub settings__pEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settings__pEdit.Click
        If cmbCenter.Text = "" Then Exit Sub

        ' pSettings.Enabled is the edit-mode flag for the settings panel, in the same pattern as
        ' lblDigital.
        If pSettings.Enabled Then
            For Each Dispatch_Center In IDSS.Dispatch_Centers.Main_List
                If Dispatch_Center.Center_Name <> cmbCenter.Text Then Continue For


                Dispatch_Center.Set_Setting(Dispatch_Center_Settings.Emails_New_Calls, cbETA_Requests.Checked)
                Dispatch_Center.Set_Setting(Dispatch_Center_Settings.Check_Five9, cbCheck_Five9.Checked)

                Dispatch_Center.Flagged_Active = cbActivate_Flagged.Checked
                Dispatch_Center.Flagged_Dispatcher = cmbFlag_Dispatcher.SelectedValue
                Dispatch_Center.Flagged_Nav = cmbFlag_Nav.SelectedValue
                Dispatch_Center.Flagged_Super = cmbFlag_Sup.SelectedValue

                ' SendData takes the section before the 0 and my_ID, unlike Send_Data__Phaseout;
                ' the whole centre is sent as Compile's output, and the 7420 reply sets the final
                ' icon.
                IDSS.WCF_Engine.SendData(7420, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_ID, {Dispatch_Center.Compile}, Nothing, Nothing)

                'send the save data

                settings__pEdit.Image = My.Resources.pSaving
                Exit Sub
            Next
        Else
            cmbCenter.Enabled = False
            settings__pEdit.Image = My.Resources.pSave
            pSettings.Enabled = True


        End If
    End Sub

    Private Sub digital_lvLocs_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles digital_lvLocs.ItemCheck
        ' Blocks check changes the user makes while the section isn't in edit mode by restoring
        ' the old value. Changes made while the list lacks focus, such as those from Show_Data,
        ' pass.
        If Me.digital_lvLocs.Focused = False Then Exit Sub
        If lblDigital.Enabled = False Then
            e.NewValue = e.CurrentValue
        End If
    End Sub

    Private Sub digital_lvLocs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles digital_lvLocs.SelectedIndexChanged

    End Sub


    Private Sub locs__pEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles locs__pEdit.Click
        If cmbCenter.Text = "" Then Exit Sub

        ' locs_lblFlagged.Enabled is the edit-mode flag for the flagged-location section.
        If locs_lblFlagged.Enabled Then
            Dim Save_Me_Data As String = ""
            For Each dLI As ListViewItem In Me.locs_lvList.CheckedItems
                Save_Me_Data &= dLI.SubItems(1).Text & "*"
            Next
            Dim saved As Boolean = False
            Dim Selected_DC As New IDSS.Dispatch_Centers.Dispatch_Center__Detail
            For Each Dispatch_Center In IDSS.Dispatch_Centers.Main_List
                If Dispatch_Center.Center_Name <> cmbCenter.Text Then Continue For

                Selected_DC = Dispatch_Center

                Dispatch_Center.Flagged_Locations = Save_Me_Data & Me.locs_Locations_Not_Used

                ' Synchronous web service call; on failure the form stays in edit mode so the user
                ' can retry.
                If Not ws_fennoTec.Dispatch_Center__Update_FLocs("YOUR_SERVICE_KEY", Dispatch_Center.Center_ID, Save_Me_Data, My_Settings.MeMe.ID) Then MessageBox.Show("Error Saving", "Saving", MessageBoxButtons.OK) : Exit Sub

                saved = True
                Exit For

            Next

            If saved = False Then MessageBox.Show("Could not find Dispatch Center", "Saving", MessageBoxButtons.OK) : Exit Sub

            ' After the service accepts the list, a TCP message made of the code 10141 and the
            ' centre ID is sent.
            TCP_Con.Send_Data("10141" & Selected_DC.Center_ID)

            cmbCenter.Enabled = True
            locs__pEdit.Image = My.Resources.pEdit
            locs_lblFlagged.Enabled = False
        Else
            cmbCenter.Enabled = False
            locs__pEdit.Image = My.Resources.pSave
            locs_lblFlagged.Enabled = True
        End If
    End Sub

    Private Sub locs_lvList_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles locs_lvList.ItemCheck
        If Me.locs_lvList.Focused = False Then Exit Sub

        If locs_lblFlagged.Enabled = False Then
            e.NewValue = e.CurrentValue
        End If
    End Sub

    Private Sub locs_lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles locs_lvList.SelectedIndexChanged

    End Sub

    Private Sub cbActivate_Flagged_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbActivate_Flagged.CheckedChanged
        ' Refuses to switch flagging on while any of the three role combos is blank and marks each
        ' blank one yellow. The Focused check lets Show_Data set the box from stored data without
        ' this test.
        If Me.cbActivate_Flagged.Focused AndAlso (Me.cmbFlag_Dispatcher.Text = "" Or Me.cmbFlag_Nav.Text = "" Or Me.cmbFlag_Sup.Text = "") Then
            cbActivate_Flagged.Checked = False

            If Me.cmbFlag_Dispatcher.Text = "" Then Me.cmbFlag_Dispatcher.BackColor = Color.Yellow
            If Me.cmbFlag_Nav.Text = "" Then Me.cmbFlag_Nav.BackColor = Color.Yellow
            If Me.cmbFlag_Sup.Text = "" Then Me.cmbFlag_Sup.BackColor = Color.Yellow
        End If

        ' The apply button is usable only while flagging is active.
        buttApplyCenter.Enabled = Me.cbActivate_Flagged.Checked

    End Sub

    Private Sub buttApplyCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttApplyCenter.Click
        If Me.cmbCenter.Text = "" Then Exit Sub

        If Me.cbActivate_Flagged.Checked = False Then Exit Sub

        Dim DC_Exists As Boolean = False
        Dim DC As New IDSS.Dispatch_Centers.Dispatch_Center__Detail
        For Each DC In IDSS.Dispatch_Centers.Main_List
            If DC.Center_Name <> cmbCenter.Text Then Continue For
            DC_Exists = True
            Exit For
        Next

        If DC_Exists = False Then
            MessageBox.Show("Could not find Dispatch Center", "Apply", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim chkApply As Boolean = False
        Try
            ' Any exception from the logging call leaves chkApply False, so it is reported as "not
            ' applied" and nothing is sent.
            chkApply = ws_fennoTec.Log_Actions__Insert("YOUR_SERVICE_KEY", 50001, "Center Apply", My_Settings.MeMe.ID, DC.Center_Name, DC.Center_ID)
        Catch ex As Exception

        End Try

        If chkApply = False Then
            MessageBox.Show("Center was not applied", "Apply Center")
            Exit Sub
        End If

        ' After a successful log entry, a TCP message made of the code 10142 and the centre ID is
        ' sent.
        TCP_Con.Send_Data("10142" & DC.Center_ID)

        ' The button stays disabled for 15000 ms (15 s) so the centre can't be applied again at
        ' once; tmrCenter_Tick re-enables it.
        buttApplyCenter.Enabled = False
        tmrCenter.Interval = 15000
        tmrCenter.Start()
    End Sub

    Private Sub tmrCenter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCenter.Tick
        If Me.cbActivate_Flagged.Checked Then
            Me.buttApplyCenter.Enabled = True
        End If
        ' Stopped on its first tick, so the timer acts as a one-shot delay; the button comes back
        ' only if flagging is still active.
        tmrCenter.Stop()
    End Sub

    Private Sub frm_DispatchCenter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Detaches from the engine's response event so replies no longer call into this form after
        ' it closes.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

End Class
