' Location settings form: it exports the location list, tracks unsaved edits, manages the email
' alert list, submits user alerts and edits access profiles. Edits made by the user go through
' Change_Made, which enables Save/Cancel and locks location navigation until the edits are
' resolved. Profile editing shares Selected_Access_Profile, a 1-based index into Access_Lvls where
' 0 means none. Picking a profile fills the location checkboxes and the level checkboxes from that
' entry. Insert, update and delete send requests out, and the matching ap_Levels__ callbacks
' re-enable their buttons and reload the profile list.
Imports WelroTra.Per

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    Friend WithEvents buttSubmitAlert As System.Windows.Forms.Button
    Friend WithEvents txtAlertNote As System.Windows.Forms.TextBox
    Friend WithEvents ap_lvProfiles As System.Windows.Forms.ListView
    Friend WithEvents ap_lvAccessLevels As System.Windows.Forms.ListView
    Friend WithEvents ap_lvLocs As System.Windows.Forms.ListView
    Friend WithEvents ap_buttUpdateProfile As System.Windows.Forms.Button
    Friend WithEvents ap_buttDelete As System.Windows.Forms.Button
    Friend WithEvents ap_buttInsertNewProfile As System.Windows.Forms.Button
    Friend WithEvents ap_txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents ap_cmbOwnedLocation As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Index into the 1-based Access_Lvls array for the profile being edited; 0 means no profile,
    ''' which makes the display routines clear their checkboxes and stops ap_Compile_Locs from
    ''' returning the wildcard.
    ''' </summary>
    Dim Selected_Access_Profile As Integer
    ''' <summary>
    ''' Holds the most recent email-list context menu so it can be disposed when a new one replaces
    ''' it and when the form is disposed.
    ''' </summary>
    Dim lvEmailAlerts_Menu As ContextMenu

    Private Sub frm_LocationN_EmailMenu_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Frees the last context menu built by lvEmailAlerts_MouseUp, since nothing else keeps a
        ' reference to it.
        If lvEmailAlerts_Menu IsNot Nothing Then lvEmailAlerts_Menu.Dispose()
        lvEmailAlerts_Menu = Nothing
    End Sub

    Private Sub buttExportLocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExportLocs.Click
        ' Builds a ListView that is never shown, used only as the column-and-row container handed
        ' to the Excel exporter.
        Dim excel As New cls_Excel
        Dim lv As New ListView
        With lv
            .View = View.Details

            .Columns.Add("Loc")
            .Columns.Add("State")
            .Columns.Add("Sub Loc")
            .Columns.Add("Pop")
            .Columns.Add("Primary Center")

            Dim li As ListViewItem

            ' Starts at index 1, so slot 0 of Locs.Location is never exported.
            For i As Integer = 1 To Locs.Location.GetUpperBound(0)
                li = New ListViewItem(Locs.Location(i).Loc_Name)
                li.SubItems.Add(Locs.Location(i).State_Initial)
                ' A Location_Pointer of 0 marks a primary location; any other value is reported as
                ' a sub location.
                li.SubItems.Add(IIf(Locs.Location(i).Location_Pointer = 0, "Primary", "Sub Loc"))
                li.SubItems.Add(Locs.Location(i).Population)
                li.SubItems.Add(Locs.Location(i).Primary_Center)

                .Items.Add(li)
            Next
        End With

        ' Hands the ListView to cls_Excel with two empty strings for its remaining arguments.
        excel.Export_This_Excel(lv, "", "")
    End Sub


    Private Sub buttNewTCs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewTCs.Click
        ' The button caption names the mode the next click switches to: "Old Codes" shows
        ' pricing_tc, and "New Codes" hides it.
        If buttNewTCs.Text = "Old Codes" Then
            buttNewTCs.Text = "New Codes"
            pricing_tc.Visible = False
        Else
            buttNewTCs.Text = "Old Codes"
            pricing_tc.Visible = True
        End If
    End Sub

    Private Sub cb5MinReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb5MinReminder.CheckedChanged
        ' A checked 5-minute reminder disables the 10-minute reminder option, so only one of the
        ' two can be changed at a time.
        cb10minReminder.Enabled = Not cb5MinReminder.Checked
    End Sub

    Private Sub buttHelpSubAreas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttHelpSubAreas.MouseDown
        ' Right-clicking opens the same help page with True as the viewer's second argument, and
        ' any other button passes False.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_SubAreas.aspx", True, False)
            web.Visible = True
        Else
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_SubAreas.aspx", False, False)
            web.Visible = True
        End If
    End Sub

    Private Sub buttHelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttHelp.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_PricingServices.aspx", True, False)
            web.Visible = True
        Else
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_PricingServices.aspx", False, False)
            web.Visible = True
        End If
    End Sub

    Private Sub buttHelpSettings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttHelpSettings.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_Settings.aspx", True, False)
            web.Visible = True
        Else
            Dim web As New frm_Discussion_WebView("http://help.example/apps/help/Location_Settings.aspx", False, False)
            web.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the form dirty by enabling Save and Cancel, and disables the location picker, filter
    ''' and search so the user can't move to another location while edits are pending.
    ''' </summary>
    Private Sub Change_Made()
        buttSaveChanges.Enabled = True
        buttSaveChanges.BackColor = Color.MintCream
        buttCancelChanges.Enabled = True

        cmbLocations.Enabled = False
        buttLoc_Filter.Enabled = False
        txtSearchLoc.Enabled = False
    End Sub

    Private Sub rbTaxOption1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbTaxOption2.MouseUp, rbTaxOption1.MouseUp, rbTaxOption3.MouseUp
        ' Radio buttons have no focus test here; any mouse release on a tax option marks a change,
        ' even if it leaves the selection as it was.
        Change_Made()
    End Sub

    Private Sub checkbox_CheckedChanged(ByVal sender As System.Windows.Forms.Control, ByVal e As System.EventArgs) Handles cbLocksmith_Reminder.CheckedChanged, cb5MinReminder.CheckedChanged, cb10minReminder.CheckedChanged, cbBlockAccepts.CheckedChanged, cbBlockETASendOuts.CheckedChanged, cbTechCancel.CheckedChanged, cbTechGOA.CheckedChanged, cbTechAssign.CheckedChanged, cbPP.CheckedChanged, cbZonesReq.CheckedChanged, cbAcceptChecks.CheckedChanged, cbAcceptCash.CheckedChanged, cbAcceptCredit.CheckedChanged, cbForcePayments.CheckedChanged, cbTireInter.CheckedChanged, cbETAReqNoTech.CheckedChanged, pricing_cbTechsCanOpenTrunks.CheckedChanged, pricing_cbChargeService.CheckedChanged, cbZonesOptional.CheckedChanged, cbFreePet.CheckedChanged, cbLanmenix__Reject_Messages_Only_Update.CheckedChanged, cbUseNewCodes.CheckedChanged, cbPerPoliceDiscount.CheckedChanged, cbShutDown.CheckedChanged, cbNOEDUETA.CheckedChanged, cbLORRILIA_Use_Pulsar_Tcs.CheckedChanged, cbAuthAdjReq.CheckedChanged, cbTorsarixGPS.CheckedChanged, rbQ__Use_Mixed.CheckedChanged, rbQ__Use_LSConnect.CheckedChanged, cbSend_On_Direct.CheckedChanged, rbQ__Use_LSQuoter.CheckedChanged, cbDigital_Location_Loc.CheckedChanged
        ' The Focused test lets only user interaction mark the form dirty, so checkboxes set in
        ' code while a location loads don't enable Save.
        If sender.Focused Then Change_Made()
    End Sub

    Private Sub textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddDelay13UP.TextChanged, txtAddDelay11or12.TextChanged, txtAddDelay9or10.TextChanged, txtAddDelay7or8.TextChanged, txtAddDelay5or6.TextChanged, txtAddDelay3or4.TextChanged, txtDI_Title.TextChanged, txtDI_Box6.TextChanged, txtDI_Box5.TextChanged, txtDI_Box4.TextChanged, txtDI_Box3.TextChanged, txtDI_Box2.TextChanged, txtDI_Box1.TextChanged, txtOfficeFax.TextChanged, txtOfficeNumber.TextChanged, txtPopulation.TextChanged, txtLocationPointer.TextChanged, txtFaxContacts.TextChanged, txtCanMakeChanges.TextChanged, txtFOOAdjust.TextChanged, txtAreaCodes.TextChanged, txtLocInit.TextChanged, txtStateInit.TextChanged, txtTimeAdj.TextChanged
        ' Same focus test as the checkboxes, so text filled in by code doesn't count as an edit.
        If CType(sender, TextBox).Focused Then Change_Made()
    End Sub

    Private Sub combobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCenter.SelectedIndexChanged
        If CType(sender, ComboBox).Focused Then Change_Made()
    End Sub

    Private Sub lvEmailAlerts_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvEmailAlerts.MouseUp
        ' Each mouse release builds a fresh menu, so the previous one is disposed first to avoid
        ' piling up undisposed menus.
        If lvEmailAlerts_Menu IsNot Nothing Then lvEmailAlerts_Menu.Dispose()
        Dim cm As New ContextMenu
        lvEmailAlerts_Menu = cm

        cm.MenuItems.Add("-")

        If lvEmailAlerts.SelectedItems.Count = 0 Then
            ' With no selection only the add entry is offered; with a selection the remove entry
            ' names the first selected address.
            cm.MenuItems.Add("New Email Address", New EventHandler(AddressOf Add_Selected))
        Else
            cm.MenuItems.Add("New Email Address", New EventHandler(AddressOf Add_Selected))
            cm.MenuItems.Add("Remove " & lvEmailAlerts.SelectedItems(0).Text, New EventHandler(AddressOf Remove_Selected))
        End If

        cm.MenuItems.Add("-")


        ' The menu opens at the mouse position on any button release, not only the right button.
        cm.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub Remove_Selected(ByVal sender As Object, ByVal e As EventArgs)
        ' Removes only the first selected item, which matches the address named in the menu text.
        lvEmailAlerts.Items.Remove(lvEmailAlerts.SelectedItems(0))
        Change_Made()
    End Sub
    Private Sub Add_Selected(ByVal sender As Object, ByVal e As EventArgs)
        ' InputBox returns an empty string on Cancel, so after trimming a blank or cancelled entry
        ' adds nothing; duplicate addresses are not checked.
        Dim sAdd As String = InputBox("Enter email address", "New Email").Trim

        If sAdd = "" Then Return

        lvEmailAlerts.Items.Add(sAdd)

        Change_Made()
    End Sub

    ''' <summary>
    ''' Two-step button: the first click reveals the note box, and a later click with the box
    ''' showing validates, confirms and sends the note.
    ''' </summary>
    Private Sub buttSubmitAlert_Click(ByVal sender As Object, ByVal e As EventArgs)
        If txtAlertNote.Visible = False Then
            txtAlertNote.Visible = True
            buttSubmitAlert.Text = "Descibe your Alert in the box to the right and click me to submit."
            txtAlertNote.Focus()
        Else
            ' Disabled while sending so a second click can't submit twice; every exit path below
            ' sets it back to enabled.
            buttSubmitAlert.Enabled = False

            'submit note
            Dim sAlertNote As String = txtAlertNote.Text.Trim
            If sAlertNote = "" Then
                buttSubmitAlert.Enabled = True
                Return
            End If
            If MessageBox.Show("Send the following?" & vbNewLine & vbNewLine & sAlertNote & vbNewLine & vbNewLine, "Submit Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                buttSubmitAlert.Enabled = True
                Return
            End If
            buttSubmitAlert.Text = "Connecting..."
            buttSubmitAlert.Refresh()
            ' Lets the "Connecting..." caption paint before the blocking web service call.
            Call DoEvents()

            Try
                Dim fSend As Boolean = False
                ' Picks the web service for whichever server IP_Active_Now names; any other value
                ' leaves fSend False and shows the failure caption.
                Select Case IP_Active_Now
                    Case PowerOptions.alsaVanServer
                        fSend = My.WebServices.WelroTra_alsaVan_p_Service1.Email_Note(sAlertNote, "New Alert", My_Settings.MeMe.Display_Name)
                    Case PowerOptions.bData
                        fSend = My.WebServices.WelroTra_alsaVan_b_Service1.Email_Note(sAlertNote, "New Alert", My_Settings.MeMe.Display_Name)
                    Case PowerOptions.tData
                        fSend = My.WebServices.WelroTra_alsaVan_t_Service1.Email_Note(sAlertNote, "New Alert", My_Settings.MeMe.Display_Name)
                End Select

                If fSend Then
                    buttSubmitAlert.Text = "Your Alert has been submitted.  Click here to submit another."
                    txtAlertNote.Visible = False
                Else
                    buttSubmitAlert.Text = "Your Alert failed to send.  Click here to try again."
                End If
            Catch
                MessageBox.Show("Your internet signal is too weak.", "New Alert", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                buttSubmitAlert.Text = "Is there an Alert you would like to have?  Click here and submit it for review."
                txtAlertNote.Visible = False
            End Try

            buttSubmitAlert.Enabled = True
        End If
    End Sub

    Private Sub tpSubAreas_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpSubAreas.Enter
        ' Save is hidden while the sub areas tab is active and shown again when the user leaves
        ' it.
        buttSaveChanges.Visible = False
    End Sub

    Private Sub tpSubAreas_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpSubAreas.Leave
        buttSaveChanges.Visible = True
    End Sub

    ''' <summary>
    ''' Sets the access level checkboxes from the selected profile: every item is checked or
    ''' unchecked by testing its level key, in the third column, against the profile's Levels
    ''' string.
    ''' </summary>
    Private Sub ap_Display_Access_lvls()
        ' With no profile selected only the boxes already checked are visited, and each is
        ' cleared.
        If Selected_Access_Profile = 0 Then
            For Each li As ListViewItem In ap_lvAccessLevels.CheckedItems
                li.Checked = False
            Next
        Else
            For Each li As ListViewItem In ap_lvAccessLevels.Items
                li.Checked = Check_Access(Access_Lvls(Selected_Access_Profile).Levels, li.SubItems(2).Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds the Access_Lvls entry whose ID equals the selected row's second column, then redraws
    ''' locations before levels for that profile.
    ''' </summary>
    Private Sub ap_lvProfiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ap_lvProfiles.SelectedItems.Count = 0 Then Return

        For i As Integer = 1 To Access_Lvls.GetUpperBound(0)
            If Access_Lvls(i).ID = ap_lvProfiles.SelectedItems(0).SubItems(1).Text Then
                Selected_Access_Profile = i

                ap_Display_Access()
                ap_Display_Access_lvls()
                Return
            End If
        Next

        ' Reached only when no entry matches; the index is reset, but the checkboxes keep their
        ' last contents.
        Selected_Access_Profile = 0
    End Sub

    ''' <summary>
    ''' Shows the selected profile's title, owner and locations, and enables the edit buttons only
    ''' if the user's own access allows managing profiles for the owner location.
    ''' </summary>
    Private Sub ap_Display_Access()

        ' Clears all location checks first so a profile with fewer locations doesn't inherit
        ' checks from the previous one.
        For Each li As ListViewItem In ap_lvLocs.CheckedItems
            li.Checked = False
        Next

        If Selected_Access_Profile = 0 Then Return

        Dim iSelect As Integer = 0

        ap_txtTitle.Text = Access_Lvls(Selected_Access_Profile).Title

        ' The literal owner "000.0" is shown as "Noone" and leaves iSelect at 0.
        If Access_Lvls(Selected_Access_Profile).Owner_Location = "000.0" Then
            ap_cmbOwnedLocation.Text = "Noone"
        Else
            ' Val turns the stored owner text into a number to compare with each location's
            ' ID_Num.
            Dim sLoc As Single = Val(Access_Lvls(Selected_Access_Profile).Owner_Location)

            For iSelect = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(iSelect).ID_Num = sLoc Then Exit For
            Next

            ' A For loop that finds no match leaves iSelect one past the upper bound, so it is
            ' reset to 0 and slot 0's name is shown instead.
            If iSelect > Locs.Location.GetUpperBound(0) Then iSelect = 0

            ap_cmbOwnedLocation.Text = Locs.Location(iSelect).Loc_Name

        End If
        'find selected locations
        If My_Settings.MeMe.JobTitle <> 100 Then
            If Not Check_Access(Access_Lvls(Fetch_Profile(My_Settings.MeMe.Location_Access, Locs.Location(iSelect).ID_Num)).Levels, Access_Levels.Location_Access_Profiles) Then
                ap_buttDelete.Enabled = False
                ap_buttInsertNewProfile.Enabled = False
                ap_buttUpdateProfile.Enabled = False
                Return
            End If
        End If
        ' The wildcard "*" profile can't be deleted, but it can still be updated or used as a
        ' starting point for an insert.
        If Access_Lvls(Selected_Access_Profile).Location = "*" Then
            ap_buttDelete.Enabled = False
        Else
            ap_buttDelete.Enabled = True
        End If
        ap_buttInsertNewProfile.Enabled = True
        ap_buttUpdateProfile.Enabled = True


        Dim s As String
        ' Location holds IDs each followed by "*", for example "3*7*", which splits to "3", "7"
        ' and a trailing empty piece that is skipped.
        For Each s In Access_Lvls(Selected_Access_Profile).Location.Split("*"c)
            If s <> "" Then
                For Each li As ListViewItem In ap_lvLocs.Items
                    ' Checks the first row whose second column equals the ID text exactly, so "3"
                    ' won't match a row holding "3.0".
                    If li.SubItems(1).Text = s Then li.Checked = True : Exit For
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the location string in the same "ID*" format that ap_Display_Access parses: checked
    ''' rows 3 and 7 give "3*7*", and no checked rows give an empty string.
    ''' </summary>
    Private Function ap_Compile_Locs() As String
        ' A wildcard profile keeps "*" whatever boxes are checked, so its location scope can't be
        ' narrowed here.
        If Selected_Access_Profile > 0 AndAlso Access_Lvls(Selected_Access_Profile).Location = "*" Then
            Return "*"
        End If

        Dim iAdd As String = ""
        For Each li As ListViewItem In ap_lvLocs.CheckedItems
            iAdd &= li.SubItems(1).Text & "*"
        Next

        Return iAdd
    End Function

    ''' <summary>
    ''' Reloads the profile list from Access_Lvls, skipping entries with an empty ID and any load
    ''' error is reported instead of thrown.
    ''' </summary>
    Private Sub ap_Refresh_List()
        Try
            ap_lvProfiles.Items.Clear()

            For i As Integer = 1 To Access_Lvls.GetUpperBound(0)
                If Access_Lvls(i).ID <> "" Then
                    If My_Settings.MeMe.JobTitle <> 100 Then
                        ' For any job title other than 100, only non-wildcard profiles whose owner
                        ' location grants the user Location_Access_Profiles are listed.
                        If Access_Lvls(i).Location <> "*" AndAlso Check_Access(Access_Lvls(Fetch_Profile(My_Settings.MeMe.Location_Access, Val(Access_Lvls(i).Owner_Location))).Levels, Access_Levels.Location_Access_Profiles) Then
                        Else
                            Continue For
                        End If
                    End If

                    Dim litem As New ListViewItem

                    ' Profiles the user can't manage, and wildcard profiles, are shaded Gainsboro;
                    ' for users other than job title 100 only the wildcard case can still apply
                    ' here.
                    If Not Check_Access(Access_Lvls(Fetch_Profile(My_Settings.MeMe.Location_Access, Val(Access_Lvls(i).Owner_Location))).Levels, Access_Levels.Location_Access_Profiles) Then
                        litem.BackColor = Color.Gainsboro
                    End If

                    If Access_Lvls(i).Location = "*" Then litem.BackColor = Color.Gainsboro


                    litem.Text = Access_Lvls(i).Title
                    litem.SubItems.Add(Access_Lvls(i).ID)
                    ' The four "N" columns are placeholders that nothing in this code updates.
                    litem.SubItems.Add("N")
                    litem.SubItems.Add("N")
                    litem.SubItems.Add("N")
                    litem.SubItems.Add("N")
                    ap_lvProfiles.Items.Add(litem)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error loading Access Profiles: " & ex.Message, "Access", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from 500 "0" characters and passes each checked row's level key, from its third
    ''' column, to ChangeAccess with True.
    ''' </summary>
    Private Function ap_Compile_Access() As String
        'add it to client for changes
        'send it
        Dim sNewPro As String = New String("0"c, 500)
        For Each litem As ListViewItem In ap_lvAccessLevels.CheckedItems
            ChangeAccess(sNewPro, litem.SubItems(2).Text, True)
        Next
        Return sNewPro
    End Function

    ''' <summary>
    ''' Succeeds only if every level set to "1" in sAccess is also "1" in the user's profile for
    ''' that location; on failure iErr is -1 when there is no profile, otherwise the first level
    ''' index the user lacks.
    ''' </summary>
    Private Function Check_Access_Location(ByVal iLoc As Integer, ByVal sAccess As String, ByRef iErr As Integer) As Boolean
        Dim iProfile As Integer
        iProfile = Check_Acc_Profile(My_Settings.MeMe.Location_Access, iLoc)
        If iProfile = 0 Then iErr = -1 : Return False

        For i As Integer = 0 To 499
            ' Reads all 500 positions of both strings, so both must be at least 500 characters
            ' long; for example, a "1" at index 12 where the profile has "0" sets iErr to 12.
            If sAccess(i) = "1" AndAlso Access_Lvls(iProfile).Levels(i) = "0" Then iErr = i : Return False
        Next i

        Return True
    End Function

    ''' <summary>
    ''' Checks every checked location against the levels being assigned and stops at the first
    ''' location that fails, after warning which location or level blocked it.
    ''' </summary>
    Private Function Check_Access_Detail() As Boolean
        Dim iErr As Integer = 0

        Dim sDetail As String = ap_Compile_Access()
        Dim iLoc As Integer

        For Each litem As ListViewItem In ap_lvLocs.CheckedItems
            For iLoc = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(iLoc).ID_Num = CSng(litem.SubItems(1).Text) Then Exit For
            Next
            ' A checked ID missing from Locs.Location fails the check with no message.
            If iLoc > Locs.Location.GetUpperBound(0) Then Return False


            If Not Check_Access_Location(iLoc, sDetail, iErr) Then
                If iErr = -1 Then
                    MessageBox.Show("Access Profile Blocked:  You have no access to " & Locs.Location(iLoc).Loc_Name & ".  If this access is required you will have to contact the owner of " & Locs.Location(iLoc).Loc_Name & ".", "Access", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show("Access Profile Blocked:  You can not assign """ & Access_Details(iErr).Title & "(" & Access_Details(iErr).Section & ")"" to " & Locs.Location(iLoc).Loc_Name & ".  If this access is required you will have to contact the owner of " & Locs.Location(iLoc).Loc_Name & ".", "Access", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Only admins may insert; the selection is reset (Nothing is 0 for an Integer) so the new
    ''' profile doesn't inherit the edited one's index.
    ''' </summary>
    Private Sub ap_buttInsertNewProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not My_Settings.is_Admin Then Return

        Selected_Access_Profile = Nothing

        ' Job title 100 bypasses the per-location level check that other admins must pass.
        If My_Settings.MeMe.JobTitle <> 100 Then If Not Check_Access_Detail() Then Return

        Dim oAccess_Lvl As New IDSS.Access.oldAccess_Levels__Detail
        ' The new profile is built with Location "*" and Loc_ID 0, and the checked locations are
        ' not included.
        oAccess_Lvl.Location = "*"
        oAccess_Lvl.Title = ap_txtTitle.Text.Trim
        oAccess_Lvl.Levels = ap_Compile_Access()
        oAccess_Lvl.Description = ""
        oAccess_Lvl.Loc_ID = 0
        oAccess_Lvl.Weight = Nothing

        ' Any answer other than Yes, including Cancel, leaves without sending.
        If MessageBox.Show("Are you sure you want to add this new profile?", "Insert", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' The compiled profile is sent as a single-element string array; the result comes back
        ' later through ap_Levels__Insert.
        Call IDSS.WCF_Engine.SendData(10000, IDSS.WCF_Engine.Sections.Advanced, 0, My_ID, New String() {oAccess_Lvl.Compile_v5}, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds SQL insert text for every profile except the listed IDs, copies it to the clipboard
    ''' and beeps; nothing is sent or saved from here.
    ''' </summary>
    Private Sub ap_buttUpdateProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As String = ""
        For i As Integer = 1 To Access_Lvls.GetUpperBound(0)
            Dim iProfile As Integer = sInt(Access_Lvls(i).ID)

            If iProfile = 0 Then Continue For
            If iProfile = 1 Then Continue For
            If iProfile = 20 Then Continue For
            If iProfile = 24 Then Continue For
            If iProfile = 22 Then Continue For
            If iProfile = 21 Then Continue For
            If iProfile = 156 Then Continue For
            If iProfile = 18 Then Continue For
            If iProfile = 27 Then Continue For
            If iProfile = 19 Then Continue For
            If iProfile = 230 Then Continue For
            If iProfile = 231 Then Continue For


            x &= "insert into [dbo].[Personnel__Access_Profiles] " & _
                "([Title],[Description],[MA_ID],[Old_Profile_ID]) VALUES (" & _
                "'" & Replace(Access_Lvls(i).Title, "'", "''") & "'," & _
                "''," & _
                IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Access_Lvls(i).Loc_ID) & "," & _
                iProfile & _
                ")" & vbNewLine & vbNewLine

            Dim iSearch As String = Access_Lvls(i).Levels


            Dim x2 As String = ""
            Dim iCount As Int32 = -1
            ' iCount is the 0-based position in Levels, and each "1" is mapped to one or more
            ' level codes; for example, Levels starting "0110" emits rows for 4010 and 4020.
            For Each sPoint As Char In iSearch
                iCount += 1
                x2 = ""

                If sPoint = "1" Then

                    Select Case iCount
                        Case 1 : x2 = "4010," 'cr
                        Case 2 : x2 = "4020," 'crtb
                        Case 3 : x2 = "4030," 'dr
                        ' Position 4 emits two level rows.
                        Case 4 : x2 = "4040,4050,"  'can_make_changes, create_new_locations
                        Case 7 : x2 = "4080," 'queues
                        Case 8 : x2 = "4000," 'run
                        Case 5 : x2 = "4060," 'change codes levels
                        Case 6 : x2 = "4070," 'change codes disclosures
                        Case 10 : x2 = "9000," 'vin
                        Case 12 : x2 = "9090," 'dss
                        Case 13 : x2 = "9010," 'flow
                        Case 14 : x2 = "9020," 'tools
                        Case 15 : x2 = "9030," 'exotics             'clear
                        Case 16 : x2 = "9040," 'super lookup
                        Case 17 : x2 = "9050," 'mobile kiosk        'clear
                        Case 18 : x2 = "9060," 'opticodes
                        Case 19 : x2 = "9070," 'light messages
                        Case 21 : x2 = "9080," 'templates
                        Case 30 : x2 = "5000,6000," 'run reportz
                        Case 31 : x2 = "5010," 'run DR2
                        Case 32 : x2 = "5020," 'run CR2
                        Case 33 : x2 = "5030," 'run Pulsar Flashreport
                        Case 34 : x2 = "5040," 'run List Disclosures
                        Case 35 : x2 = "5050," 'view accounting movies
                        Case 36 : x2 = "5060," 'view change log
                        Case 37 : x2 = "6010," 'paystation
                        Case 42 : x2 = "7010," 'admin
                        Case 43 : x2 = "7020," 'master accounts
                        Case 45 : x2 = "6020," 'access profiles
                        Case 46 : x2 = "3000," 'applications
                        Case 50 : x2 = "10000," 'run
                        Case 51 : x2 = "10010," 'sign-off
                        Case 52 : x2 = "10020," 'list tcs
                        Case 53 : x2 = "10030," 'alert
                        Case 54 : x2 = "10040," 'new chat
                        Case 55 : x2 = "10050," 'list chats
                        Case 70 : x2 = "2000,"
                        Case 71 : x2 = "2100,"
                        Case 80 : x2 = "8010," 'HR admin
                        Case 81 : x2 = "8020," 'HR supes
                        ' Position 20 emits no rows and no message.
                        Case 20 '"digital_software_developer"
                        ' Any set position not listed pops a message with its index and adds no
                        ' rows.
                        Case Else : MsgBox("whats " & iCount)
                    End Select

                    ' Each code in x2 ends with a comma, so the split leaves a trailing empty
                    ' piece that is skipped.
                    For Each spo2 As String In x2.Split(","c)
                        If String.IsNullOrEmpty(spo2) Then Continue For
                        x &= String.Format("insert into  [dbo].[Personnel__Access_Profiles__Levels]([Profile_ID],[Access_Level]) VALUES({0},{1}) ", iProfile, spo2) & vbNewLine
                    Next
                    x2 = ""
                End If

            Next

        Next

        Clipboard.SetText(x)
        Beep()
    End Sub

    ''' <summary>
    ''' Completion callback for an insert: the error shows only when the button is still disabled
    ''' and i is 0, after which the button is re-enabled and the list reloaded.
    ''' </summary>
    Sub ap_Levels__Insert(ByVal i As Integer)
        If ap_buttInsertNewProfile.Enabled = False And i = 0 Then
            MessageBox.Show("Error adding new Access Level", "Insert", MessageBoxButtons.OK)
        End If

        ap_buttInsertNewProfile.Enabled = True

        ap_Refresh_List()
    End Sub

    ''' <summary>
    ''' Same pattern as the insert callback, for updates.
    ''' </summary>
    Sub ap_Levels__Update(ByVal i As Integer)
        If ap_buttUpdateProfile.Enabled = False And i = 0 Then
            MessageBox.Show("Error updating Access Level", "Insert", MessageBoxButtons.OK)
        End If
        ap_buttUpdateProfile.Enabled = True
        ap_Refresh_List()
    End Sub

    ''' <summary>
    ''' Same pattern for deletes; ap_buttDelete_Click disables the button, so a result of 0 arriving
    ''' after a delete request shows the error.
    ''' </summary>
    Sub ap_Levels__Delete(ByVal i As Integer)
        If ap_buttDelete.Enabled = False And i = 0 Then
            MessageBox.Show("Error deleting Access Level", "Insert", MessageBoxButtons.OK)
        End If
        ap_buttDelete.Enabled = True
        ap_Refresh_List()

    End Sub

    ''' <summary>
    ''' Sends a delete request for the selected profile and disables the button until
    ''' ap_Levels__Delete re-enables it.
    ''' </summary>
    Private Sub ap_buttDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ap_lvProfiles.SelectedItems.Count = 0 Then Return

        For i As Integer = 1 To Access_Lvls.GetUpperBound(0)
            If Access_Lvls(i).ID = ap_lvProfiles.SelectedItems(0).SubItems(1).Text Then
                ' The message is "20020", then the location string and the ID, each followed by
                ' "<"; for example, Location "3*" and ID "57" give "200203*<57<".
                TCP_Con.Send_Data("20020" & Access_Lvls(i).Location & "<" & Access_Lvls(i).ID & "<")
                ap_buttDelete.Enabled = False
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the editor for a new profile: all checks and the title are cleared, the owner is set
    ''' to the currently selected location, and the profile index is cleared so ap_Compile_Locs no
    ''' longer returns "*".
    ''' </summary>
    Private Sub ap_buttClearNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ap_buttClearNew.Click
        ap_buttInsertNewProfile.Enabled = True
        For Each li As ListViewItem In ap_lvLocs.CheckedItems
            li.Checked = False
        Next
        For Each li As ListViewItem In ap_lvAccessLevels.CheckedItems
            li.Checked = False
        Next
        ap_txtTitle.Text = ""
        ap_cmbOwnedLocation.Text = Selected_Location.Loc_Name

        Selected_Access_Profile = 0
    End Sub

End Class
