' Builds the call screen's contact pop-up menus and handles its filter, scheduling,
' vehicle-location, complaint and clipboard-import controls. Both contact menus read one
' "*"-separated string of ID/marker pairs from Live_BB(Selected_Live_BB).LiveText(4), look each ID
' up in Personnel_OLD_LIST, and fill one group per marker in a fixed order. An entry used by one
' group is blanked so later groups skip it. Selected_Location is the shared state most handlers
' check first. Several handlers act only when their control has focus, so values set from code,
' such as those written by the tow paste, do not start refreshes.
Partial Public Class frm_CallScreen_New
    Inherits Form

    ''' <summary>
    ''' Right-clicking or clicking the tech contact button opens a menu built in five passes over
    ''' the same pair list, one per marker: "(P-T)", "(S-T)", "(Prim)", "(Sec)", then "(LCR)". Each
    ''' pass adds its own header and a separator only if it finds at least one person. Each person
    ''' becomes a submenu holding their non-empty numbers and a Message item.
    ''' </summary>
    Private Sub buttContactTech_MouseDown(sender As Object, e As MouseEventArgs) Handles buttContactTech.MouseDown
        ' Nothing is shown until a location is selected and the live entry has contact text.
        ' Selected_Live_BB must index a valid Live_BB entry whenever Selected_Location is set.
        If Not IsNothing(Selected_Location) AndAlso Live_BB(Selected_Live_BB).LiveText(4) <> "" Then
            Dim cmContacts As New ContextMenu
            ' The split gives alternating ID and marker items. For example "101*(P-T)*202*(Prim)"
            ' becomes 101, (P-T), 202, (Prim), so even indexes hold IDs and the odd index after
            ' each holds its marker.
            Dim sList() As String = Live_BB(Selected_Live_BB).LiveText(4).Split("*")
            Dim x As Integer
            Dim y As Integer
            Dim s As String
            Dim newmenu As MenuItem
            Dim bFirst As Boolean

            'Primary Tech Contacts
            s = "(P-T)"
            ' bFirst is reset for each group, so every group gets its own header the first time it
            ' finds a match.
            bFirst = False
            x = 0
            ' x moves two at a time so it always lands on an ID, and sList(x + 1) is that ID's
            ' marker.
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    ' The ID is searched from index 1 of Personnel_OLD_LIST upward. An ID with no
                    ' matching person adds nothing to any group.
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' The person goes in this group only if they are not a locksmith and
                            ' their marker is exactly "(P-T)". With the example pairs, 101 is
                            ' accepted here if not a locksmith, while 202 is rejected because its
                            ' marker is "(Prim)".
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then
                                ' The header is a plain item with no handler, added just before
                                ' the first person so an empty group shows no header.
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Tech Contacts")
                                    bFirst = True
                                End If
                                ' The submenu caption is the person's name followed by their ID in
                                ' brackets, which tells apart people who share a name.
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                ' Each number line is added only when that number is filled, so a
                                ' person with no numbers shows just the Message item.
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                ' Only the Message item is wired to a handler. The number lines
                                ' have none, so clicking them does nothing.
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                ' Blanking the consumed ID makes every later pass skip this pair,
                                ' so a pair appears in at most one group even if the same ID is
                                ' listed again.
                                sList(x) = ""
                            Else
                                ' When the ID is found but the marker or job title does not fit,
                                ' the search for it stops and the pair stays for a later group.
                                ' With the example, 202 is left for the "(Prim)" pass.
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            ' "-" makes a separator line in a WinForms menu. It is added only after a group that
            ' added people.
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Tech Contacts
            s = "(S-T)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Same rule as the first pass but for the "(S-T)" marker. Pairs
                            ' already taken by the primary pass were blanked and are skipped.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Tech Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Primary Contacts
            s = "(Prim)" 'Responder Type Client Location
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Primary and secondary contact groups check only the marker, so
                            ' people of any job title, locksmiths included, can appear in them.
                            If sList(x + 1) = s Then 'look for type Client Location
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Contacts
            s = "(Sec)" 'Responder Type others
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Pairs still unused after the earlier passes and marked "(Sec)" are
                            ' listed here regardless of job title.
                            If sList(x + 1) = s Then 'look for others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Last Resort Contacts
            s = "(LCR)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' The last group again leaves out locksmiths, like the tech groups,
                            ' and takes pairs marked "(LCR)".
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then 'look for type others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Last Resort Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst = True Then cmContacts.MenuItems.Add("-")

            ' The menu opens at the mouse position relative to the clicked button.
            cmContacts.Show(sender, e.Location)
            ' Dispose is queued with BeginInvoke rather than called at once, so it runs after the
            ' current message is done and a clicked item can still run its handler on a live menu.
            BeginInvoke(New MethodInvoker(AddressOf cmContacts.Dispose))
        End If
    End Sub
    ''' <summary>
    ''' Same five-pass menu as the tech button, but the first two groups use the "(P-LS)" and
    ''' "(S-LS)" markers. The title filter is reversed: people whose job title is Tech are left out
    ''' instead of locksmiths.
    ''' </summary>
    Private Sub buttContactLocksmith_MouseDown(sender As Object, e As MouseEventArgs) Handles buttContactLocksmith.MouseDown
        If Not IsNothing(Selected_Location) AndAlso Live_BB(Selected_Live_BB).LiveText(4) <> "" Then
            Dim cmContacts As New ContextMenu
            Dim sList() As String = Live_BB(Selected_Live_BB).LiveText(4).Split("*")
            Dim x As Integer
            Dim y As Integer
            Dim s As String
            Dim newmenu As MenuItem
            Dim bFirst As Boolean

            'Primary Locksmith Contacts
            s = "(P-LS)" 'Responder Type Primary Locksmith
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Accepted only if the person is not a Tech and the marker is exactly
                            ' "(P-LS)". A locksmith listed with a tech marker is never shown in
                            ' this menu's first two groups.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Locksmith Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Locksmith Contacts
            s = "(S-LS)" 'Responder Type Secondary Locksmith
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' A pair marked "(S-LS)" for a non-Tech lands here unless the primary
                            ' pass already blanked it.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Locksmith Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Primary Contacts
            s = "(Prim)" 'Responder Type Client Location
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' As in the tech menu, primary contacts are matched on the marker
                            ' alone, with no job-title filter.
                            If sList(x + 1) = s Then 'look for type Client Location
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Contacts
            s = "(Sec)" 'Responder Type others
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Secondary contacts likewise ignore job title, so the same "(Sec)"
                            ' people appear in both menus.
                            If sList(x + 1) = s Then 'look for others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Last Resort Contacts
            s = "(LCR)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' The last-resort group here leaves out Techs, the mirror of the tech
                            ' menu's last-resort rule.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then 'look for type others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Last Resort Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst = True Then cmContacts.MenuItems.Add("-")

            ' Shown at the click point, and disposed later through the message queue for the same
            ' reason as the tech menu.
            cmContacts.Show(sender, e.Location)
            BeginInvoke(New MethodInvoker(AddressOf cmContacts.Dispose))
        End If
    End Sub
    ''' <summary>
    ''' Model choices are checked only once four year digits have been typed into the focused box.
    ''' Text set from code, such as by the tow paste, does not trigger the check.
    ''' </summary>
    Private Sub txtCarYear_TextChanged(sender As Object, e As EventArgs) Handles txtCarYear.TextChanged
        If txtCarYear.Focused AndAlso txtCarYear.Text.Length = 4 Then
            Check_Model_Selection()
            Refresh__Screen()
        End If
    End Sub
    ''' <summary>
    ''' Counts active calls at the selected location that are not on site and are not locksmith
    ''' calls. For example, three active calls there, one on site and one a locksmith call, give 1.
    ''' </summary>
    Private Function Other__Get_CallCount() As Integer
        Dim i As Integer
        For Each objCall As IDSS.Calls.Call__Detail In IDSS.Calls.Mgr.Active_Call__List()
            ' Selected_Location must be set before this is called, since its Loc_ID is read for
            ' every call.
            If Not objCall.Status = Pulsar_Call_Screen.Call_Status.On_Site AndAlso objCall.Loc_ID = Selected_Location.Loc_ID Then
                If objCall.is_Locksmith() = False Then
                    i += 1
                End If
            End If
        Next
        Return i
    End Function
    ''' <summary>
    ''' Looks up the callback number in a browser tab.
    ''' </summary>
    Private Sub buttPhoneLookupA_Click(sender As Object, e As EventArgs) Handles buttPhoneLookupA.Click
        Lookup_PhoneNumber()
    End Sub
    ''' <summary>
    ''' Builds a reverse-phone search address from the callback text and loads it in the form's
    ''' browser tab.
    ''' </summary>
    Private Sub Lookup_PhoneNumber()
        Try
            Navigate_To_This("http://www.whitepages.com/5116/search/ReversePhone?phone=" + txtCallBack.Text)
            ' The caption changes only if Navigate_To_This returns without throwing. On an exception
            ' the caption keeps its previous text and a message is shown.
            tpBrowser.Text = "Web - Loading"
        Catch ex As Exception
            ' A failed navigation is reported to the user instead of escaping the click handler.
            MessageBox.Show("The phone lookup could not be opened: " & ex.Message, "Phone Lookup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Accepting a schedule marks the call as scheduled for the picker's time and clears the
    ''' call-required state, hiding that button and resetting its colour.
    ''' </summary>
    Private Sub buttSch_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSch_Accept.Click
        Schedule_Call = True
        Scheduled_Time = dtpSch.Value
        Call_Required = False
        buttCallRequired.Visible = False
        buttCallRequired.BackColor = Color.LightYellow

        buttScheduleCall.BackColor = Color.Honeydew
        ' The button is widened so the longer date-and-time text fits.
        buttScheduleCall.Width = 240
        ' The date part and the short time string are joined with a space. The Date value is
        ' turned into text without its midnight time.
        buttScheduleCall.Text = "Scheduled: " & Scheduled_Time.Date & " " & Scheduled_Time.ToShortTimeString

    End Sub

    ''' <summary>
    ''' Opens the location-details dialog modally, filled with the current business, extra info and
    ''' vehicle location.
    ''' </summary>
    Private Sub buttVLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttVLoc.Click
        Dim frm As New frm_CallScreen_LocInfo

        frm.StartPosition = FormStartPosition.CenterScreen

        frm.sBusiness = txtBusiness.Text
        frm.sExtraInfo = txtExtra.Text
        frm.cmbVehLoc.Text = cmbVehLoc.Text

        frm.ShowDialog()

        ' Values come back only if the dialog was accepted; cancelling leaves the screen
        ' untouched.
        If frm.Accepted Then
            txtBusiness.Text = frm.sBusiness
            txtExtra.Text = frm.sExtraInfo
            txtMeetAt.Text = frm.Saved_Info
            ' After an accepted edit the saved meeting text replaces the vehicle-location combo,
            ' so txtMeetAt is shown in its place.
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        End If

        frm.Close()

    End Sub

    Private Sub buttConfirmFax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttConfirmFax.Click

    End Sub

    ''' <summary>
    ''' Picking an account prompt entry copies it into the account box, except for the "*Core
    ''' Market*" entry, which changes nothing. The prompt panel closes either way.
    ''' </summary>
    Private Sub cmbAccPrompt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccPrompt.SelectedIndexChanged
        If cmbAccPrompt.Text <> "*Core Market*" Then
            cmbAccount.Text = cmbAccPrompt.Text
        End If
        pAccountPrompt.Visible = False

    End Sub

    ''' <summary>
    ''' Filter changes refresh the sub-area list only when the user made them in the focused combo.
    ''' Selections set from code are ignored.
    ''' </summary>
    Private Sub cmbFilter_SubArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_SubArea.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        ' Focus goes back to the area box so typing can go on after choosing a filter.
        txtArea.Focus()
    End Sub

    ''' <summary>
    ''' Same focus-guarded refresh as the other filter combos.
    ''' </summary>
    Private Sub cmbFilter_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_Location.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()

    End Sub

    ''' <summary>
    ''' Same focus-guarded refresh as the other filter combos.
    ''' </summary>
    Private Sub cmbFilter_AreaType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_AreaType.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()

    End Sub

    ''' <summary>
    ''' Same focus-guarded refresh as the other filter combos.
    ''' </summary>
    Private Sub cmbFilter_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_State.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()
    End Sub

    ''' <summary>
    ''' Fills the call from a tow job copied to the clipboard, reading one line at a time. iLine is
    ''' the index of the next label expected. A line is used only if it holds that label, so labels
    ''' must come in the fixed order Job through Call From Location, and unexpected lines are
    ''' skipped.
    ''' </summary>
    Private Sub buttTowPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttTowPaste.Click
        Dim iLine As Byte
        Dim haveAddress2 As Boolean
        ' The whole clipboard text is read once. The loop ends only when Tow becomes empty, so
        ' CutIt must remove the line it returns from Tow.
        Dim Tow As String = Clipboard.GetText
        Dim sLine As String
        haveAddress2 = False

        iLine = 0

        While Tow <> ""

            ' Each value is taken from the label's length onward, so the label is expected at the
            ' start of the trimmed line, even though IndexOf finds it anywhere. One space is put
            ' back after trimming so a label whose value is empty still matches.
            sLine = CutIt(Tow, vbNewLine).Trim & " "

            ' The Job line is only a marker that starts the sequence; nothing is taken from it.
            If iLine = 0 And sLine.IndexOf("Job: ") > -1 Then
                iLine += 1

            ElseIf iLine = 1 And sLine.IndexOf("Job Description:") > -1 Then
                ' The description replaces txtExtra. Every later optional field is added to it as
                ' a new line.
                txtExtra.Text = sLine.Substring("Job Description: ".Length).Trim
                iLine += 1

            ElseIf iLine = 2 And sLine.IndexOf("Address 1: ") > -1 Then
                ' Example: "Address 1: 12 Main St " cut after 11 characters and trimmed gives "12
                ' Main St".
                txtAddress.Text = sLine.Substring("Address 1: ".Length).Trim
                iLine += 1

            ElseIf iLine = 3 And sLine.IndexOf("Address 2: ") > -1 Then
                iLine += 1
                ' Optional values are skipped when they read N/A in any letter case.
                If sLine.Substring("Address 2: ".Length).Trim.ToUpper <> "N/A" Then
                    txtAddress.Text &= " " & sLine.Substring("Address 2: ".Length).Trim
                End If

            ElseIf iLine = 4 And sLine.IndexOf("City: ") > -1 Then
                iLine += 1
                ' The city goes into the area box that the filter combos send focus back to.
                txtArea.Text = sLine.Substring("City: ".Length).Trim

            ElseIf iLine = 5 And sLine.IndexOf("Cross Street 1: ") > -1 Then
                iLine += 1
                txtCross1.Text = sLine.Substring("Cross Street 1: ".Length).Trim

            ElseIf iLine = 6 And sLine.IndexOf("Cross Street 2: ") > -1 Then
                iLine += 1
                txtCross2.Text = sLine.Substring("Cross Street 2: ".Length).Trim

            ElseIf iLine = 7 And sLine.IndexOf("Call Box: ") > -1 Then
                iLine += 1
                ' Call box, landmark, mile marker and driver location are each added to txtExtra
                ' under a short prefix when present.
                If sLine.Substring("Call Box: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "CallBox: " & sLine.Substring("Call Box: ".Length).Trim
                End If

            ElseIf iLine = 8 And sLine.IndexOf("Landmark: ") > -1 Then
                iLine += 1
                If sLine.Substring("Landmark: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Landmark: " & sLine.Substring("Landmark: ".Length).Trim
                End If

            ElseIf iLine = 9 And sLine.IndexOf("Mile Marker: ") > -1 Then
                iLine += 1
                If sLine.Substring("Mile Marker: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Mile Marker: " & sLine.Substring("Mile Marker: ".Length).Trim
                End If

            ElseIf iLine = 10 And sLine.IndexOf("Driver Location: ") > -1 Then
                iLine += 1
                If sLine.Substring("Driver Location: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "DriverLoc: " & sLine.Substring("Driver Location: ".Length).Trim
                End If

            ElseIf iLine = 11 And sLine.IndexOf("Year: ") > -1 Then
                iLine += 1
                ' Val keeps the leading number, so "Year: 2015" gives 2015 and a non-numeric year
                ' gives 0. The paste button has focus here, so the year box's text-changed check
                ' does not run.
                txtCarYear.Text = Val(sLine.Substring("Year: ".Length).Trim)

            ElseIf iLine = 12 And sLine.IndexOf("Color: ") > -1 Then
                iLine += 1
                ' Colour, make and model are set as combo text, so values not in their lists are
                ' still kept.
                cmbColor.Text = sLine.Substring("Color: ".Length).Trim

            ElseIf iLine = 13 And sLine.IndexOf("Make: ") > -1 Then
                iLine += 1
                cmbMake.Text = sLine.Substring("Make: ".Length).Trim

            ElseIf iLine = 14 And sLine.IndexOf("Model: ") > -1 Then
                iLine += 1
                cmbModel.Text = sLine.Substring("Model: ".Length).Trim
                haveAddress2 = True

            ElseIf iLine = 15 And sLine.IndexOf("License: ") > -1 Then
                iLine += 1
                If sLine.Substring("License: ".Length).Trim.ToUpper <> "N/A" Then
                    ' Plate, plate state, VIN and extra info are added to txtExtra only when not
                    ' N/A.
                    txtExtra.Text &= vbNewLine & "Plate: " & sLine.Substring("License: ".Length).Trim
                End If

            ElseIf iLine = 16 And sLine.IndexOf("State: ") > -1 Then
                iLine += 1
                If sLine.Substring("State: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Plate State: " & sLine.Substring("State: ".Length).Trim
                End If

            ElseIf iLine = 17 And sLine.IndexOf("VIN: ") > -1 Then
                iLine += 1
                If sLine.Substring("VIN: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Vin: " & sLine.Substring("VIN: ".Length).Trim
                End If

            ElseIf iLine = 18 And sLine.IndexOf("Additional Info: ") > -1 Then
                iLine += 1
                If sLine.Substring("Additional Info: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Extra: " & sLine.Substring("Additional Info: ".Length).Trim
                End If

            ElseIf iLine = 19 And sLine.IndexOf("Member's Name ") > -1 Then
                iLine += 1
                ' This label has no colon, so the cut starts right after "Member's Name ".
                txtCusName.Text = sLine.Substring("Member's Name ".Length).Trim

            ElseIf iLine = 20 And sLine.IndexOf("Call Back Phone Number: ") > -1 Then
                iLine += 1
                ' The callback number filled here is the one used by the phone lookup and copied
                ' by the complaint button.
                txtCallBack.Text = sLine.Substring("Call Back Phone Number: ".Length).Trim

            ElseIf iLine = 21 And sLine.IndexOf("Call From Location: ") > -1 Then
                iLine += 1
                If sLine.Substring("Call From Location: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Calling Location: " & sLine.Substring("Call From Location: ".Length).Trim
                End If

            End If
        End While

        ' The reminder is shown after every paste, even when no labels matched.
        MsgBox("don't forget to get the po!")

    End Sub

    Private Sub buttContactLocksmith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttContactLocksmith.Click

    End Sub

    ''' <summary>
    ''' Handler for every contact menu's Message item. It does not read which person was clicked and
    ''' only shows a notice.
    ''' </summary>
    Private Sub Contact_Message(ByVal sender As Object, ByVal e As EventArgs)

        MsgBox("This feature can not be used yet", MsgBoxStyle.OkOnly, "")
    End Sub

    Private Sub txtRequirements_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequirements.MouseEnter
        ' The requirements box grows while the pointer is over it so all its text can be read.
        txtRequirements.Size = New Size(544, 172)
    End Sub

    Private Sub txtRequirements_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequirements.MouseLeave
        ' On leaving, it goes back to a single-line height at the same width.
        txtRequirements.Size = New Size(544, 20)
    End Sub

    Private Sub txtCallID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCallID.TextChanged

    End Sub

    Private Sub cmbAdjPrice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdjPrice.SelectedIndexChanged
        ' Only a price choice made by the user redraws the screen. Values set from code do not.
        If cmbAdjPrice.Focused Then Refresh__Screen()
    End Sub

    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        ' The title takes the selected location's colours; until one is selected it keeps its own.
        If IsNothing(Selected_Location) Then Exit Sub
        ' The title is drawn with a colour derived from the location's back colour, together with
        ' its own back and fore colours.
        DrawFormGradient(e.Graphics, sender, Get_Location_Color(Selected_Location.Color_Back), Selected_Location.Color_Back, Selected_Location.Color_Fore)
    End Sub

    Private Sub buttComplaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttComplaint.Click
        If IsNothing(Selected_Location) Then Return
        ' The callback number goes on the clipboard so it can be pasted into the complaint.
        If txtCallBack.Text <> "" Then My.Computer.Clipboard.SetText(txtCallBack.Text)
        ' The complaint form is opened without a modal wait, so the call screen stays usable while
        ' it is filled in.
        Dim frm As New frm_Complaint_Form
        ' The form starts with this call's customer, location, vehicle and task.
        With frm
            .txtCustomerName.Text = txtCusName.Text
            .Selected_Location = Selected_Location
            ' The call's UID text is turned into the form's Call_UID so the complaint is tied to
            ' this call.
            .Call_UID = sGuid(txtCallUID.Text)
            .txtCarMake.Text = cmbMake.Text
            .txtCarModel.Text = cmbModel.Text
            .txtCarYear.Text = txtCarYear.Text
            ' The task comes from the screen's current detail instead of a control on this form.
            .txtTask.Text = Screen_Detail.Current_Task
        End With
        frm.Visible = True
    End Sub
End Class
