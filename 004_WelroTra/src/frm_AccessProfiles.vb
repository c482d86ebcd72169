' Lets the user browse the access profiles of one master account, see which access levels each
' includes, and create, duplicate, edit or delete profiles. The level grid is filled once at load.
' The profile grid is rebuilt by Refresh_Screen only after both the form has loaded and a master
' account has been supplied, through New_MA or the menu selector. Saves and deletes go out as
' requests through IDSS.WCF_Engine, and results come back on Connection__Response, which runs on
' the UI thread; only then is the Mgr_Access cache updated and the screen redrawn. isChangeMode
' and isNew, set by the New, Dup and Edit handlers, decide whether level clicks toggle ticks and
' which request Save sends.
Imports Janus.Windows.GridEX
Public Class frm_AccessProfiles
    Const FILE_TAG As String = "frm_AccessProfiles"
    ''' <summary>
    ''' The master account whose profiles are listed; Refresh_Screen reads its AutoNum, so it must
    ''' be set (isDataLoaded) before the profile grid is filled.
    ''' </summary>
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Together with isScreenLoaded this gates Refresh_Screen, so the grid fills on whichever of
    ''' Load and New_MA happens last.
    ''' </summary>
    Dim isDataLoaded As Boolean = False
    Dim isScreenLoaded As Boolean = False
    ''' <summary>
    ''' Captured after the level grid is built so Enable_Boxes can restore the row colour after edit
    ''' mode tints it.
    ''' </summary>
    Dim Default_Levels_Back_Color As Color
    ''' <summary>
    ''' True when Save should create a new profile; False when it should update Selected_AP.
    ''' </summary>
    Dim isNew As Boolean = False
    ''' <summary>
    ''' While True, clicks in the level grid toggle check boxes; otherwise they only highlight
    ''' profiles.
    ''' </summary>
    Dim isChangeMode As Boolean = False
    ''' <summary>
    ''' Passed as the requester id on every SendData call this form makes.
    ''' </summary>
    Dim my_id As Long = IDSS.Misc.Get_Special_ID

    Private Sub frm_AccessProfiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Removed again in FormClosing so a closed form no longer receives responses.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Me.Connection__Response

        ' Hidden columns carry data for code: ProfileID for lookups, isHighlighted for row
        ' colouring, and Profile holding the detail object for level checks. Grouping by Type puts
        ' system and master-account profiles under separate headers.
        gxProfiles.RootTable = New GridEXTable()
        gxProfiles.RootTable.Columns.Add("ProfileID").Visible = False
        gxProfiles.RootTable.Columns.Add("Title")
        gxProfiles.RootTable.Columns.Add("isSystem").Visible = False
        gxProfiles.RootTable.Columns.Add("isHighlighted").Visible = False
        gxProfiles.RootTable.Columns.Add("Profile").Visible = False
        gxProfiles.RootTable.Columns.Add("Description")
        gxProfiles.RootTable.Columns.Add("Type").Visible = False
        gxProfiles.RootTable.Groups.Add("Type")
        gxProfiles.RootTable.SortKeys.Add("Title")


        ' Levels are grouped by Category, so each record sits one level below a group header row;
        ' every loop here that walks GetRows then GetChildRows relies on that two-level shape.
        gxLevels.RootTable = New GridEXTable()
        gxLevels.RootTable.Columns.Add("Category").Visible = False
        gxLevels.RootTable.Columns.Add("Selected", ColumnType.CheckBox, EditType.CheckBox)
        gxLevels.RootTable.Columns.Add("Title")
        gxLevels.RootTable.Columns.Add("ID").Visible = False
        gxLevels.RootTable.Groups.Add("Category")
        gxLevels.RootTable.SortKeys.Add("Title")

        ' The level list does not depend on the master account, so it is built once and only its
        ' check boxes change later.
        For Each L In IDSS.Access.Mgr_Access.getAll_Access_Levels
            Dim r = gxLevels.AddItem
            r.BeginEdit()
            r.Cells("Category").Value = L.Category
            r.Cells("Selected").Value = False
            r.Cells("Title").Value = L.Title
            r.Cells("ID").Value = L.ID
            r.EndEdit()
        Next
        gxLevels.AutoSizeColumns()
        Default_Levels_Back_Color = gxLevels.RowFormatStyle.BackColor

        ' Refresh_Screen does nothing here if New_MA has not yet been called.
        isScreenLoaded = True
        Refresh_Screen()
    End Sub
    ''' <summary>
    ''' Called by the opener to set the master account; it may run before or after Load, and the
    ''' grid fills only once both have happened.
    ''' </summary>
    Friend Sub New_MA(SelectedMA As IDSS.Master_Account.Master_Account__Detail)

        Selected_MA = SelectedMA
        isDataLoaded = True
        SelectedMasterAccountToolStripMenuItem.Text = SelectedMA.Title
        Refresh_Screen()
    End Sub
    Private Sub Refresh_Screen()
        If isDataLoaded = True AndAlso isScreenLoaded = True Then
            ' Rebuilt from scratch from the Mgr_Access cache, so the grid reflects whatever the
            ' response handler last stored there.
            gxProfiles.ClearItems()
            For Each m In IDSS.Access.Mgr_Access.getAllProfiles(Selected_MA.AutoNum)
                Dim r = gxProfiles.AddItem
                r.BeginEdit()
                r.Cells("ProfileID").Value = m.AutoNum
                r.Cells("Title").Value = m.Title
                r.Cells("Description").Value = m.Description
                r.Cells("isSystem").Value = m.isSystemProfile
                ' Stores the detail object itself so gxLevels_MouseUp can read its Levels without
                ' another lookup.
                r.Cells("Profile").Value = m
                r.Cells("isHighlighted").Value = False
                If m.isSystemProfile = True Then
                    r.Cells("Type").Value = "Basic System Profiles"
                Else
                    r.Cells("Type").Value = "Master Account Profiles"
                End If
                r.EndEdit()
            Next
            gxProfiles.AutoSizeColumns()


        End If
    End Sub

    ''' <summary>
    ''' Rows flagged isHighlighted by gxLevels_MouseUp are painted light yellow; all other rows get
    ''' the level grid's saved default colour.
    ''' </summary>
    Private Sub gxProfiles_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxProfiles.FormattingRow
        If e.Row.RowType = RowType.Record Then
            Dim rec_ID As Integer = e.Row.Cells("ProfileID").Value
            If CBool(e.Row.Cells("isHighlighted").Value) Then
                e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.LightYellow}
            Else
                e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Default_Levels_Back_Color}
            End If

        End If
    End Sub

    ''' <summary>
    ''' Selecting a profile loads it from Mgr_Access into Selected_AP and shows its title,
    ''' description and ticked levels. Edit is enabled only for non-system profiles, but Dup is
    ''' enabled for both kinds.
    ''' </summary>
    Private Sub gxProfiles_MouseUp(sender As Object, e As MouseEventArgs) Handles gxProfiles.MouseUp
        If gxProfiles.SelectedItems.Count = 0 Then Exit Sub

        Dim AP = IDSS.Access.Mgr_Access.getProfile(gxProfiles.SelectedItems(0).GetRow.Cells("ProfileID").Value)
        If IsNothing(AP) Then Exit Sub

        Selected_AP = AP
        Refresh_Selected()
        ' Resets a pending two-click delete, so picking a profile cancels a "Confirm" left from
        ' before.
        buttDelete.Text = "Delete"


        Dim c_Menu As New ContextMenu
        c_Menu.MenuItems.Add(AP.Title)
        c_Menu.MenuItems.Add("-")

        If AP.isSystemProfile Then
            c_Menu.MenuItems.Add("Edit (System Profile)").Enabled = False
            buttEdit.Enabled = False
        Else
            buttEdit.Enabled = True
            c_Menu.MenuItems.Add("Edit")
        End If

        buttDup.Enabled = True


    End Sub
    ''' <summary>
    ''' The profile shown in the detail pane; Nothing means a blank pane, as after New, Dup or a
    ''' delete.
    ''' </summary>
    Dim Selected_AP As IDSS.Access.Access_Profile__Detail
    ''' <summary>
    ''' With no selection every level is unticked. Otherwise each level is ticked exactly when its
    ''' ID is in Selected_AP.Levels; for example, Levels {3, 7} ticks the rows with ID 3 and 7 and
    ''' clears all others.
    ''' </summary>
    Private Sub Refresh_Selected()

        If IsNothing(Selected_AP) = True Then
            txtDescription.Text = ""
            txtTitle.Text = ""

            ' Outer rows are the Category group headers; the records are their children.
            For Each Rr In gxLevels.GetRows
                For Each R In Rr.GetChildRows
                    If R.RowType = RowType.Record Then
                        R.BeginEdit()

                        R.Cells("Selected").Value = False


                        R.EndEdit()
                    End If
                Next
            Next
            Exit Sub
        End If


        txtDescription.Text = Selected_AP.Description
        txtTitle.Text = Selected_AP.Title

        For Each Rr In gxLevels.GetRows
            For Each R In Rr.GetChildRows
                If R.RowType = RowType.Record Then
                    Dim ID As Integer
                    R.BeginEdit()

                    ID = R.Cells("ID").Value
                    If Selected_AP.Levels.Contains(ID) Then
                        R.Cells("Selected").Value = True
                    Else
                        R.Cells("Selected").Value = False
                    End If


                    R.EndEdit()
                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Clears the selection and highlighting, then enters edit mode with isNew set so Save sends a
    ''' create request.
    ''' </summary>
    Private Sub NewProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewProfileToolStripMenuItem.Click, buttNewProfile.Click
        Selected_AP = Nothing
        Refresh_Selected()
        Highlight_Clear()

        isNew = True
        Enable_Boxes(True)
        isChangeMode = True
    End Sub

    ''' <summary>
    ''' Edit mode tints the inputs, enables Save and Cancel, and disables the profile grid so the
    ''' selection cannot change during an unsaved edit. Leaving it restores the colours saved at
    ''' load.
    ''' </summary>
    Private Sub Enable_Boxes(isEnable As Boolean)
        If isEnable = True Then
            txtDescription.ReadOnly = False
            txtTitle.ReadOnly = False

            txtDescription.BackColor = Color.MintCream
            gxLevels.BackColor = Color.MintCream
            txtTitle.BackColor = Color.MintCream
            gxLevels.RowFormatStyle.BackColor = Color.MintCream
            buttSave.Enabled = True
            buttSave.BackColor = Color.MintCream
            buttCancel.Enabled = True
            buttCancel.BackColor = Color.MistyRose
            gxProfiles.Enabled = False
            buttEdit.Enabled = False
            buttDelete.Enabled = False


        Else
            buttEdit.Enabled = True
            buttDelete.Enabled = True

            txtDescription.ReadOnly = True
            txtTitle.ReadOnly = True
            txtDescription.BackColor = SystemColors.Control
            gxLevels.BackColor = Default_Levels_Back_Color
            txtTitle.BackColor = SystemColors.Control
            gxLevels.RowFormatStyle.BackColor = Default_Levels_Back_Color
            buttSave.Enabled = False
            buttSave.BackColor = Color.WhiteSmoke
            buttCancel.Enabled = False
            buttCancel.BackColor = Color.WhiteSmoke
            gxProfiles.Enabled = True
        End If

    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged

    End Sub

    ''' <summary>
    ''' Keeps Selected_AP and the values shown; Save then sends one of the two update requests.
    ''' </summary>
    Private Sub buttEdit_Click(sender As Object, e As EventArgs) Handles buttEdit.Click
        If IsNothing(Selected_AP) = True Then Exit Sub
        isNew = False
        Highlight_Clear()

        Enable_Boxes(True)
        isChangeMode = True
    End Sub

    ''' <summary>
    ''' An empty or whitespace-only title is refused with a beep. Save stays disabled until the
    ''' response arrives, and the response handler re-enables it on failure.
    ''' </summary>
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        If String.IsNullOrEmpty(txtTitle.Text.Trim) Then
            txtTitle.Focus()
            Beep()
            Exit Sub
        End If

        If isNew = True Then

            ' MA_ID ties the new profile to the current master account. AutoNum is left unset
            ' here; the success response supplies it in Result_to_Long.
            Dim ap As New IDSS.Access.Access_Profile__Detail
            ap.Title = txtTitle.Text.Trim
            ap.Description = txtDescription.Text.Trim
            ap.MA_ID = Selected_MA.AutoNum
            ap.Levels = getSelected_Levels()

            IDSS.WCF_Engine.SendData(7220, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_id, {ap.Compile}, Nothing, Nothing)
            buttSave.Enabled = False
        Else
            'General Edit
            Dim ap As New IDSS.Access.Access_Profile__Detail
            ap.DeCompile(Selected_AP.Compile)
            ap.Title = txtTitle.Text.Trim
            ap.Description = txtDescription.Text.Trim
            Dim New_Levels = getSelected_Levels()

            'New Levels Check:
            Dim LevelUpdate_Flagged As Boolean = False
            ' A level change is any ticked ID missing from the stored list, or a different count.
            ' For example, stored {1,2} with ticked {1,2} sends the 7230 request, while ticked
            ' {1,3} or {1,2,5} sends 7240.
            For Each l In New_Levels
                If ap.Levels.Contains(l) = False Then
                    LevelUpdate_Flagged = True
                    Exit For
                End If
            Next
            ' The count check catches removals the loop cannot see, such as {1,2} reduced to {1}.
            If New_Levels.Count <> ap.Levels.Count Then LevelUpdate_Flagged = True

            If LevelUpdate_Flagged = True Then
                'New Levels or capacity changed
                ap.Levels.Clear()
                ap.Levels.AddRange(New_Levels.ToArray)
                IDSS.WCF_Engine.SendData(7240, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_id, {ap.Compile}, Nothing, Nothing)
            Else
                'No Levels or Capacity changes. OK to update TaD
                IDSS.WCF_Engine.SendData(7230, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_id, {ap.Compile}, Nothing, Nothing)
            End If

            buttSave.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Collects the IDs of ticked level records in grid order, walking the group headers and their
    ''' child records.
    ''' </summary>
    Private Function getSelected_Levels() As List(Of Integer)
        Dim L As New List(Of Integer)
        For Each Rr In gxLevels.GetRows
            For Each r In Rr.GetChildRows
                If r.RowType = RowType.Record Then
                    If r.Cells("Selected").Value = True Then
                        L.Add(r.Cells("ID").Value)
                    End If
                End If
            Next
        Next
        Return L
    End Function
    ''' <summary>
    ''' Leaves edit mode without reloading, so edited text and ticks stay on screen until another
    ''' profile is selected.
    ''' </summary>
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Enable_Boxes(False)
        isChangeMode = False
    End Sub

    Private Sub gxLevels_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxLevels.FormattingRow

    End Sub

    ''' <summary>
    ''' In edit mode, a click on a Category header sets all its records to the opposite of the first
    ''' record's value, and a click on a record toggles it. Any record click, in edit mode or not,
    ''' then highlights every profile whose Levels contain that level's ID.
    ''' </summary>
    Private Sub gxLevels_MouseUp(sender As Object, e As MouseEventArgs) Handles gxLevels.MouseUp

        If gxLevels.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Integer

        If isChangeMode = True Then
            'Check Master
            If gxLevels.SelectedItems.Item(0).GetRow.RowType = RowType.GroupHeader Then
                If gxLevels.SelectedItems.Item(0).GetRow.Children > 0 Then
                    Dim setTo As Boolean = False
                    Dim setToSet As Boolean = False
                    For Each r In gxLevels.SelectedItems.Item(0).GetRow.GetChildRows
                        If setToSet = False Then
                            ' The first child decides the direction: if it is unticked, all become
                            ' ticked; otherwise all become unticked.
                            setTo = If(r.Cells("Selected").Value = False, True, False)
                            setToSet = True
                        End If
                        r.BeginEdit()
                        r.Cells("Selected").Value = setTo
                        r.EndEdit()
                    Next

                End If




            End If

        End If

        If gxLevels.SelectedItems.Item(0).GetRow.RowType = RowType.Record Then ID = gxLevels.SelectedItems.Item(0).GetRow.Cells("ID").Value

        If gxLevels.SelectedItems.Item(0).GetRow.RowType = RowType.Record AndAlso isChangeMode = True Then
            gxLevels.SelectedItems.Item(0).GetRow.BeginEdit()
            gxLevels.SelectedItems.Item(0).GetRow.Cells("Selected").Value = (gxLevels.SelectedItems.Item(0).GetRow.Cells("Selected").Value = False)
            gxLevels.SelectedItems.Item(0).GetRow.EndEdit()
        End If


        If gxLevels.SelectedItems.Item(0).GetRow.RowType = RowType.Record Then
            ' Reads the Profile object stored in each row, so highlighting reflects the profiles
            ' as they were at the last Refresh_Screen.
            For Each Rr In gxProfiles.GetRows
                For Each r In Rr.GetChildRows
                    r.BeginEdit()
                    r.Cells("isHighlighted").Value = CType(r.Cells("Profile").Value, IDSS.Access.Access_Profile__Detail).Levels.Contains(ID)
                    r.EndEdit()

                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Unflags every profile row; FormattingRow then paints them all in the default colour.
    ''' </summary>
    Private Sub Highlight_Clear()
        For Each Rr In gxProfiles.GetRows
            For Each r In Rr.GetChildRows
                r.BeginEdit()
                r.Cells("isHighlighted").Value = False
                r.EndEdit()

            Next
        Next
    End Sub

    Private Sub frm_AccessProfiles_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Me.Connection__Response
    End Sub
    ''' <summary>
    ''' Each response is passed to Connection__Response__Action through Invoke so it runs on the
    ''' form's thread; any exception raised by the Invoke call is discarded.
    ''' </summary>
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each case matches the header of a request this form sends. On success the cache is updated,
    ''' edit mode ends and the profile grid is rebuilt; on failure the disabled button is re-enabled
    ''' and a message is shown. Responses with other headers are ignored.
    ''' </summary>
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header

            Case 7220
                ' A positive result is the new profile's AutoNum. The profile is rebuilt from the
                ' returned string r.s(0), added to the cache and made the selection.
                If r.Result_to_Long > 0 Then
                    isChangeMode = False
                    Dim A As New IDSS.Access.Access_Profile__Detail
                    A.DeCompile(r.s(0))
                    A.AutoNum = r.Result_to_Long
                    IDSS.Access.Mgr_Access.addProfile(A)
                    Selected_AP = A
                    Enable_Boxes(False)
                    Refresh_Screen()

                Else
                    buttSave.Enabled = True
                    MessageBox.Show("Failed to create profile")
                End If

            Case 7230
                If r.Result_to_Boolean = True Then
                    isChangeMode = False
                    Dim A As New IDSS.Access.Access_Profile__Detail
                    ' The returned profile goes to updateProfile_TaD, the path used when only
                    ' title and description changed; Refresh_Selected then redisplays Selected_AP.
                    A.DeCompile(r.s(0))
                    IDSS.Access.Mgr_Access.updateProfile_TaD(A)
                    Refresh_Selected()
                    Enable_Boxes(False)
                    Refresh_Screen()



                Else
                    buttSave.Enabled = True
                    MessageBox.Show("Failed to update profile")
                End If

            Case 7240
                If r.Result_to_Boolean = True Then
                    isChangeMode = False
                    Dim A As New IDSS.Access.Access_Profile__Detail
                    A.DeCompile(r.s(0))
                    ' The full profile, including its new Levels, goes to updateProfile.
                    IDSS.Access.Mgr_Access.updateProfile(A)
                    Refresh_Selected()
                    Enable_Boxes(False)
                    Refresh_Screen()

                Else
                    buttSave.Enabled = True
                    MessageBox.Show("Failed to update profile")
                End If
            Case 7250
                If r.Result_to_Boolean = True Then
                    isChangeMode = False
                    ' r.s(0) carries the deleted profile's AutoNum as text, converted with sInt.
                    IDSS.Access.Mgr_Access.deleteProfile(mod_General.sInt(r.s(0)))
                    Selected_AP = Nothing
                    Refresh_Selected()
                    Enable_Boxes(False)
                    Refresh_Screen()
                    buttDelete.Text = "Delete"
                Else
                    buttDelete.Enabled = True
                    MessageBox.Show("Failed to delete profile")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Delete takes two clicks: the first only relabels the button "Confirm", and the second sends
    ''' the request with the profile's AutoNum as text. The button stays disabled until the response
    ''' arrives.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Selected_AP) = True Then Exit Sub
        If buttDelete.Text = "Delete" Then
            buttDelete.Text = "Confirm"

        Else
            buttDelete.Enabled = False
            IDSS.WCF_Engine.SendData(7250, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_id, {CStr(Selected_AP.AutoNum)}, Nothing, Nothing)
            buttDelete.Text = "Delete"

        End If
    End Sub

    ''' <summary>
    ''' Keeps the shown description and ticks, appends " Dup" to the title, and clears Selected_AP,
    ''' so Save creates a new profile under the current master account. Edit and Delete exit early
    ''' until a profile is picked again.
    ''' </summary>
    Private Sub buttDup_Click(sender As Object, e As EventArgs) Handles buttDup.Click
        Selected_AP = Nothing
        txtTitle.Text &= " Dup"

        isNew = True
        Enable_Boxes(True)
        isChangeMode = True
    End Sub

    Private Sub SelectedMasterAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectedMasterAccountToolStripMenuItem.Click
        Dim M As New frm_Location_MA_Selection_Single(Per.mod_Per.Access_Levels.Location_Access_Profiles)
        ' The selector can return either a master account or a location. For a location, the
        ' master account is looked up from its Loc_ID. Yes (double-click) or OK (Accept) applies the pick.
        Dim Resp As DialogResult = M.ShowDialog
        If Resp = DialogResult.Yes OrElse Resp = DialogResult.OK Then
            If M.Selected_Type_Is_MA = True Then
                Selected_MA = M.Selected_MA
            Else
                Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(M.Selected_Loc.Loc_ID)
            End If

            ' Follows the same path as New_MA, so the profile grid is rebuilt for the newly chosen
            ' account.
            isDataLoaded = True
            SelectedMasterAccountToolStripMenuItem.Text = Selected_MA.Title
            Refresh_Screen()
        End If
    End Sub
End Class
