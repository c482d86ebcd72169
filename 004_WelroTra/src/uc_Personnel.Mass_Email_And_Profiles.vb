' Supports the personnel screen's mass e-mail lists, access-profile assignment and personnel
' export. Mass_Email_Old reads the 1-based Personnel_OLD_LIST and splits qualifying addresses into
' up to eight batches in sEmailBox, which the buttE buttons later copy to the clipboard. The
' profile handlers read the Access_Lvls array through Fetch_Profile and Profile_Compare, and an
' empty Profile_Compare result is what marks a profile as assignable. Profile combo items pack a
' title and an ID separated by a long run of spaces, and every parser here locates that run by
' IndexOf, so the separator strings must stay consistent. Edits to profile rows or the tech colour
' end with Changes_Made.
Imports WelroTra.Per
Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl


    Private Sub Mass_Email_Old(ByVal oUpdate As Boolean)
        ' Clears slots 1 to 8 so a batch from an earlier run cannot be copied after a smaller run;
        ' slot 0 is never used.
        sEmailBox(1) = ""
        sEmailBox(2) = ""
        sEmailBox(3) = ""
        sEmailBox(4) = ""
        sEmailBox(5) = ""
        sEmailBox(6) = ""
        sEmailBox(7) = ""
        sEmailBox(8) = ""

        ' All batch buttons start hidden, and only slots that receive a batch below are shown
        ' again.
        buttE1.Visible = False
        buttE2.Visible = False
        buttE3.Visible = False
        buttE4.Visible = False
        buttE5.Visible = False
        buttE6.Visible = False
        buttE7.Visible = False
        buttE8.Visible = False

        Dim i As Integer
        Dim iTot As Integer = 0
        Dim sHold As String
        Dim sTemp As String = ""
        Dim stemp2 As String = ""
        Dim iTempTot As Integer

        iTempTot = 0

        ' The list is walked from 1, so element 0 is ignored.
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)

            If oUpdate Then
                If Personnel_OLD_LIST(i).Alert_Updates = False Then Continue For
            Else
                If Personnel_OLD_LIST(i).Alert_Emergency = False Then Continue For
            End If

            sHold = Personnel_OLD_LIST(i).Contact_Email
            If sHold.Contains("@") = True And sHold.Contains(".") = True Then
                ' iTempTot counts addresses, not people, so one person can add up to five.
                iTempTot += 1
                stemp2 = stemp2 & Personnel_OLD_LIST(i).Per_Name & "<" & sHold.Trim & ">;"
            End If
            If Personnel_OLD_LIST(i).OutBound_Used(1) = True Then
                If Personnel_OLD_LIST(i).OutBound(1).Contains("@") = True And Personnel_OLD_LIST(i).OutBound(1).Contains(".") = True Then
                    iTempTot += 1
                    stemp2 = stemp2 & Personnel_OLD_LIST(i).Per_Name & "<" & Personnel_OLD_LIST(i).OutBound(1).Trim & ">;"
                End If
            End If
            If Personnel_OLD_LIST(i).OutBound_Used(2) = True Then
                If Personnel_OLD_LIST(i).OutBound(2).Contains("@") = True And Personnel_OLD_LIST(i).OutBound(2).Contains(".") = True Then
                    iTempTot += 1
                    stemp2 = stemp2 & Personnel_OLD_LIST(i).Per_Name & "<" & Personnel_OLD_LIST(i).OutBound(2).Trim & ">;"
                End If
            End If
            If Personnel_OLD_LIST(i).OutBound_Used(3) = True Then
                If Personnel_OLD_LIST(i).OutBound(3).Contains("@") = True And Personnel_OLD_LIST(i).OutBound(3).Contains(".") = True Then
                    iTempTot += 1
                    stemp2 = stemp2 & Personnel_OLD_LIST(i).Per_Name & "<" & Personnel_OLD_LIST(i).OutBound(3).Trim & ">;"
                End If
            End If
            If Personnel_OLD_LIST(i).OutBound_Used(4) = True Then
                If Personnel_OLD_LIST(i).OutBound(4).Contains("@") = True And Personnel_OLD_LIST(i).OutBound(4).Contains(".") = True Then
                    iTempTot += 1
                    stemp2 = stemp2 & Personnel_OLD_LIST(i).Per_Name & "<" & Personnel_OLD_LIST(i).OutBound(4).Trim & ">;"
                End If
            End If

            ' A person's entries are added to the batch together, so one person's addresses are
            ' never split across two batches.
            sTemp = sTemp & stemp2
            stemp2 = ""

            ' A batch closes only after a whole person pushes the count past 4000, so it can
            ' exceed 4000 slightly. For example, at 3998 a person with five valid addresses gives
            ' 4003, and the batch closes with 4003.
            If iTempTot > 4000 Then

                iTot = iTot + 1
                ' Batches are capped at eight: a ninth close keeps iTot at 8 and re-labels button
                ' 8 instead of using a new slot.
                If iTot = 9 Then
                    iTot = iTot - 1
                End If

                Select Case iTot
                    Case 1
                        buttE1.Text = CStr(iTempTot)
                        buttE1.Visible = True
                    Case 2
                        buttE2.Text = CStr(iTempTot)
                        buttE2.Visible = True
                    Case 3
                        buttE3.Text = CStr(iTempTot)
                        buttE3.Visible = True
                    Case 4
                        buttE4.Text = CStr(iTempTot)
                        buttE4.Visible = True
                    Case 5
                        buttE5.Text = CStr(iTempTot)
                        buttE5.Visible = True
                    Case 6
                        buttE6.Text = CStr(iTempTot)
                        buttE6.Visible = True
                    Case 7
                        buttE7.Text = CStr(iTempTot)
                        buttE7.Visible = True
                    Case 8
                        buttE8.Text = CStr(iTempTot)
                        buttE8.Visible = True
                End Select

                sEmailBox(iTot) = sTemp

                ' At slot 8 the text and count are not reset, so every remaining address keeps
                ' accumulating into slot 8 and it is overwritten with the growing string at each
                ' close.
                If iTot <> 8 Then

                    iTempTot = 0
                    sTemp = ""
                End If
            End If

        Next
        ' Whatever is left after the loop becomes the next batch, or is merged into slot 8 once
        ' the cap is reached.
        iTot = iTot + 1
        If iTot = 9 Then
            iTot = iTot - 1
        End If

        Select Case iTot
            Case 1
                buttE1.Text = CStr(iTempTot)
                buttE1.Visible = True
            Case 2
                buttE2.Text = CStr(iTempTot)
                buttE2.Visible = True
            Case 3
                buttE3.Text = CStr(iTempTot)
                buttE3.Visible = True
            Case 4
                buttE4.Text = CStr(iTempTot)
                buttE4.Visible = True
            Case 5
                buttE5.Text = CStr(iTempTot)
                buttE5.Visible = True
            Case 6
                buttE6.Text = CStr(iTempTot)
                buttE6.Visible = True
            Case 7
                buttE7.Text = CStr(iTempTot)
                buttE7.Visible = True
            Case 8
                buttE8.Text = CStr(iTempTot)
                buttE8.Visible = True
        End Select

        ' The slot keeps the raw text with its trailing semicolon; only the clipboard copy below
        ' is trimmed.
        sEmailBox(iTot) = sTemp
        ' Only the final batch is copied straight away. The last ";" is removed, then double
        ' quotes and apostrophes are stripped before copying.
        If sTemp.Length > 0 Then
            sTemp = sTemp.Substring(0, sTemp.Length - 1)
            sTemp = sTemp.Replace(Chr(34), "")
            sTemp = sTemp.Replace("'", "")
            Clipboard.SetText(sTemp)
        End If
    End Sub


    ''' <summary>
    ''' The outage alert passes False, which in Mass_Email_Old's flag test selects the emergency
    ''' flag rather than the updates flag.
    ''' </summary>
    Private Sub buttAlert_Outage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttAlert_Outage.Click
        Mass_Email(False)
    End Sub


    Private Sub cmbProfiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProfiles.SelectedIndexChanged
        Try
            ' The Focused guard makes only a user's pick write back. Setting cmbProfiles.Text from
            ' lvProfiles_SelectedIndexChanged does not reach the row while the combo lacks focus.
            If cmbProfiles.Focused = False Then Exit Sub
            If lvProfiles.SelectedItems.Count = 0 Then Exit Sub

            ' The title is the text before the space run, trimmed. The ID is taken from four
            ' characters into the run and trimmed, which drops the rest of the item's longer
            ' separator. If the run is missing, IndexOf gives -1 and Substring throws; the empty
            ' Catch then leaves the row unchanged and skips Changes_Made.
            lvProfiles.SelectedItems(0).SubItems(2).Text = cmbProfiles.Text.Substring(0, cmbProfiles.Text.IndexOf("                                                                    ")).Trim
            lvProfiles.SelectedItems(0).SubItems(3).Text = cmbProfiles.Text.Substring(cmbProfiles.Text.IndexOf("                                                                    ") + 4).Trim

            Changes_Made()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refills both profile combos for the selected row. cmbProfiles gets profiles the user may
    ''' assign, and cmbProfile_NoAss gets profiles of the same owner location the user cannot fully
    ''' grant.
    ''' </summary>
    Private Sub lvProfiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvProfiles.SelectedIndexChanged
        If lvProfiles.SelectedItems.Count = 0 Then Exit Sub
        cmbProfiles.Enabled = True
        cmbAC_Cat.Enabled = True
        buttApplytoall.Enabled = True
        buttDisplay_Access.Enabled = True
        cmbProfile_NoAss.Enabled = True

        Dim i As Integer
        Dim j As Integer
        Dim iOption As Integer
        Dim iOwner As Double

        ' "Basic" maps to owner 0. Otherwise the owner is the ID_String of the location whose name
        ' matches cmbAC_Cat. If no name matches, iOwner stays 0, the same as "Basic". Val compares
        ' numerically, so "001" and "1.0" are the same owner.
        If cmbAC_Cat.Text = "Basic" Then
            iOwner = Val("000.0")
        Else
            For i = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(i).Loc_Name = cmbAC_Cat.Text Then
                    iOwner = Val(Locs.Location(i).ID_String)
                    Exit For
                End If
            Next
        End If


        Label124.Text = "Access Profile - " & lvProfiles.SelectedItems(0).Text
        ' iOption is the Access_Lvls index of the current user's profile for the row's location
        ' (SubItems(1)); 0 means the user has none there.
        iOption = Fetch_Profile(My_Settings.MeMe.Location_Access, lvProfiles.SelectedItems(0).SubItems(1).Text)
        cmbProfiles.Items.Clear()
        cmbProfile_NoAss.Items.Clear()

        ' Job title 100 is offered every profile of the owner without comparison, and the early
        ' exit skips the preselection at the end, so the row's current profile is not selected for
        ' them.
        If My_Settings.MeMe.JobTitle = 100 Then
            For i = 1 To Access_Lvls.GetUpperBound(0)
                If Val(Access_Lvls(i).Owner_Location) = iOwner Then
                    cmbProfiles.Items.Add(Access_Lvls(i).Title & "                                                                                                             " & Access_Lvls(i).ID)
                End If
            Next
            Exit Sub
        End If

        ' With no profile of their own, the user can assign nothing: every candidate goes to the
        ' no-assign list and cmbProfiles stays empty.
        If iOption = 0 Then
            For i = 1 To Access_Lvls.GetUpperBound(0)
                If Val(Access_Lvls(i).Owner_Location) = iOwner Then
                    cmbProfile_NoAss.Items.Add(Access_Lvls(i).Title & "                                                                                                             " & Access_Lvls(i).ID)
                End If
            Next
            Exit Sub
        End If


        For i = 1 To Access_Lvls.GetUpperBound(0)
            If Val(Access_Lvls(i).Owner_Location) = iOwner Then

                ' A candidate is assignable only when comparing the user's levels with its levels
                ' returns an empty string; any text returned sends it to the no-assign list.
                If Profile_Compare(Access_Lvls(iOption).Levels, Access_Lvls(i).Levels) = "" Then
                    cmbProfiles.Items.Add(Access_Lvls(i).Title & "                                                                                                             " & Access_Lvls(i).ID)
                Else
                    cmbProfile_NoAss.Items.Add(Access_Lvls(i).Title & "                                                                                                             " & Access_Lvls(i).ID)
                End If

            End If
        Next


        ' Preselects the first item containing the row's current title followed by 25 spaces. The
        ' trailing spaces stop "Admin" from matching "Administrator", but a title ending in the
        ' same words can still match first.
        If cmbProfiles.Items.Count <> 0 Then
            For i = 0 To cmbProfiles.Items.Count - 1
                If cmbProfiles.Items(i).ToString.IndexOf(lvProfiles.SelectedItems(0).SubItems(2).Text & "                         ") > -1 Then
                    cmbProfiles.Text = cmbProfiles.Items(i).ToString
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all eight batch buttons: the sender's Name picks the sEmailBox slot. The
    ''' copied text is the raw batch, still ending in ";".
    ''' </summary>
    Private Sub buttE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttE8.Click, buttE7.Click, buttE6.Click, buttE5.Click, buttE4.Click, buttE3.Click, buttE2.Click, buttE1.Click
        Dim s As String = DirectCast(sender, Button).Name

        If s = buttE1.Name Then
            Clipboard.SetText(sEmailBox(1))
        ElseIf s = buttE2.Name Then
            Clipboard.SetText(sEmailBox(2))
        ElseIf s = buttE3.Name Then
            Clipboard.SetText(sEmailBox(3))
        ElseIf s = buttE4.Name Then
            Clipboard.SetText(sEmailBox(4))
        ElseIf s = buttE5.Name Then
            Clipboard.SetText(sEmailBox(5))
        ElseIf s = buttE6.Name Then
            Clipboard.SetText(sEmailBox(6))
        ElseIf s = buttE7.Name Then
            Clipboard.SetText(sEmailBox(7))
        ElseIf s = buttE8.Name Then
            Clipboard.SetText(sEmailBox(8))
        End If
        Beep()
    End Sub

    Private Sub buttTechColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttTechColor.Click
        Dim dia As New ColorDialog
        If dia.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' Each RGB channel is clamped to 20..235, so white (255,255,255) becomes (235,235,235) and
        ' (0,128,255) becomes (20,128,235).
        Dim cTemp As Color = dia.Color
        If cTemp.R > 235 Then cTemp = Color.FromArgb(235, cTemp.G, cTemp.B)
        If cTemp.G > 235 Then cTemp = Color.FromArgb(cTemp.R, 235, cTemp.B)
        If cTemp.B > 235 Then cTemp = Color.FromArgb(cTemp.R, cTemp.G, 235)
        If cTemp.R < 20 Then cTemp = Color.FromArgb(20, cTemp.G, cTemp.B)
        If cTemp.G < 20 Then cTemp = Color.FromArgb(cTemp.R, 20, cTemp.B)
        If cTemp.B < 20 Then cTemp = Color.FromArgb(cTemp.R, cTemp.G, 20)
        buttTechColor.BackColor = cTemp
        Changes_Made()
    End Sub

    Private Sub cmbHideFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHideFilter.SelectedIndexChanged
        ' Refreshes only on a user's pick, not when the combo is changed from code.
        If cmbHideFilter.Focused = False Then Exit Sub
        Refresh_Personnel_List()
    End Sub

    Private Sub buttOldAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOldAccess.Click
        ' Toggles the two access panels so exactly one of them is visible after each click.
        If pOldAccess.Visible = False Then
            pOldAccess.Visible = True
            pNewAccess.Visible = False
        Else
            pOldAccess.Visible = False
            pNewAccess.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Picking a non-assignable profile still writes its title and ID to the selected row, then
    ''' lists the levels the user lacks for it. No row is changed when the user has no profile for
    ''' that location.
    ''' </summary>
    Private Sub cmbProfile_NoAss_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProfile_NoAss.SelectedIndexChanged
        If cmbProfile_NoAss.Focused = False Then Exit Sub
        If lvProfiles.SelectedItems.Count = 0 Then Exit Sub
        Dim iBaseACCss As Integer

        iBaseACCss = Fetch_Profile(My_Settings.MeMe.Location_Access, lvProfiles.SelectedItems(0).SubItems(1).Text)
        If iBaseACCss = 0 Then
            MessageBox.Show("You have no access.", "Check", MessageBoxButtons.OK)
            Exit Sub
        End If

        lvProfiles.SelectedItems(0).SubItems(2).Text = cmbProfile_NoAss.Text.Substring(0, cmbProfile_NoAss.Text.IndexOf("                                                                    ")).Trim
        lvProfiles.SelectedItems(0).SubItems(3).Text = cmbProfile_NoAss.Text.Substring(cmbProfile_NoAss.Text.IndexOf("                                                                    ") + 4).Trim

        Dim i As Integer
        For i = 1 To Access_Lvls.GetUpperBound(0)
            ' The item is found by rebuilding its full text with the same separator used when
            ' filling the combo; if the two separators differ, nothing matches and no message
            ' appears.
            If cmbProfile_NoAss.Text = Access_Lvls(i).Title & "                                                                                                             " & Access_Lvls(i).ID Then
                MessageBox.Show("You do not have the following access levels" & vbCrLf & Profile_Compare(Access_Lvls(iBaseACCss).Levels, Access_Lvls(i).Levels), "Access Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Applies the profile chosen in cmbProfiles to every row of lvProfiles. Job title 100 writes
    ''' every row directly. Other users write a row only when the chosen profile is assignable under
    ''' their own profile for that row's location. Rows where they have no profile, or where the
    ''' chosen profile is not assignable, keep their current values.
    ''' </summary>
    Private Sub buttApplytoall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttApplytoall.Click
        If lvProfiles.Items.Count = 0 Then Exit Sub
        If cmbProfiles.Text.IndexOf("                                                                    ") = -1 Then Exit Sub
        Dim lvItem As ListViewItem
        Dim j As Integer
        Dim iacrec As Integer
        Dim stitle As String
        Dim sid As String

        j = 0
        stitle = cmbProfiles.Text.Substring(0, cmbProfiles.Text.IndexOf("                                                                    ")).Trim
        sid = cmbProfiles.Text.Substring(cmbProfiles.Text.IndexOf("                                                                    ") + 4).Trim

        For Each lvItem In lvProfiles.Items
            If My_Settings.MeMe.JobTitle = 100 Then
                lvItem.SubItems(2).Text = stitle
                lvItem.SubItems(3).Text = sid
            Else
                iacrec = Fetch_Profile(My_Settings.MeMe.Location_Access, lvItem.SubItems(1).Text)

                If iacrec <> 0 Then
                    j = 0
                    ' j is incremented before use, so it covers 1 through the upper bound. When
                    ' the upper bound is 0 the loop body never runs.
                    Do Until j = Access_Lvls.GetUpperBound(0)
                        j += 1
                        ' The loop stops at the first entry matching the chosen title and ID,
                        ' whether or not it was assignable, so a later duplicate entry is never
                        ' considered.
                        If Profile_Compare(Access_Lvls(iacrec).Levels, Access_Lvls(j).Levels) = "" Then
                            If Access_Lvls(j).Title = stitle And Access_Lvls(j).ID = sid Then
                                lvItem.SubItems(2).Text = stitle
                                lvItem.SubItems(3).Text = sid
                                Exit Do
                            Else
                                Continue Do
                            End If
                        End If
                        If Access_Lvls(j).Title = stitle And Access_Lvls(j).ID = sid Then Exit Do
                    Loop
                End If
            End If
        Next
        Changes_Made()
    End Sub

    Private Sub buttFlagAccounted_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttFlagAccounted.Click

    End Sub

    Private Sub buttDisplay_Access_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttDisplay_Access.Click
        ' Looks up the chosen profile by title and ID and shows the result of comparing a fixed
        ' baseline string against its Levels. The same text goes to the clipboard. Nothing happens
        ' if no entry matches.
        If cmbProfiles.Text = "" Then Exit Sub
        If cmbProfiles.Text.IndexOf("                                                                    ") = -1 Then Exit Sub
        Dim stitle As String
        Dim sid As String
        stitle = cmbProfiles.Text.Substring(0, cmbProfiles.Text.IndexOf("                                                                    ")).Trim
        sid = cmbProfiles.Text.Substring(cmbProfiles.Text.IndexOf("                                                                    ") + 4).Trim

        Dim sPlus As String = "00000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
        Dim i As Integer
        Dim sReturn As String

        For i = 1 To Access_Lvls.GetUpperBound(0)
            If Access_Lvls(i).ID = sid And Access_Lvls(i).Title = stitle Then
                sReturn = Profile_Compare(sPlus, Access_Lvls(i).Levels)
                Clipboard.SetText(sReturn)
                MessageBox.Show(sReturn, "Display Access", MessageBoxButtons.OK)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' A left click exports every row of lvPersonnel; any other button exports only the checked
    ''' rows. Each row is matched to Personnel_OLD_LIST by name and ID. With no match the For loop
    ''' leaves i one past the upper bound, so the row is skipped.
    ''' </summary>
    Private Sub buttExportPer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttExportPer.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim lvPhoto As New ListView
            lvPhoto.Columns.Add("Employee")
            lvPhoto.Columns.Add("ID")
            lvPhoto.Columns.Add("Title")
            lvPhoto.Columns.Add("Has Login")
            lvPhoto.Columns.Add("Home #")
            lvPhoto.Columns.Add("Personal #")
            lvPhoto.Columns.Add("Work #")
            lvPhoto.Columns.Add("Device 1")
            lvPhoto.Columns.Add("Device 2")
            lvPhoto.Columns.Add("Device 3")
            lvPhoto.Columns.Add("Device 4")

            Dim lvItem As ListViewItem
            Dim lvHold As ListViewItem
            Dim i As Integer
            For Each lvItem In lvPersonnel.Items
                For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If lvItem.Text = Personnel_OLD_LIST(i).Per_Name And lvItem.SubItems(1).Text = Personnel_OLD_LIST(i).ID Then Exit For
                Next
                If i <= Personnel_OLD_LIST.GetUpperBound(0) Then
                    With Personnel_OLD_LIST(i)
                        lvHold = New ListViewItem
                        lvHold.Text = .Per_Name
                        ' The export shows Displayed_ID, while matching above uses ID.
                        lvHold.SubItems.Add(.Displayed_ID)
                        lvHold.SubItems.Add(Gen.Gen.Get_Title(.JobTitle))
                        ' "Has Login" is "No" only when Login_Name is the empty string.
                        lvHold.SubItems.Add(IIf(.Login_Name = "", "No", "Yes"))
                        lvHold.SubItems.Add(.Contact_Home)
                        lvHold.SubItems.Add(.Contact_Per)
                        lvHold.SubItems.Add(.Contact_Work)
                        lvHold.SubItems.Add(.OutBound(1))
                        lvHold.SubItems.Add(.OutBound(2))
                        lvHold.SubItems.Add(.OutBound(3))
                        lvHold.SubItems.Add(.OutBound(4))

                        lvPhoto.Items.Add(lvHold)
                    End With
                End If
            Next

            ' The unshown ListView built above is the only input to the export, under the name
            ' "Personnel".
            IDSS.Export_PHASEOUT.v2(lvPhoto, "Personnel", "", "")
        Else
            Dim lvPhoto As New ListView
            lvPhoto.Columns.Add("Employee")
            lvPhoto.Columns.Add("ID")
            lvPhoto.Columns.Add("Title")
            lvPhoto.Columns.Add("Has Login")
            lvPhoto.Columns.Add("Home #")
            lvPhoto.Columns.Add("Personal #")
            lvPhoto.Columns.Add("Work #")
            lvPhoto.Columns.Add("Device 1")
            lvPhoto.Columns.Add("Device 2")
            lvPhoto.Columns.Add("Device 3")
            lvPhoto.Columns.Add("Device 4")

            Dim lvItem As ListViewItem
            Dim lvHold As ListViewItem
            Dim i As Integer
            For Each lvItem In lvPersonnel.CheckedItems
                For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If lvItem.Text = Personnel_OLD_LIST(i).Per_Name And lvItem.SubItems(1).Text = Personnel_OLD_LIST(i).ID Then Exit For
                Next
                If i <= Personnel_OLD_LIST.GetUpperBound(0) Then
                    With Personnel_OLD_LIST(i)
                        lvHold = New ListViewItem
                        lvHold.Text = .Per_Name
                        lvHold.SubItems.Add(.Displayed_ID)
                        lvHold.SubItems.Add(Gen.Gen.Get_Title(.JobTitle))
                        lvHold.SubItems.Add(IIf(.Login_Name = "", "No", "Yes"))
                        lvHold.SubItems.Add(.Contact_Home)
                        lvHold.SubItems.Add(.Contact_Per)
                        lvHold.SubItems.Add(.Contact_Work)
                        lvHold.SubItems.Add(.OutBound(1))
                        lvHold.SubItems.Add(.OutBound(2))
                        lvHold.SubItems.Add(.OutBound(3))
                        lvHold.SubItems.Add(.OutBound(4))

                        lvPhoto.Items.Add(lvHold)
                    End With
                End If
            Next

            IDSS.Export_PHASEOUT.v2(lvPhoto, "Personnel", "", "")
        End If

    End Sub

End Class
