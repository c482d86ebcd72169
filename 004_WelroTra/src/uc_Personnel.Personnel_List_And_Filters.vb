' Fills the personnel list view from a filtered set of personnel records and handles a few field
' edits on the control. Refresh_Personnel__Thread copies a pending settings snapshot into the
' active one. It then passes each person through either a keyword match on indexed data or a chain
' of filters, and hands each accepted row to the UI thread. Two shared flags, Search__Stop and
' Search__ReStart, are checked before each person so a running search can be ended or restarted
' with new settings. Refresh_Personnel_List__OLD applies the same filters synchronously, reading
' the controls directly. The remaining handlers refresh on user filter changes, tidy phone fields
' and enable paging boxes.
Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Its Checked value is read directly by Refresh_Personnel_List__OLD; the threaded routine
    ''' reads the copied _cbCentex_Houston setting instead.
    ''' </summary>
    Friend WithEvents cbCentex_Houston As System.Windows.Forms.CheckBox

#Region "Refresh Personnel List"

    ''' <summary>
    ''' Every UI step goes through BeginInvoke followed at once by EndInvoke, so the calling thread
    ''' waits until the UI thread has finished that step before it goes on.
    ''' </summary>
    Private Sub Refresh_Personnel__Thread()

        '' THIS IS A SUB-ROUTINE

        Search__Stop = False
        ' Refresh_Personnel__Start runs once per call, above the restart label, so a restart does
        ' not repeat it.
        Dim TT = BeginInvoke(New MethodInvoker(AddressOf Refresh_Personnel__Start))
        EndInvoke(TT)

        ' Restart target: the flag is cleared and the pending settings are copied again. Settings
        ' changed during a search are therefore used from the start of a fresh pass, with the
        ' keyword list, reset and person list all rebuilt.
        cmb_Loop: Search__ReStart = False
        Search__Settings._cmbFilter_Location = Search__Settings__New._cmbFilter_Location
        Search__Settings._cmbFilter_MasterLoc = Search__Settings__New._cmbFilter_MasterLoc
        Search__Settings._txtFilter = Search__Settings__New._txtFilter
        Search__Settings._txtIDFilter = Search__Settings__New._txtIDFilter
        Search__Settings._txtFilterCenter = Search__Settings__New._txtFilterCenter
        Search__Settings._cbNoDispatchers = Search__Settings__New._cbNoDispatchers
        Search__Settings._txtHouseFilter = Search__Settings__New._txtHouseFilter
        Search__Settings._txtFilterEmail = Search__Settings__New._txtFilterEmail
        Search__Settings._cbMainCenters = Search__Settings__New._cbMainCenters
        Search__Settings._cbCentex_Houston = Search__Settings__New._cbCentex_Houston
        Search__Settings._cmbHideFilter = Search__Settings__New._cmbHideFilter
        Search__Settings._cmbFilter_Title = Search__Settings__New._cmbFilter_Title
        ' Only the keyword text is uppercased and trimmed up front. The other text filters are
        ' uppercased at each comparison, and the house filter is compared exactly.
        Search__Settings._txtEverythingSearch = Search__Settings__New._txtEverythingSearch.ToUpper.Trim

        Dim KeyWords As New List(Of String)
        Dim SearchKeyWords As Boolean
        Dim SearchWord As String
        Dim TempWork As ListViewItem
        ' Text made only of spaces trims to empty, so it turns keyword mode off rather than
        ' matching everyone.
        If String.IsNullOrEmpty(Search__Settings._txtEverythingSearch) Then
            SearchKeyWords = False
        Else
            SearchKeyWords = True
            ' Splitting on a single space leaves empty entries for runs of spaces; for example
            ' "SMITH  JOHN" gives "SMITH", "", "JOHN", and the empty entry is skipped, leaving two
            ' keywords.
            For Each Word In Search__Settings._txtEverythingSearch.Split(" ")
                If String.IsNullOrEmpty(Word) Then Continue For

                KeyWords.Add(Word)
            Next
        End If

        ' Reset runs after the settings copy and before any insert, including after every restart,
        ' so rows from an abandoned pass are not mixed with the new one.
        TT = BeginInvoke(New MethodInvoker(AddressOf Refresh_Personnel__Reset))
        EndInvoke(TT)

        Dim Location_Index As Integer
        ' Index 0 means no location filter, and the search starts at 1, so entry 0 is never
        ' matched. If no name matches, the For loop ends one past the upper bound (for example 6
        ' when the bound is 5), and the next line turns that into 0, disabling the filter.
        If Search__Settings._cmbFilter_Location = "*ALL*" Then
            Location_Index = 0
        Else
            For Location_Index = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(Location_Index).Loc_Name__Full = Search__Settings._cmbFilter_Location Then Exit For
            Next
            If Location_Index > Locs.Location.GetUpperBound(0) Then Location_Index = 0
        End If

        Dim Master_Location_Index As Integer
        ' Here an empty string, not "*ALL*", means no master location filter; an unmatched name
        ' falls back to 0 the same way.
        If String.IsNullOrEmpty(Search__Settings._cmbFilter_MasterLoc) Then
            Master_Location_Index = 0
        Else
            For Master_Location_Index = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(Master_Location_Index).Loc_Name__Full = Search__Settings._cmbFilter_MasterLoc Then Exit For
            Next
            If Master_Location_Index > Locs.Location.GetUpperBound(0) Then Master_Location_Index = 0
        End If

        Dim Personnel_List As List(Of IDSS.Personnel.Personnel__Detail)
        Personnel_List = IDSS.Personnel.Mgr.Build_List(False)

        For Each Person As IDSS.Personnel.Personnel__Detail In Personnel_List
            ' Exit Sub leaves Search_Active unchanged and does not call
            ' Refresh_Personnel__Finished.
            If Search__Stop Then Exit Sub
            ' GoTo leaves the For Each entirely. The person list is rebuilt from Build_List after
            ' the settings are copied again.
            If Search__ReStart Then GoTo cmb_Loop

            ' A blank display name is skipped in both modes, before any other test.
            If Person.Display_Name = "" Then Continue For

            ' Keyword mode bypasses every other filter, including the Lanmenix skip, the _MA_Forced
            ' location limit and cbOnlyAccess. Only a blank Display_Name is still skipped.
            If SearchKeyWords Then
                For Each Word In KeyWords
                    ' Every keyword must appear (AND). Contains is case-sensitive and the keywords
                    ' are uppercase, so only uppercase text in Indexed_Data can match.
                    If Not Person.Indexed_Data.Contains(Word) Then
                        ' GoTo is needed because Continue For here would only move the inner
                        ' keyword loop on, not skip the person.
                        GoTo Next_Person
                    End If
                Next

                ' Column order is name, ID, location names, employee ID, a blank column, displayed
                ' ID; both branches and the old routine build rows in this order.
                TempWork = New ListViewItem(Person.Display_Name)
                TempWork.SubItems.Add(Person.ID)
                TempWork.SubItems.Add(Build_Locs(Person.Location))
                TempWork.SubItems.Add(Person.Emp_ID)

                ' The first matching rule sets the colour. For example, job title 10 with a blank
                ' dispatch center is purple even when inactive, and an inactive person with a
                ' login is grey, not green; a person matching no rule keeps the default colour.
                If (Person.JobTitle = 10) And (Person.Dispatch_Center = "") Then
                    TempWork.BackColor = Drawing.Color.Purple
                ElseIf (Person.JobTitle = 31) And (Person.Dispatch_Center = "") Then
                    TempWork.BackColor = Drawing.Color.Purple
                ElseIf Person.Invisible = True Then
                    TempWork.BackColor = Drawing.Color.Lavender
                ElseIf Person.InActive Then
                    TempWork.BackColor = Drawing.Color.LightGray
                ElseIf Person.JobTitle = 90 Then
                    TempWork.BackColor = Drawing.Color.LightYellow
                ElseIf Person.JobTitle = 100 Then
                    TempWork.BackColor = Drawing.Color.LightCoral
                ElseIf Person.Login_Name <> "" Then
                    TempWork.BackColor = Drawing.Color.LightGreen
                End If

                ' The empty column keeps Displayed_ID at sub-item index 5.
                SearchWord = ""
                TempWork.SubItems.Add(SearchWord)

                TempWork.SubItems.Add(Person.Displayed_ID)
                '' INSERT # 1
                TT = BeginInvoke(New Refresh_Personnel__InsertDelegate(AddressOf Refresh_Personnel__Insert), TempWork)
                ' EndInvoke waits for the insert and rethrows any exception raised by
                ' Refresh_Personnel__Insert on the UI thread.
                EndInvoke(TT)

            Else
                If Person.ID = "Lanmenix" Then Continue For

                ' With _MA_Forced set, only people whose Master_Location_New is in the selected
                ' list are kept.
                If _MA_Forced AndAlso (Not Selected_MA.Loc_List.Contains(Person.Master_Location_New)) Then Continue For

                ' This test reads the checkbox itself, not the settings snapshot, so it is not
                ' fixed at the last copy.
                If cbOnlyAccess.Checked And (Person.Login_Name = "") Then Continue For

                '' NAME FILTER
                If Not Search__Settings._txtFilter = "" Then
                    ' Each filter below applies only when its setting is non-empty and ends the
                    ' person with Continue For. A person must pass them all, and most text tests
                    ' are case-insensitive substring matches.
                    If Not Person.Display_Name.ToUpper.Contains(Search__Settings._txtFilter.ToUpper) Then
                        Continue For
                    End If
                End If

                '' ID FILTER
                If Not Search__Settings._txtIDFilter = "" Then
                    ' The person passes if either Displayed_ID or ID contains the text; for
                    ' example "17" keeps someone whose Displayed_ID is "A17" even if ID lacks it.
                    If Not Person.Displayed_ID.ToUpper.Contains(Search__Settings._txtIDFilter.ToUpper) And Not Person.ID.ToUpper.Contains(Search__Settings._txtIDFilter.ToUpper) Then
                        Continue For
                    End If
                End If

                '' CENTER FILTER
                If Not Search__Settings._txtFilterCenter = "" Then
                    If Not Person.Dispatch_Center.ToUpper.Contains(Search__Settings._txtFilterCenter.ToUpper) Then
                        Continue For
                    End If
                End If

                '' NO DISPATCHER FILTER
                If (Search__Settings._cbNoDispatchers) And (Person.JobTitle = 10) Then Continue For
                ' With the box checked, job titles 10, 100, 31 and 11 are all dropped.
                If (Search__Settings._cbNoDispatchers) And (Person.JobTitle = 100) Then Continue For
                If (Search__Settings._cbNoDispatchers) And (Person.JobTitle = 31) Then Continue For
                If (Search__Settings._cbNoDispatchers) And (Person.JobTitle = 11) Then Continue For

                '' CENTEX & HOUSTON FILTER
                If (Search__Settings._cbCentex_Houston) Then
                    ' The person passes if the dispatch center contains either of the two names,
                    ' in any case.
                    If Not Person.Dispatch_Center.ToUpper.Contains("CENTEX") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("HOUSTON") Then
                        Continue For
                    End If
                End If

                '' MAIN CENTER FILTER
                If (Search__Settings._cbMainCenters) Then
                    ' This test accepts three names. With both checkboxes on, a person must pass
                    ' both tests, so the two-name set above governs.
                    If Not Person.Dispatch_Center.ToUpper.Contains("CENTEX") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("ACCUR") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("HOUSTON") Then
                        Continue For
                    End If
                End If

                '' STATUS FILTER
                If Not Search__Settings._cmbHideFilter = "" Then
                    ' Any other text matches no Case and hides nobody.
                    Select Case Search__Settings._cmbHideFilter
                        Case "Hide Invisible & Inactive"
                            If Person.InActive Then Continue For
                            If Person.Invisible Then Continue For
                        Case "Hide Invisible"
                            If Person.Invisible Then Continue For
                        Case "Hide Inactive"
                            If Person.InActive Then Continue For
                    End Select
                End If

                '' House FILTER
                If Not Search__Settings._txtHouseFilter = "" Then
                    ' This is an exact, case-sensitive comparison, unlike the substring tests
                    ' above.
                    If Not Person.House = Search__Settings._txtHouseFilter Then Continue For
                End If

                '' EMAIL FILTER
                If Not Search__Settings._txtFilterEmail = "" Then
                    ' OutBound indexes 1 to 4 are checked; the person is dropped only when none of
                    ' them contains the text. The non-short-circuit And evaluates all four every
                    ' time.
                    If (Person.OutBound(1).ToUpper.IndexOf(Search__Settings._txtFilterEmail.ToUpper) = -1) And
                       (Person.OutBound(2).ToUpper.IndexOf(Search__Settings._txtFilterEmail.ToUpper) = -1) And
                       (Person.OutBound(3).ToUpper.IndexOf(Search__Settings._txtFilterEmail.ToUpper) = -1) And
                       (Person.OutBound(4).ToUpper.IndexOf(Search__Settings._txtFilterEmail.ToUpper) = -1) Then Continue For
                End If

                '' TITLE FILTER
                If Not Search__Settings._cmbFilter_Title = "*ALL*" Then
                    ' The title text is turned into a job number by GetJob_Num and compared with
                    ' the person's JobTitle; "*ALL*" skips this test.
                    If Not IDSS.Personnel.Mgr.GetJob_Num(Search__Settings._cmbFilter_Title) = Person.JobTitle Then Continue For
                End If

                '' LOCATION FILTER
                If Location_Index > 0 Then
                    ' Person.Location can hold several location ID strings, each closed by "*";
                    ' the ID is matched between "*" marks, so location 2 does not match "12*".
                    If ("*" & Person.Location).IndexOf("*" & Locs.Location(Location_Index).ID_String & "*") = -1 Then Continue For
                End If

                '' MASTER LOCATION FILTER
                If Master_Location_Index > 0 Then
                    ' This test uses Master_Location against the entry's ID_Num, while the forced
                    ' limit above uses Master_Location_New.
                    If Person.Master_Location <> Locs.Location(Master_Location_Index).ID_Num Then Continue For
                End If

                TempWork = New ListViewItem(Person.Display_Name)
                TempWork.SubItems.Add(Person.ID)
                TempWork.SubItems.Add(Build_Locs(Person.Location))
                TempWork.SubItems.Add(Person.Emp_ID)

                If (Person.JobTitle = 10) And (Person.Dispatch_Center = "") Then
                    TempWork.BackColor = Drawing.Color.Purple
                ElseIf (Person.JobTitle = 31) And (Person.Dispatch_Center = "") Then
                    TempWork.BackColor = Drawing.Color.Purple
                ElseIf Person.Invisible Then
                    TempWork.BackColor = Drawing.Color.Lavender
                ElseIf Person.InActive Then
                    TempWork.BackColor = Drawing.Color.LightGray
                ElseIf Person.JobTitle = 90 Then
                    TempWork.BackColor = Drawing.Color.LightYellow
                ElseIf Person.JobTitle = 100 Then
                    TempWork.BackColor = Drawing.Color.LightCoral
                ElseIf Not Person.Login_Name = "" Then
                    TempWork.BackColor = Drawing.Color.LightGreen
                End If

                SearchWord = ""
                TempWork.SubItems.Add(SearchWord)

                TempWork.SubItems.Add(Person.Displayed_ID)

                '' INSERT # 2
                TT = BeginInvoke(New Refresh_Personnel__InsertDelegate(AddressOf Refresh_Personnel__Insert), TempWork)
                Try
                    ' If waiting for the insert throws, the routine ends quietly, without clearing
                    ' Search_Active or calling the finishing step.
                    EndInvoke(TT)
                Catch
                    Exit Sub
                End Try
            End If
Next_Person:
        Next

        TempWork = Nothing
        Location_Index = Nothing
        ' Search_Active is cleared only when a pass runs to the end of the list.
        Search_Active = False

        ' Invoke is synchronous, so this thread waits until Refresh_Personnel__Finished has run.
        Invoke(New MethodInvoker(AddressOf Refresh_Personnel__Finished))

    End Sub

    ''' <summary>
    ''' Filters synchronously on the calling thread, reading each control's current value. It has no
    ''' keyword mode and no stop or restart checks, and it adds rows directly between BeginUpdate
    ''' and EndUpdate.
    ''' </summary>
    Private Sub Refresh_Personnel_List__OLD()
        lvPersonnel.BeginUpdate()
        lvPersonnel.Items.Clear()

        ' When a forced selection is required but none is set, the list is left empty. EndUpdate
        ' is called before exiting to balance BeginUpdate.
        If (_MA_Forced) AndAlso (IsNothing(Selected_MA) = True) Then
            lvPersonnel.EndUpdate()
            Exit Sub
        End If

        Dim TempWork As ListViewItem

        Dim Location_Index As Integer
        ' Same lookup as the threaded routine: 0 means no filter, and an unmatched name falls back
        ' to 0.
        If cmbFilter_Location.Text = "*ALL*" Then
            Location_Index = 0
        Else
            For Location_Index = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(Location_Index).Loc_Name__Full = cmbFilter_Location.Text Then Exit For
            Next
            If Location_Index > Locs.Location.GetUpperBound(0) Then Location_Index = 0
        End If

        Dim Master_Location_Index As Integer
        If String.IsNullOrEmpty(cmbFilter_MasterLoc.Text) Then
            Master_Location_Index = 0
        Else
            For Master_Location_Index = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(Master_Location_Index).Loc_Name__Full = cmbFilter_MasterLoc.Text Then Exit For
            Next
            If Master_Location_Index > Locs.Location.GetUpperBound(0) Then Master_Location_Index = 0
        End If

        Dim Personnel_List As List(Of IDSS.Personnel.Personnel__Detail)
        Personnel_List = IDSS.Personnel.Mgr.Build_List(False)

        For Each Person As IDSS.Personnel.Personnel__Detail In Personnel_List
            If Person.ID = "Lanmenix" Then Continue For

            If (_MA_Forced) AndAlso (Not Selected_MA.Loc_List.Contains(Person.Master_Location_New)) Then Continue For

            If cbOnlyAccess.Checked = True And Person.Login_Name = "" Then Continue For

            ' Here the blank-name test comes after the first three skips, where the threaded
            ' routine tests it first; the result is the same.
            If Person.Display_Name = "" Then Continue For

            '' NAME FILTER
            If Not txtFilter.Text = "" Then
                If Not Person.Display_Name.ToUpper.Contains(txtFilter.Text.ToUpper) Then
                    Continue For
                End If
            End If

            '' ID FILTER
            If Not txtIDFilter.Text = "" Then
                If Not Person.Displayed_ID.ToUpper.Contains(txtIDFilter.Text.ToUpper) And Not Person.ID.ToUpper.Contains(txtIDFilter.Text.ToUpper) Then
                    Continue For
                End If
            End If

            '' CENTER FILTER
            If Not txtFilterCenter.Text = "" Then
                If Not Person.Dispatch_Center.ToUpper.Contains(txtFilterCenter.Text.ToUpper) Then
                    Continue For
                End If
            End If

            '' NO DISPATCHER FILTER
            If (cbNoDispatchers.Checked = True) And (Person.JobTitle = 10) Then Continue For
            If (cbNoDispatchers.Checked = True) And (Person.JobTitle = 100) Then Continue For
            If (cbNoDispatchers.Checked = True) And (Person.JobTitle = 31) Then Continue For
            If (cbNoDispatchers.Checked = True) And (Person.JobTitle = 11) Then Continue For

            '' CENTEX & HOUSTON FILTER
            If (cbCentex_Houston.Checked = True) Then
                If Not Person.Dispatch_Center.ToUpper.Contains("CENTEX") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("HOUSTON") Then
                    Continue For
                End If
            End If

            '' MAIN CENTER FILTER
            If (cbMainCenters.Checked = True) Then
                If Not Person.Dispatch_Center.ToUpper.Contains("CENTEX") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("ACCUR") AndAlso Not Person.Dispatch_Center.ToUpper.Contains("HOUSTON") Then
                    Continue For
                End If
            End If

            '' STATUS FILTER
            If Not cmbHideFilter.Text = "" Then
                Select Case cmbHideFilter.Text
                    Case "Hide Invisible & Inactive"
                        If Person.InActive Then Continue For
                        If Person.Invisible Then Continue For
                    Case "Hide Invisible"
                        If Person.Invisible Then Continue For
                    Case "Hide Inactive"
                        If Person.InActive Then Continue For
                End Select
            End If

            '' House FILTER
            If Not txtHouseFilter.Text = "" Then
                If Not Person.House = txtHouseFilter.Text Then Continue For
            End If

            '' EMAIL FILTER
            If Not txtFilterEmail.Text = "" Then
                If (Person.OutBound(1).ToUpper.IndexOf(txtFilterEmail.Text.ToUpper) = -1) And
                   (Person.OutBound(2).ToUpper.IndexOf(txtFilterEmail.Text.ToUpper) = -1) And
                   (Person.OutBound(3).ToUpper.IndexOf(txtFilterEmail.Text.ToUpper) = -1) And
                   (Person.OutBound(4).ToUpper.IndexOf(txtFilterEmail.Text.ToUpper) = -1) Then Continue For
            End If

            '' TITLE FILTER
            If Not cmbFilter_Title.Text = "*ALL*" Then
                If Not IDSS.Personnel.Mgr.GetJob_Num(cmbFilter_Title.Text) = Person.JobTitle Then Continue For
            End If

            '' LOCATION FILTER
            If Location_Index > 0 Then
                ' The same "*"-delimited match as the threaded routine, so ID 2 does not match
                ' "12*".
                If ("*" & Person.Location).IndexOf("*" & Locs.Location(Location_Index).ID_String & "*") = -1 Then Continue For
            End If

            '' MASTER LOCATION FILTER
            If Master_Location_Index > 0 Then
                If Person.Master_Location <> Locs.Location(Master_Location_Index).ID_Num Then Continue For
            End If

            TempWork = New ListViewItem(Person.Display_Name)
            TempWork.SubItems.Add(Person.ID)
            TempWork.SubItems.Add(Build_Locs(Person.Location))
            TempWork.SubItems.Add(Person.Emp_ID)

            If (Person.JobTitle = 10) And (Person.Dispatch_Center = "") Then
                TempWork.BackColor = Drawing.Color.Purple
            ElseIf (Person.JobTitle = 31) And (Person.Dispatch_Center = "") Then
                TempWork.BackColor = Drawing.Color.Purple
            ElseIf Person.Invisible Then
                TempWork.BackColor = Drawing.Color.Lavender
            ElseIf Person.InActive Then
                TempWork.BackColor = Drawing.Color.LightGray
            ElseIf Person.JobTitle = 90 Then
                TempWork.BackColor = Drawing.Color.LightYellow
            ElseIf Person.JobTitle = 100 Then
                TempWork.BackColor = Drawing.Color.LightCoral
            ElseIf Not Person.Login_Name = "" Then
                TempWork.BackColor = Drawing.Color.LightGreen
            End If

            Dim SearchWord As String = ""
            TempWork.SubItems.Add(SearchWord)

            TempWork.SubItems.Add(Person.Displayed_ID)

            ' Rows go straight into the list because this routine touches the control directly.
            lvPersonnel.Items.Add(TempWork)
        Next

        TempWork = Nothing
        Location_Index = Nothing
        ' EndUpdate must pair with BeginUpdate above or the list stays frozen; Refresh then
        ' repaints it.
        lvPersonnel.EndUpdate()
        lvPersonnel.Refresh()
    End Sub

    ''' <summary>
    ''' Lists the names of every location whose ID string appears between "*" marks in the person's Location.
    ''' Remove(0, 2) drops the leading ", ", so ", North, East" becomes "North, East". An empty
    ''' result stays empty.
    ''' </summary>
    Private Function Personnel_Locations(ByRef who As Integer) As String
        Dim Temp_String As String = ""

        ' Names come out in Locs.Location order, not in the order the IDs appear in the person's
        ' Location string; the person is read from Personnel_OLD_LIST at index who.
        For X = 1 To Locs.Location.GetUpperBound(0)
            ' InStr is 1-based and returns 0 when the text is absent, so > 0 means the delimited
            ' ID was found.
            If InStr("*" & Personnel_OLD_LIST(who).Location, "*" & Locs.Location(X).ID_String & "*") > 0 Then Temp_String = Temp_String & ", " & Locs.Location(X).Loc_Name
        Next
        If Not Temp_String = "" Then Temp_String = Temp_String.Remove(0, 2)

        Return Temp_String
    End Function

    Private Sub txtWorkNum_Leave(sender As Object, e As EventArgs) Handles txtWorkNum.Leave
        ' Runs on every Leave, even with no edit; the text is trimmed before Fix_PhoneNumber sees
        ' it.
        txtWorkNum.Text = Fix_PhoneNumber(Trim(txtWorkNum.Text))
    End Sub

    Private Sub txtHomeNum_Leave(sender As Object, e As EventArgs) Handles txtHomeNum.Leave
        txtHomeNum.Text = Fix_PhoneNumber(Trim(txtHomeNum.Text))
    End Sub

    Private Sub txtPerNum_Leave(sender As Object, e As EventArgs) Handles txtPerNum.Leave
        txtPerNum.Text = Fix_PhoneNumber(Trim(txtPerNum.Text))
    End Sub

    Private Sub cmbFilter_Title_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter_Title.SelectedIndexChanged
        ' Only a focused combo triggers a refresh, so changes made in code do not start one.
        If sender.Focused Then
            Refresh_Personnel_List()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both combos, and focus decides which one the user changed. Choosing a
    ''' location clears the master location, and choosing a master location resets location to
    ''' "*ALL*", so only one location filter is active. If that change raises this event again, the
    ''' focus test prevents a second refresh.
    ''' </summary>
    Private Sub cmbFilter_Location_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter_MasterLoc.SelectedIndexChanged, cmbFilter_Location.SelectedIndexChanged
        If cmbFilter_Location.Focused Then
            cmbFilter_MasterLoc.Text = ""
            Refresh_Personnel_List()
        ElseIf cmbFilter_MasterLoc.Focused Then
            cmbFilter_Location.Text = "*ALL*"
            Refresh_Personnel_List()
        End If
    End Sub

#End Region

#Region "Update Paging & Phone Numbers"
    ''' <summary>
    ''' One handler serves all four checkboxes and re-syncs all four text boxes each time, whichever
    ''' box changed.
    ''' </summary>
    Private Sub cbPageAUsed1_CheckedChanged(sender As Object, e As EventArgs) Handles cbPageAUsed1.CheckedChanged, cbPageAUsed2.CheckedChanged, cbPageAUsed3.CheckedChanged, cbPageAUsed4.CheckedChanged
        txtPaging1.Enabled = cbPageAUsed1.Checked
        txtPaging2.Enabled = cbPageAUsed2.Checked
        txtPaging3.Enabled = cbPageAUsed3.Checked
        txtPaging4.Enabled = cbPageAUsed4.Checked

        ' Only a focused sender, meaning a user click, calls Changes_Made; setting the boxes in
        ' code does not.
        If sender.focused Then
            Changes_Made()
        End If
    End Sub
#End Region

End Class
