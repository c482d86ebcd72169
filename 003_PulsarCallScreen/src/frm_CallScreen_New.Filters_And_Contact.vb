' Handlers for the call screen form: scheduling a call, painting the title, opening the
' location-info and complaint forms, re-filtering sub-areas, filling call fields from pasted
' tow-job text, and building a staff contact menu. Selected_Location is shared by most of them. It
' indexes both Locs.Location and Live_BB, and the value 0 makes the complaint and contact handlers
' return at once. The filter, price and paste handlers write into the form's own controls and then
' hand off to Refresh__SubAreas or Refresh__Screen. The contact menu is rebuilt on every
' mouse-down from the location's live text, so nothing is kept between clicks.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Accepting a schedule makes the call scheduled rather than required: Call_Required is cleared
    ''' and its button hidden, while the schedule button keeps the chosen dtpSch time in its
    ''' caption.
    ''' </summary>
    Private Sub buttSch_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSch_Accept.Click
        Schedule_Call = True
        Scheduled_Time = dtpSch.Value
        Call_Required = False
        buttCallRequired.Visible = False
        buttCallRequired.BackColor = Color.LightYellow

        buttScheduleCall.BackColor = Color.Honeydew
        ' The button is widened to 240 because its caption now holds both a date and a time after
        ' the "Scheduled: " prefix.
        buttScheduleCall.Width = 240
        buttScheduleCall.Text = "Scheduled: " & Scheduled_Time.Date & " " & Scheduled_Time.ToShortTimeString

    End Sub


    ''' <summary>
    ''' The title label is filled with a gradient built from the selected location's back and fore
    ''' colours, so every repaint follows the current Selected_Location.
    ''' </summary>
    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        DrawFormGradient(e.Graphics, sender, Get_Location_Color(Locs.Location(Selected_Location).Color_Back), Locs.Location(Selected_Location).Color_Back, Locs.Location(Selected_Location).Color_Fore)
    End Sub

    ''' <summary>
    ''' Opens the location-info dialog modally with the current business, extra-info and
    ''' vehicle-location text. Fields are copied back only when the dialog reports Accepted, so
    ''' cancelling leaves the call screen unchanged.
    ''' </summary>
    Private Sub buttVLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttVLoc.Click
        Dim frm As New frm_CallScreen_LocInfo

        frm.StartPosition = FormStartPosition.CenterScreen

        frm.sBusiness = txtBusiness.Text
        frm.sExtraInfo = txtExtra.Text
        frm.cmbVehLoc.Text = cmbVehLoc.Text

        frm.ShowDialog()

        If frm.Accepted Then
            txtBusiness.Text = frm.sBusiness
            txtExtra.Text = frm.sExtraInfo
            txtMeetAt.Text = frm.Saved_Info
            ' After an accepted edit, the combined Saved_Info text takes the place of the
            ' vehicle-location combo on screen.
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        End If

        frm.Close()

    End Sub

    Private Sub buttConfirmFax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttConfirmFax.Click

    End Sub

    ''' <summary>
    ''' Opens the complaint form without blocking this screen, filled from the current call. Nothing
    ''' happens when no location is chosen. When the location's Interstates value is empty, the user
    ''' is told to fax the complaint to the office instead and no form opens.
    ''' </summary>
    Private Sub buttComplaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttComplaint.Click
        Dim frm As frm_Complaint_Form

        If Selected_Location = 0 Then Return
        If Locs.Location(Selected_Location).Interstates = "" Then
            MessageBox.Show("You need to write up this complaint and fax it to " & Locs.Location(Selected_Location).Office_Fax_Number, "Complaint", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        frm = New frm_Complaint_Form
        With frm
            .txtCustomerName.Text = txtCusName.Text
            ' The call-back number goes to the clipboard rather than into a field of the complaint
            ' form, and only when there is one to copy.
            If txtCallBack.Text <> "" Then My.Computer.Clipboard.SetText(txtCallBack.Text)
            .Selected_Location = Selected_Location
            .txtCarMake.Text = cmbMake.Text
            .txtCarModel.Text = cmbModel.Text
            .txtCarYear.Text = txtCarYear.Text
            .txtTask.Text = Screen_Detail.Current_Task
        End With

        frm.Visible = True

    End Sub

    ''' <summary>
    ''' Choosing any account other than the "*Core Market*" entry copies it into cmbAccount. The
    ''' prompt panel is hidden either way.
    ''' </summary>
    Private Sub cmbAccPrompt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccPrompt.SelectedIndexChanged
        If cmbAccPrompt.Text <> "*Core Market*" Then
            cmbAccount.Text = cmbAccPrompt.Text
        End If
        pAccountPrompt.Visible = False

    End Sub

    Private Sub cmbFilter_SubArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_SubArea.SelectedIndexChanged
        ' Only a selection the user makes while the combo has focus triggers a refresh. Selections
        ' set from code while focus is elsewhere are ignored, so filling or resetting the filters
        ' does not re-run Refresh__SubAreas for each combo. Focus then returns to txtArea. The
        ' three filter handlers below follow the same pattern.
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()
    End Sub

    Private Sub cmbFilter_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_Location.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()

    End Sub

    Private Sub cmbFilter_AreaType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_AreaType.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()

    End Sub

    Private Sub cmbFilter_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter_State.SelectedIndexChanged
        If Not DirectCast(sender, ComboBox).Focused Then Return
        Refresh__SubAreas()
        txtArea.Focus()
    End Sub

    ''' <summary>
    ''' Fills the call fields from a tow-job text block on the clipboard. iLine is the number of the
    ''' next label expected, from 0 ("Job: ") to 21 ("Call From Location: "). Each label is looked
    ''' for only at its own step, and a line that does not match is skipped without advancing iLine.
    ''' A missing or reworded label therefore stops every field after it from being read.
    ''' </summary>
    Private Sub buttTowPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttTowPaste.Click
        Dim iLine As Byte
        Dim haveAddress2 As Boolean
        Dim Tow As String = Clipboard.GetText
        Dim sLine As String
        haveAddress2 = False

        iLine = 0

        While Tow <> ""

            ' Each value is taken from the label's length onward, so the label is expected at the
            ' start of the trimmed line, even though IndexOf finds it anywhere. One space is put
            ' back after trimming so a label whose value is empty still matches.
            sLine = CutIt(Tow, vbNewLine).Trim & " "

            ' The "Job: " line is only recognised here, to start the sequence; its value is not
            ' stored.
            If iLine = 0 And sLine.IndexOf("Job: ") > -1 Then
                iLine += 1

            ElseIf iLine = 1 And sLine.IndexOf("Job Description:") > -1 Then
                ' The job description replaces txtExtra, and the later optional lines append to
                ' it. Example: "Job Description: Flat tire" becomes "Flat tire" after the
                ' 17-character label is cut and the value trimmed.
                txtExtra.Text = sLine.Substring("Job Description: ".Length).Trim
                iLine += 1

            ElseIf iLine = 2 And sLine.IndexOf("Address 1: ") > -1 Then
                ' Address 1 replaces txtAddress. A second address line is appended after a space
                ' unless it reads N/A in any letter case.
                txtAddress.Text = sLine.Substring("Address 1: ".Length).Trim
                iLine += 1

            ElseIf iLine = 3 And sLine.IndexOf("Address 2: ") > -1 Then
                iLine += 1
                If sLine.Substring("Address 2: ".Length).Trim.ToUpper <> "N/A" Then
                    txtAddress.Text &= " " & sLine.Substring("Address 2: ".Length).Trim
                End If

            ElseIf iLine = 4 And sLine.IndexOf("City: ") > -1 Then
                iLine += 1
                txtArea.Text = sLine.Substring("City: ".Length).Trim

            ElseIf iLine = 5 And sLine.IndexOf("Cross Street 1: ") > -1 Then
                iLine += 1
                txtCross1.Text = sLine.Substring("Cross Street 1: ".Length).Trim

            ElseIf iLine = 6 And sLine.IndexOf("Cross Street 2: ") > -1 Then
                iLine += 1
                txtCross2.Text = sLine.Substring("Cross Street 2: ".Length).Trim

            ElseIf iLine = 7 And sLine.IndexOf("Call Box: ") > -1 Then
                iLine += 1
                If sLine.Substring("Call Box: ".Length).Trim.ToUpper <> "N/A" Then
                    ' Optional values are added to txtExtra on new lines under short tags such as
                    ' "CallBox:". A value of N/A, in any case, is left out entirely.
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
                ' Val keeps only the leading number. "Year: 2014 " gives 2014, while a year of
                ' "N/A" gives 0, which then shows in txtCarYear.
                txtCarYear.Text = Val(sLine.Substring("Year: ".Length).Trim)

            ElseIf iLine = 12 And sLine.IndexOf("Color: ") > -1 Then
                iLine += 1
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
                ' This label has no colon, so the value is taken from the character right after
                ' "Member's Name ".
                txtCusName.Text = sLine.Substring("Member's Name ".Length).Trim

            ElseIf iLine = 20 And sLine.IndexOf("Call Back Phone Number: ") > -1 Then
                iLine += 1
                txtCallBack.Text = sLine.Substring("Call Back Phone Number: ".Length).Trim

            ElseIf iLine = 21 And sLine.IndexOf("Call From Location: ") > -1 Then
                iLine += 1
                If sLine.Substring("Call From Location: ".Length).Trim.ToUpper <> "N/A" Then
                    txtExtra.Text &= vbNewLine & "Calling Location: " & sLine.Substring("Call From Location: ".Length).Trim
                End If

            End If
        End While

        ' This reminder appears after every paste, even when no label was matched.
        MsgBox("don't forget to get the po!")

    End Sub

    Private Sub buttContactLocksmith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttContactLocksmith.Click

    End Sub

    ''' <summary>
    ''' Click handler attached to every "*Message ID*" item in the contact menu. Whichever person is
    ''' chosen, it only reports that messaging is not available.
    ''' </summary>
    Private Sub Contact_Message(ByVal sender As Object, ByVal e As EventArgs)

        MsgBox("This feature can not be used yet", MsgBoxStyle.OkOnly, "")
    End Sub

    Private Sub txtRequirements_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequirements.MouseEnter
        ' Hovering expands the requirements box to 172 pixels tall so its full text can be read.
        ' Leaving it shrinks the box back to 20, and the width stays 544 in both cases.
        txtRequirements.Size = New Size(544, 172)
    End Sub

    Private Sub txtRequirements_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequirements.MouseLeave
        txtRequirements.Size = New Size(544, 20)
    End Sub

    Private Sub txtCallID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCallID.TextChanged

    End Sub

    Private Sub cmbAdjPrice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdjPrice.SelectedIndexChanged
        ' The screen is recalculated only when the user changes the price adjustment, not when
        ' code sets it.
        If cmbAdjPrice.Focused Then Refresh__Screen()
    End Sub

    ''' <summary>
    ''' Builds and shows a context menu of contacts for the selected location on mouse-down. The
    ''' source is LiveText(4), laid out as "ID*rank*ID*rank…". There are five passes, each for one
    ''' rank and in a fixed order: (P-T), (S-T), (Prim), (Sec), (LCR). Each pass adds a caption when
    ''' it finds its first match, then one submenu per matched person listing the work, personal and
    ''' home numbers that are present, plus a message item. A separator follows every group that had
    ''' entries. For "A1*(P-T)*B2*(Prim)", A1 appears under Primary Tech Contacts and B2 under
    ''' Primary Contacts.
    ''' </summary>
    Private Sub buttContactTech_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttContactTech.MouseDown

        If Selected_Location = 0 Then Return

        ' An empty contact list shows no menu at all.
        If Live_BB(Selected_Location).LiveText(4) = "" Then Return

        Dim cm As New ContextMenu

        Dim contactArr_String As String = Live_BB(Selected_Location).LiveText(4)

        Dim contactArr() As String = contactArr_String.Split("*"c)

        Dim iP, iT As Integer

        Dim Flag_Valid As Boolean = False

        Dim MenuItem_PrimTech As MenuItem
        Dim MenuItem_SecTech As MenuItem
        Dim MenuItem_Prim As MenuItem
        Dim MenuItem_Sec As MenuItem
        Dim MenuItem_LCR As MenuItem

        Dim sRank As String

        sRank = "(P-T)"
        Flag_Valid = False

        ' Every ID needs a rank after it, because contactArr(iP + 1) is read whenever the ID matches a
        ' staff record.
        For iP = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(iP) <> "" Then
                ' Personnel is searched from index 1, so the entry at index 0 is never matched.
                For iT = 1 To Personnel.GetUpperBound(0)
                    If Personnel(iT).ID = contactArr(iP) Then
                        ' Staff whose job title is Locksmith are left out of the tech passes and
                        ' the last-resort pass.
                        If Personnel(iT).JobTitle = Per.Job_Titles.Locksmith Then Exit For
                        ' Exit For leaves contactArr(iP) in place, so a later pass can still claim this
                        ' entry.
                        If contactArr(iP + 1) <> sRank Then Exit For
                        If Not Flag_Valid Then
                            cm.MenuItems.Add("Primary Tech Contacts")
                            Flag_Valid = True
                        End If
                        MenuItem_PrimTech = New MenuItem(Personnel(iT).Per_Name & " (" & Personnel(iT).ID & ")")

                        If Personnel(iT).Contact_Work <> "" Then MenuItem_PrimTech.MenuItems.Add("Work: " & Personnel(iT).Contact_Work)
                        If Personnel(iT).Contact_Per <> "" Then MenuItem_PrimTech.MenuItems.Add("Per: " & Personnel(iT).Contact_Per)
                        If Personnel(iT).Contact_Home <> "" Then MenuItem_PrimTech.MenuItems.Add("Home: " & Personnel(iT).Contact_Home)
                        MenuItem_PrimTech.MenuItems.Add("*Message " & Personnel(iT).ID & "*", AddressOf Contact_Message)
                        cm.MenuItems.Add(MenuItem_PrimTech)
                        ' Blanking the ID marks the entry as used, so later passes skip it. It
                        ' also stops this inner loop from matching a second Personnel record with
                        ' the same ID, because the remaining comparisons are against an empty
                        ' string.
                        contactArr(iP) = ""
                    End If
                Next
            End If
        Next

        'cascading
        If Flag_Valid Then cm.MenuItems.Add("-")

        ' Same search as the primary tech pass, for the (S-T) rank under a "Secondary Tech
        ' Contacts" caption.
        sRank = "(S-T)"
        Flag_Valid = False

        For iP = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(iP) <> "" Then
                For iT = 1 To Personnel.GetUpperBound(0)
                    If Personnel(iT).ID = contactArr(iP) Then
                        If Personnel(iT).JobTitle = Per.Job_Titles.Locksmith Then Exit For
                        If contactArr(iP + 1) <> sRank Then Exit For
                        If Not Flag_Valid Then
                            cm.MenuItems.Add("Secondary Tech Contacts")
                            Flag_Valid = True
                        End If
                        MenuItem_SecTech = New MenuItem(Personnel(iT).Per_Name & " (" & Personnel(iT).ID & ")")

                        If Personnel(iT).Contact_Work <> "" Then MenuItem_SecTech.MenuItems.Add("Work: " & Personnel(iT).Contact_Work)
                        If Personnel(iT).Contact_Per <> "" Then MenuItem_SecTech.MenuItems.Add("Per: " & Personnel(iT).Contact_Per)
                        If Personnel(iT).Contact_Home <> "" Then MenuItem_SecTech.MenuItems.Add("Home: " & Personnel(iT).Contact_Home)
                        MenuItem_SecTech.MenuItems.Add("*Message " & Personnel(iT).ID & "*", AddressOf Contact_Message)
                        cm.MenuItems.Add(MenuItem_SecTech)
                        contactArr(iP) = ""
                    End If
                Next
            End If
        Next

        'cascading
        If Flag_Valid Then cm.MenuItems.Add("-")

        ' The (Prim) and (Sec) passes have no Locksmith check, so locksmiths can be listed under
        ' Primary or Secondary Contacts.
        sRank = "(Prim)"
        Flag_Valid = False

        For iP = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(iP) <> "" Then
                For iT = 1 To Personnel.GetUpperBound(0)
                    If Personnel(iT).ID = contactArr(iP) Then
                        If contactArr(iP + 1) <> sRank Then Exit For
                        If Not Flag_Valid Then
                            cm.MenuItems.Add("Primary Contacts")
                            Flag_Valid = True
                        End If
                        MenuItem_Prim = New MenuItem(Personnel(iT).Per_Name & " (" & Personnel(iT).ID & ")")

                        If Personnel(iT).Contact_Work <> "" Then MenuItem_Prim.MenuItems.Add("Work: " & Personnel(iT).Contact_Work)
                        If Personnel(iT).Contact_Per <> "" Then MenuItem_Prim.MenuItems.Add("Per: " & Personnel(iT).Contact_Per)
                        If Personnel(iT).Contact_Home <> "" Then MenuItem_Prim.MenuItems.Add("Home: " & Personnel(iT).Contact_Home)
                        MenuItem_Prim.MenuItems.Add("*Message " & Personnel(iT).ID & "*", AddressOf Contact_Message)
                        cm.MenuItems.Add(MenuItem_Prim)
                        contactArr(iP) = ""

                    End If
                Next
            End If
        Next

        'cascading
        If Flag_Valid Then cm.MenuItems.Add("-")

        sRank = "(Sec)"
        Flag_Valid = False

        For iP = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(iP) <> "" Then
                For iT = 1 To Personnel.GetUpperBound(0)
                    If Personnel(iT).ID = contactArr(iP) Then
                        If contactArr(iP + 1) <> sRank Then Exit For
                        If Not Flag_Valid Then
                            cm.MenuItems.Add("Secondary Contacts")
                            Flag_Valid = True
                        End If
                        MenuItem_Sec = New MenuItem(Personnel(iT).Per_Name & " (" & Personnel(iT).ID & ")")

                        If Personnel(iT).Contact_Work <> "" Then MenuItem_Sec.MenuItems.Add("Work: " & Personnel(iT).Contact_Work)
                        If Personnel(iT).Contact_Per <> "" Then MenuItem_Sec.MenuItems.Add("Per: " & Personnel(iT).Contact_Per)
                        If Personnel(iT).Contact_Home <> "" Then MenuItem_Sec.MenuItems.Add("Home: " & Personnel(iT).Contact_Home)
                        MenuItem_Sec.MenuItems.Add("*Message " & Personnel(iT).ID & "*", AddressOf Contact_Message)
                        cm.MenuItems.Add(MenuItem_Sec)
                        contactArr(iP) = ""
                    End If
                Next
            End If
        Next

        'cascading
        If Flag_Valid Then cm.MenuItems.Add("-")

        ' The last pass takes (LCR) entries and, like the tech passes, excludes locksmiths. An
        ' entry whose rank matches none of the five is never shown.
        sRank = "(LCR)"
        Flag_Valid = False

        For iP = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(iP) <> "" Then
                For iT = 1 To Personnel.GetUpperBound(0)
                    If Personnel(iT).ID = contactArr(iP) Then
                        If Personnel(iT).JobTitle = Per.Job_Titles.Locksmith Then Exit For
                        If contactArr(iP + 1) <> sRank Then Exit For
                        If Not Flag_Valid Then
                            cm.MenuItems.Add("Last Resort Contacts")
                            Flag_Valid = True
                        End If
                        MenuItem_LCR = New MenuItem(Personnel(iT).Per_Name & " (" & Personnel(iT).ID & ")")

                        If Personnel(iT).Contact_Work <> "" Then MenuItem_LCR.MenuItems.Add("Work: " & Personnel(iT).Contact_Work)
                        If Personnel(iT).Contact_Per <> "" Then MenuItem_LCR.MenuItems.Add("Per: " & Personnel(iT).Contact_Per)
                        If Personnel(iT).Contact_Home <> "" Then MenuItem_LCR.MenuItems.Add("Home: " & Personnel(iT).Contact_Home)
                        MenuItem_LCR.MenuItems.Add("*Message " & Personnel(iT).ID & "*", AddressOf Contact_Message)
                        cm.MenuItems.Add(MenuItem_LCR)
                        contactArr(iP) = ""
                    End If
                Next
            End If
        Next

        'cascading
        If Flag_Valid Then cm.MenuItems.Add("-")

        ' The menu opens at the mouse position relative to the button.
        cm.Show(sender, e.Location)
        ' Dispose is posted through BeginInvoke, so it runs after this mouse handler returns
        ' rather than while the menu is still being handled.
        BeginInvoke(New MethodInvoker(AddressOf cm.Dispose))
    End Sub


End Class
