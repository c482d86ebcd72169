Imports Janus.Windows.GridEX
Imports Newtonsoft.Json

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

#Region "Menus and boxes"
    ''' <summary>Unsaved changes (the save button is enabled by Changes_Made) are offered for saving.</summary>
    Private Sub frm_Pricing_Profile_v2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' If another handler has already cancelled the close, nothing more happens. The save
        ' button's Enabled state serves as the unsaved-changes flag, so no question is asked when
        ' it is off.
        If e.Cancel OrElse Not buttSaveChanges.Enabled Then Return
        ' Yes saves and then lets the form close. No closes without saving. Cancel sets e.Cancel
        ' so the form stays open with its changes intact.
        Select Case MessageBox.Show("Save the changes to " & Selected_PP.Title & "?", "Pricing Profile", MessageBoxButtons.YesNoCancel)
            Case DialogResult.Yes : Save_Changes()
            Case DialogResult.Cancel : e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' The three export items differ only in the grid and the caption they pass. Each uses the
    ''' profile title as the last argument.
    ''' </summary>
    Private Sub ExportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem1.Click
        Export_PHASEOUT.v2(gxSnapshot, "Pricing Snapshot", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem2.Click
        Export_PHASEOUT.v2(gxAna, "Pricing Analysis", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem3.Click
        Export_PHASEOUT.v2(gxAna_Dups, "Pricing Duplicates", Selected_PP.Title)
    End Sub

    Private Sub GlobalModsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalModsToolStripMenuItem.Click
        ' The panel's visibility is flipped first and the check mark then copies it, so the menu
        ' and the panel never disagree.
        pGlobalMods.Visible = Not pGlobalMods.Visible
        GlobalModsToolStripMenuItem.Checked = pGlobalMods.Visible
    End Sub

    Private Sub GuideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuideToolStripMenuItem.Click
        ' The text is fixed help for the analysis grids, shown only in a message box.
        MessageBox.Show("Not Assigned: models of the locksmith vehicle list that no group of this profile holds; a customer asking for one is referred to a locksmith." & vbCrLf & vbCrLf &
                        "Duplicates: models that more than one group holds for the same years; only one group can price them." & vbCrLf & vbCrLf &
                        "Right-click a row to add the model to a group or to change a group's year range.", "Analysis Guide")
    End Sub

    Private Sub AllToJSONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllToJSONToolStripMenuItem.Click
        ' The file name defaults to the profile title.
        Using d As New SaveFileDialog With {.Filter = "JSON|*.json", .FileName = Selected_PP.Title & ".json"}
            If d.ShowDialog <> DialogResult.OK Then Return
            ' Compile__SVP runs before serializing, so the written JSON reflects whatever that
            ' call builds from the profile's groups.
            Selected_PP.Compile__SVP()
            IO.File.WriteAllText(d.FileName, JsonConvert.SerializeObject(Selected_PP, Formatting.Indented))
        End Using
    End Sub

    Private Sub JSONFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JSONFileToolStripMenuItem.Click
        Using d As New OpenFileDialog With {.Filter = "JSON|*.json"}
            If d.ShowDialog <> DialogResult.OK Then Return
            ' A file whose content deserializes to Nothing (for example the literal null) ends the
            ' import without touching the form.
            Dim pp = JsonConvert.DeserializeObject(Of Pricing_Profile__Detail)(IO.File.ReadAllText(d.FileName))
            If IsNothing(pp) Then Return
            pp.Decompile__SVP()
            Import__From_PP(pp)
        End Using
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles VehicleGroupsToolStripMenuItem2.Click
        ' Clicking the item opens its drop-down at once instead of waiting for the pointer to
        ' hover.
        VehicleGroupsToolStripMenuItem2.ShowDropDown()
    End Sub

    Private Sub MasterPricingProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterPricingProfileToolStripMenuItem.Click
        ' The Auto_Sync flag is toggled and the check mark follows it. Changes_Made marks the
        ' profile unsaved so the closing prompt will offer a save.
        Selected_PP.Auto_Sync = Not Selected_PP.Auto_Sync
        MasterPricingProfileToolStripMenuItem.Checked = Selected_PP.Auto_Sync
        Changes_Made()
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem1.Click
        Selected_PP.Auto_Sync_Exceptions = Not Selected_PP.Auto_Sync_Exceptions
        MasterExceptionsProfileToolStripMenuItem1.Checked = Selected_PP.Auto_Sync_Exceptions
        Changes_Made()
    End Sub

    ''' <summary>Adds a user (ID and name) to the profile's access list.</summary>
    Private Sub buttAddAccess_Click(sender As Object, e As EventArgs) Handles buttAddAccess.Click
        Dim id As String = InputBox("User ID", "Add Access").Trim
        ' InputBox returns an empty string on Cancel, so cancelling or entering no ID adds
        ' nothing. An empty name is still accepted; those rows are tinted by
        ' gxAccess_FormattingRow.
        If String.IsNullOrEmpty(id) Then Return
        Dim title As String = InputBox("Name", "Add Access").Trim
        ' BeginEdit/EndEdit commit both cells as one row. Access__Compile is called only after the
        ' row is committed, so it sees the new entry.
        With gxAccess.AddItem
            .BeginEdit()
            .Cells("ID").Value = id
            .Cells("Title").Value = title
            .EndEdit()
        End With
        Access__Compile()
        Changes_Made()
    End Sub

    ''' <summary>Right-click on the add button lists the users already given access.</summary>
    Private Sub buttAddAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddAccess.MouseUp
        If e.Button <> MouseButtons.Right Then Return
        Dim m As New ContextMenu
        For Each r As GridEXRow In gxAccess.GetRows
            ' Every row becomes a disabled item, so this menu only displays the users and offers
            ' no actions. Concatenating with & turns an empty cell into "".
            m.MenuItems.Add(r.Cells("ID").Value & " " & r.Cells("Title").Value).Enabled = False
        Next
        ' With no rows, a single disabled placeholder is shown rather than an empty menu.
        If m.MenuItems.Count = 0 Then m.MenuItems.Add("No users").Enabled = False
        m.Show(buttAddAccess, e.Location)
    End Sub

    Private Sub gxAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAccess.MouseUp
        ' Only a right-click with a selected row opens the menu. Remove deletes the first selected
        ' row, then recompiles access and marks the profile changed.
        If e.Button <> MouseButtons.Right OrElse gxAccess.SelectedItems.Count = 0 Then Return
        Dim m As New ContextMenu
        m.MenuItems.Add("Remove", Sub()
                                      gxAccess.SelectedItems(0).GetRow.Delete()
                                      Access__Compile()
                                      Changes_Made()
                                  End Sub)
        m.Show(gxAccess, e.Location)
    End Sub

    Private Sub gxAccess_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAccess.FormattingRow
        ' Appending "" turns a Nothing cell value into an empty string, so rows without a name are
        ' caught and shown in misty rose.
        If String.IsNullOrEmpty(e.Row.Cells("Title").Value & "") Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.MistyRose}
    End Sub

    Private Sub buttConvertToEcomOverride_Click(sender As Object, e As EventArgs) Handles buttConvertToEcomOverride.Click
        ' Unlike other edits, this one is saved immediately after Changes_Made rather than waiting
        ' for the close prompt.
        If MessageBox.Show("Convert this profile to an E-Commerce override profile?", "Convert", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return
        Selected_PP.Profile_Type = Pricing_Profile__Detail.Profile_Types.EComm_Override
        Changes_Made()
        Save_Changes()
    End Sub

    ''' <summary>Right-click on a vehicle: remove it from the group.</summary>
    Private Sub gxVehicles_MouseUp(sender As Object, e As MouseEventArgs) Handles gxVehicles.MouseUp
        ' Removal itself is left to Remove_Selected_Vehicle_Entry; this handler only offers it on
        ' a right-click with a selection.
        If e.Button <> MouseButtons.Right OrElse gxVehicles.SelectedItems.Count = 0 Then Return
        Dim m As New ContextMenu
        m.MenuItems.Add("Remove", Sub() Remove_Selected_Vehicle_Entry())
        m.Show(gxVehicles, e.Location)
    End Sub

    Private Sub txtKey_Usage_TextChanged(sender As Object, e As EventArgs) Handles txtKey_Usage.TextChanged
        ' The Focused test makes the handler react only to the user typing, not to code filling
        ' the box. It also does nothing while no pricing item is selected.
        If Not txtKey_Usage.Focused OrElse IsNothing(Selected_PPItem) Then Return
        Refresh__PPItem__Totals()
        Changes_Made()
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        ' The same Focused guard applies here. The trimmed title is stored in the profile and also
        ' becomes the window caption.
        If Not txtTitle.Focused Then Return
        Selected_PP.Title = txtTitle.Text.Trim
        Me.Text = Selected_PP.Title
        Changes_Made()
    End Sub
#End Region

End Class
End Namespace
