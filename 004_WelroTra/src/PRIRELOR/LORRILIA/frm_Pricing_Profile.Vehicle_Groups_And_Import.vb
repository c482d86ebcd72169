' Edits the vehicle groups of a pricing profile. Each group is a root row in gxVehicleGroups, and
' its make/model/year-range entries are child rows beneath it. Selecting a group stores its root
' row in Selected_Row, fills the editor fields from it and copies its children into gxVehicles.
' After that, field edits write straight back to Selected_Row, and vehicle adds, updates and
' removals are applied to both grids, matched by Make_ID, Model_ID and the year-range text. Groups
' can also be exported to a CSV file, or imported from another profile through a selection dialog,
' and every change ends in Changes_Made, which decides whether saving is allowed.
Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form

    '----

#Region "START GARBAGE"

    ''' <summary>
    ''' Adds the make/model/year range from the editor to the selected group. It writes one row to
    ''' gxVehicles and a matching child row under Selected_Row in gxVehicleGroups, so the two grids
    ''' stay in step.
    ''' </summary>
    Private Sub buttAddYMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddYMM.Click
        ' Uses And, not AndAlso, so this exits only when both texts are empty. A make with no
        ' model still goes on, and the model's SelectedValue is converted as it stands.
        If cmbMakes.Text = "" And cmbModel.Text = "" Then Exit Sub

        If IsNothing(Selected_Row) Then
        Else
            ' The duplicate check only searches gxVehicles, which holds the current group's
            ' vehicles, so the same vehicle may still appear in other groups. Model is passed
            ' first to match the parameter order.
            If Already_Exists(CInt(cmbModel.SelectedValue), CInt(cmbMakes.SelectedValue), Collect_Year_Range) Then
            Else
                ' Captured before gxVehicles is changed, so the child row below goes under the
                ' group that was selected when the click happened.
                Dim a_row As Janus.Windows.GridEX.GridEXRow = Selected_Row

                With gxVehicles.AddItem
                    .BeginEdit()
                    .Cells("Make").Value = cmbMakes.Text
                    .Cells("Model").Value = cmbModel.Text
                    .Cells("Make_ID").Value = cmbMakes.SelectedValue
                    .Cells("Model_ID").Value = cmbModel.SelectedValue
                    .Cells("Year Range").Value = Collect_Year_Range()
                    .EndEdit()

                    ' Selects the new row so the user sees it. Its SelectionChanged handler only
                    ' refills the editor when gxVehicles has focus.
                    gxVehicles.SelectedItems.Clear()
                    gxVehicles.SelectedItems.Add(.RowIndex)
                End With

                With gxVehicleGroups.AddItem(a_row, gxVehicleGroups.RootTable.ChildTables(0))
                    .BeginEdit()
                    .Cells("Make").Value = cmbMakes.Text
                    .Cells("Model").Value = cmbModel.Text
                    .Cells("Make_ID").Value = cmbMakes.SelectedValue
                    .Cells("Model_ID").Value = cmbModel.SelectedValue
                    .Cells("Year Range").Value = Collect_Year_Range()
                    .EndEdit()
                End With

                ' Resizes only the child table's columns, because only child rows were added.
                gxVehicleGroups.AutoSizeColumns(gxVehicleGroups.RootTable.ChildTables(0))

                Changes_Made()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares IDs as integers and the year range as exact text, for example "2005 - 2010". It
    ''' relies on both sides being built by Collect_Year_Range, so a differently spaced string would
    ''' not match.
    ''' </summary>
    Private Function Already_Exists(ByVal sModel As Integer, ByVal sMake As Integer, ByVal Year_Range As String) As Boolean
        For Each a_row As Janus.Windows.GridEX.GridEXRow In gxVehicles.GetRows
            If sInt(a_row.Cells("Make_ID").Text) = sMake AndAlso sInt(a_row.Cells("Model_ID").Text) = sModel AndAlso a_row.Cells("Year Range").Text = Year_Range Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub gxVehicles_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxVehicles.FormattingRow
    End Sub

    ''' <summary>
    ''' Double-clicking a vehicle removes it. The first child of the selected group whose make ID,
    ''' model ID and year-range text equal the clicked row is deleted, then the gxVehicles row
    ''' itself.
    ''' </summary>
    Private Sub gxVehicles_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gxVehicles.RowDoubleClick
        If gxVehicles.SelectedItems.Count = 0 OrElse IsNothing(Selected_Row) Then
        Else

            Dim x_current As Janus.Windows.GridEX.GridEXRow = gxVehicles.SelectedItems(0).GetRow
            For Each a_row In Selected_Row.GetChildRows
                If a_row.Cells("Make_ID").Text = x_current.Cells("Make_ID").Text And a_row.Cells("Model_ID").Text = x_current.Cells("Model_ID").Text And a_row.Cells("Year Range").Text = x_current.Cells("Year Range").Text Then
                    a_row.Delete()
                    ' Stops after the first match, so if there are duplicate children only one is
                    ' removed for each double-click.
                    Exit For
                End If
            Next
            x_current.Delete()
            Changes_Made()

        End If
    End Sub

    Private Sub cmbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModel.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Rebuilds the model list for the newly chosen make and tries to keep the model that was
    ''' selected before.
    ''' </summary>
    Private Sub cmbMakes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMakes.SelectedIndexChanged
        Dim PreviousModel As Integer
        ' When the model text is empty, PreviousModel stays 0, so the blank item added below
        ' (value 0) ends up selected.
        If cmbModel.Text = "" Then

        Else
            PreviousModel = cmbModel.SelectedValue
        End If

        cmbModel.Items.Clear()
        cmbModel.Text = ""

        Dim MakeId As Integer = cmbMakes.SelectedValue
        ' A blank item with value 0 always comes first, so the model can be left unset.
        Dim a_emptyRow As New Janus.Windows.EditControls.UIComboBoxItem
        a_emptyRow.Text = ""
        a_emptyRow.Value = 0
        cmbModel.Items.Add(a_emptyRow)

        ' Only models whose Make_ID equals the selected make's value are listed.
        For Each LSModel In MM.Mgr.LSModels
            If LSModel.Make_ID = MakeId Then

                Dim a_model As New Janus.Windows.EditControls.UIComboBoxItem
                a_model.Text = LSModel.Name
                a_model.Value = LSModel.MyID

                cmbModel.Items.Add(a_model)

            End If
        Next
        cmbModel.SelectedValue = PreviousModel
    End Sub

    ''' <summary>
    ''' Builds the year-range label from the two text boxes, and each side is passed through sInt.
    ''' Examples: start "2005" with end empty gives "2005 and up", start empty with end "2010" gives
    ''' "Up to 2010", both filled gives "2005 - 2010", and both empty gives "All Years".
    ''' gxVehicles_SelectionChanged parses these exact formats back into the boxes.
    ''' </summary>
    Private Function Collect_Year_Range() As String
        If txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim <> "" Then
            Return "Up to " & sInt(txtYearEnd.Text.Trim)
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim = "" Then
            Return sInt(txtYearStart.Text.Trim) & " and up"
        ElseIf txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim = "" Then
            Return "All Years"
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim <> "" Then
            Return sInt(txtYearStart.Text.Trim) & " - " & sInt(txtYearEnd.Text.Trim)
        Else
            Return "All Years"
        End If
    End Function
    ''' <summary>
    ''' Integer form of the same labels, where 0 means unset. For example, (0, 2010) gives "Up to
    ''' 2010". A negative start fails every positive check and falls through to "All Years".
    ''' </summary>
    Private Function Collect_Year_Range(ByVal year_start As Integer, ByVal year_end As Integer) As String
        If year_start = 0 And year_end <> 0 Then
            Return "Up to " & year_end.ToString()
        ElseIf year_start > 0 And year_end = 0 Then
            Return year_start.ToString() & " and up"
        ElseIf year_start = 0 And year_end = 0 Then
            Return "All Years"
        ElseIf year_start > 0 And year_end <> 0 Then
            Return year_start.ToString() & " - " & year_end.ToString()
        Else
            Return "All Years"
        End If
    End Function

    ''' <summary>
    ''' Replaces the selected vehicle's make, model and year range with the editor values, in both
    ''' gxVehicles and the matching child row of the group.
    ''' </summary>
    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click
        If gxVehicles.SelectedItems.Count = 0 Then
        Else
            If cmbMakes.Text = "" And cmbModel.Text = "" Then Exit Sub

            'check for model/make
            Try
                ' These conversions only test that both combos hold values that can be read as
                ' integers. The results are thrown away, and a failure asks the user to select
                ' again.
                Dim make_id As Integer = CInt(cmbMakes.SelectedValue)
                Dim model_id As Integer = CInt(cmbModel.SelectedValue)
            Catch ex As Exception
                MessageBox.Show("Please reselect your make/model.")
                Exit Sub
            End Try

            If IsNothing(Selected_Row) Then
            Else


                Dim x_original As Janus.Windows.GridEX.GridEXRow = Selected_Row
                Dim x_current As Janus.Windows.GridEX.GridEXRow = gxVehicles.SelectedItems(0).GetRow

                ' Finds the child row using the gxVehicles row's old values. This must run before
                ' x_current is edited below, or the match would fail.
                For Each a_row In x_original.GetChildRows
                    If a_row.Cells("Make_ID").Text = x_current.Cells("Make_ID").Text And a_row.Cells("Model_ID").Text = x_current.Cells("Model_ID").Text And a_row.Cells("Year Range").Text = x_current.Cells("Year Range").Text Then
                        a_row.BeginEdit()
                        a_row.Cells("Make").Value = cmbMakes.Text
                        a_row.Cells("Model").Value = cmbModel.Text
                        a_row.Cells("Make_ID").Value = cmbMakes.SelectedValue
                        a_row.Cells("Model_ID").Value = cmbModel.SelectedValue
                        a_row.Cells("Year Range").Value = Collect_Year_Range()
                        a_row.EndEdit()

                        Exit For
                    End If
                Next

                x_current.BeginEdit()
                x_current.Cells("Make").Value = cmbMakes.Text
                x_current.Cells("Model").Value = cmbModel.Text
                x_current.Cells("Make_ID").Value = cmbMakes.SelectedValue
                x_current.Cells("Model_ID").Value = cmbModel.SelectedValue
                x_current.Cells("Year Range").Value = Collect_Year_Range()
                x_current.EndEdit()

                gxVehicleGroups.AutoSizeColumns(gxVehicleGroups.RootTable.ChildTables(0))

                Changes_Made()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the editor from the clicked vehicle. The Focused check limits this to user selection,
    ''' so that adding rows in code does not overwrite the editor.
    ''' </summary>
    Private Sub gxVehicles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gxVehicles.SelectionChanged
        If gxVehicles.SelectedItems.Count = 0 Then
        Else
            If gxVehicles.Focused Then
                buttUpdate.Enabled = True
                Dim a_row As Janus.Windows.GridEX.GridEXRow = gxVehicles.SelectedItems(0).GetRow

                cmbMakes.Text = a_row.Cells("Make").Text
                cmbModel.Text = a_row.Cells("Model").Text

                Dim Year_Range = a_row.Cells("Year Range").Text
                ' The checks follow the label formats of Collect_Year_Range. "All Years" clears
                ' both boxes, "Up to" fills only the end, "and up" fills only the start, and "X -
                ' Y" fills both.
                If Year_Range.Contains("All Years") Then
                    txtYearEnd.Text = ""
                    txtYearStart.Text = ""
                ElseIf Year_Range.Contains("Up to") Then
                    Cut(Year_Range, "Up to ")
                    txtYearEnd.Text = Year_Range.Trim
                    txtYearStart.Text = ""
                ElseIf Year_Range.Contains("and up") Then
                    txtYearEnd.Text = ""
                    txtYearStart.Text = Cut(Year_Range, "and up").Trim
                ElseIf Year_Range.Contains("-") Then
                    ' The start box is filled before the end box. These two Cut calls on the same
                    ' string run in this order.
                    txtYearStart.Text = Cut(Year_Range, "-").Trim
                    txtYearEnd.Text = Cut(Year_Range, "-").Trim
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Always empties gxVehicles, but only deletes the group's child rows, and flags a change, when
    ''' a group is selected.
    ''' </summary>
    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click
        gxVehicles.ClearItems()
        If IsNothing(Selected_Row) Then
        Else
            For Each ChildRow In Selected_Row.GetChildRows
                ChildRow.Delete()
            Next
            Changes_Made()
        End If
    End Sub

#End Region

#Region "Pricing Manager"
    ''' <summary>
    ''' Adds a new empty group whose ID is one more than the highest ID now in the grid. For
    ''' example, IDs 3 and 7 give 8, and an empty grid gives 1.
    ''' </summary>
    Private Sub llNewEntry_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llNewEntry.LinkClicked
        Dim highest_ID As Integer = 0

        Dim a_row As Janus.Windows.GridEX.GridEXRow
        For Each a_row In gxVehicleGroups.GetRows
            If highest_ID < sInt(a_row.Cells("ID").Text) Then highest_ID = sInt(a_row.Cells("ID").Text)
        Next
        highest_ID += 1

        With gxVehicleGroups.AddItem
            .BeginEdit()
            ' Price and Price2 start as empty text, not zero, and both flags start as False.
            .Cells("ID").Value = highest_ID
            .Cells("Group").Value = ""
            .Cells("Price").Value = ""
            .Cells("Quotable").Value = False
            .Cells("Override").Value = False
            .Cells("Price2").Value = ""
            .Cells("Message").Value = ""
            .EndEdit()

            gxVehicleGroups.SelectedItems.Clear()
            gxVehicleGroups.SelectedItems.Add(.RowIndex)
        End With
    End Sub

    ''' <summary>
    ''' Copies the trimmed title into the selected group as the user types. The Focused check skips
    ''' the text that gxVehicleGroups_SelectionChanged sets in code, so selecting a group does not
    ''' write back or flag a change.
    ''' </summary>
    Private Sub txtGroupTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroupTitle.TextChanged
        If IsNothing(Selected_Row) Then Exit Sub
        If txtGroupTitle.TextBox.Focused Then
            With Selected_Row
                .BeginEdit()
                .Cells("Group").Value = txtGroupTitle.Text.Trim
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
        End If
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        If IsNothing(Selected_Row) Then Exit Sub
        If txtPrice.TextBox.Focused Then
            ' The typed text is normalised by Currency.Cleand and stored as a currency string, so
            ' the grid cell always holds formatted text rather than the raw input.
            Dim a_price As String = Currency.Cleand(txtPrice.Text.Trim).ToString("c")
            With Selected_Row
                .BeginEdit()
                .Cells("Price").Value = a_price
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' Enables the save button after any edit, except for the profile with ID 1. For that profile a
    ''' non-admin user gets a disabled button whose text explains why.
    ''' </summary>
    Private Sub Changes_Made()
        'Purpose: Check if Read only. If read only can't add new.

        If Selected_PP.ID = 1 Then
            If My_Settings.is_Admin() Then

            Else
                buttSaveChanges.Enabled = False
                buttSaveChanges.Text = "Read Only, admin required for changes"
                Exit Sub
            End If

        End If
        buttSaveChanges.Enabled = True
    End Sub


    ''' <summary>
    ''' The price boxes follow the checkbox before the Selected_Row check, so their enabled state is
    ''' right even when the checkbox is set in code. Only a user click writes the value to the
    ''' group.
    ''' </summary>
    Private Sub cbNotQuotable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNotQuotable.CheckedChanged
        txtPrice.Enabled = cbNotQuotable.Checked
        txtPrice2.Enabled = cbNotQuotable.Checked

        If IsNothing(Selected_Row) Then Exit Sub
        If cbNotQuotable.Focused Then
            With Selected_Row
                .BeginEdit()
                .Cells("Quotable").Value = cbNotQuotable.Checked
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
            Changes_Made()
        End If
    End Sub

#End Region


    Private Sub gxVehicleGroups_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxVehicleGroups.FormattingRow
    End Sub

    ''' <summary>
    ''' Any selected row resolves to its group: a root-table row (Table.Index -1) is used as it is,
    ''' and a child vehicle row is replaced by its parent. The group is then stored in Selected_Row,
    ''' which the other handlers need.
    ''' </summary>
    Private Sub gxVehicleGroups_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gxVehicleGroups.SelectionChanged
        If gxVehicleGroups.SelectedItems.Count = 0 Then

        Else
            'check if group/root
            If gxVehicleGroups.SelectedItems(0).GetRow.Table.Index = -1 Then
                Selected_Row = gxVehicleGroups.SelectedItems(0).GetRow
            Else
                Selected_Row = gxVehicleGroups.SelectedItems(0).GetRow.Parent
            End If

            llDeleteEntry.Enabled = True
            gxVehicles.ClearItems()

            ' Setting these fields in code fires their change handlers, but those handlers do
            ' nothing here because the controls are not focused.
            txtGroupTitle.Text = Selected_Row.Cells("Group").Text
            txtPrice.Text = Selected_Row.Cells("Price").Text
            cbNotQuotable.Checked = CBool(Selected_Row.Cells("Quotable").Value)
            txtMessage.Text = CStr(Selected_Row.Cells("Message").Value)
            txtPrice2.Text = Selected_Row.Cells("Price2").Text
            cbOverride.Checked = CBool(Selected_Row.Cells("Override").Value)

            ' gxVehicles is rebuilt as a copy of the group's children. Later edits find their
            ' matching child again by make ID, model ID and year range.
            For Each chil_row In Selected_Row.GetChildRows
                With gxVehicles.AddItem
                    .BeginEdit()
                    .Cells("Make").Value = chil_row.Cells("Make").Text
                    .Cells("Model").Value = chil_row.Cells("Model").Text
                    .Cells("Make_ID").Value = chil_row.Cells("Make_ID").Text
                    .Cells("Model_ID").Value = chil_row.Cells("Model_ID").Text
                    .Cells("Year Range").Value = chil_row.Cells("Year Range").Text
                    .EndEdit()
                End With
            Next
            ' The editor panel stays disabled until a group has been selected.
            SplitContainer5.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Deletes the whole selected group row. Selected_Row is cleared only when the grid has no rows
    ''' left.
    ''' </summary>
    Private Sub llDeleteEntry_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llDeleteEntry.LinkClicked
        If IsNothing(Selected_Row) Then
        Else
            Selected_Row.Delete()
            If gxVehicleGroups.RowCount = 0 Then Selected_Row = Nothing
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves ten edit boxes. Only typing by the user, shown by the box having focus,
    ''' counts as a change. Other edit boxes passed in as sender would fail the cast.
    ''' </summary>
    Private Sub txtProg_None_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProg_None.TextChanged, txtLockedOut.TextChanged, txtWorking_Without.TextChanged, txtWorking_Has.TextChanged, txtRes_Base.TextChanged, txtKeys__Free.TextChanged, txtKeys__CostPer.TextChanged, txtHS_Stand.TextChanged, txtHS_HS.TextChanged, txtProg_Req.TextChanged
        If CType(sender, Janus.Windows.GridEX.EditControls.EditBox).TextBox.Focused Then
            Changes_Made()
        End If
    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        If IsNothing(Selected_Row) Then Exit Sub
        If txtMessage.TextBox.Focused Then
            With Selected_Row
                .BeginEdit()
                .Cells("Message").Value = txtMessage.Text.Trim
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
            Changes_Made()
        End If
    End Sub

    Private Sub buttShowExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttShowExample.Click
        ' Previews the message by putting the formatted Price in place of %1 and Price2 in place
        ' of %2, with fixed text added before and after.
        MessageBox.Show("Based on the information you have given me, " & txtMessage.Text.Replace("%1", Currency.Empty_Or_Money(CDec(Currency.Cleand(txtPrice.Text)))).Replace("%2", Currency.Empty_Or_Money(CDec(Currency.Cleand(txtPrice2.Text)))) & "  This price may change if additional parts or service are required.")
    End Sub

    Private Sub cbOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOverride.CheckedChanged
        If IsNothing(Selected_Row) Then Exit Sub
        If cbOverride.Focused Then
            With Selected_Row
                .BeginEdit()
                .Cells("Override").Value = cbOverride.Checked
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' Same handling as Price: the text is cleaned, stored as currency text, and the change is
    ''' flagged.
    ''' </summary>
    Private Sub txtPrice2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice2.TextChanged
        If IsNothing(Selected_Row) Then Exit Sub
        If txtPrice2.TextBox.Focused Then
            Dim a_price As String = Currency.Cleand(txtPrice2.Text.Trim).ToString("c")
            With Selected_Row
                .BeginEdit()
                .Cells("Price2").Value = a_price
                .EndEdit()
            End With
            gxVehicleGroups.AutoSizeColumns()
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' Exports every group to a CSV file chosen by the user and then opens it. Embedded quotes are
    ''' doubled so that each field stays inside its own quotes.
    ''' </summary>
    Private Sub VehicleGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleGroupsToolStripMenuItem.Click
        Dim a_string As String = ""
        Dim group_row, veh_row As Janus.Windows.GridEX.GridEXRow


        For Each group_row In gxVehicleGroups.GetRows
            ' The group title takes a line of its own.
            a_string = a_string & """" & group_row.Cells("Group").Text.Replace("""", """""") & """" & vbNewLine

            ' A zero price exports as an empty field, otherwise it is written as currency. Each of
            ' these four fields ends with a comma, so they share one line with the message.
            a_string = a_string & """" & IIf(Currency.Cleand(group_row.Cells("Price").Text) = 0, "", Currency.Cleand(group_row.Cells("Price").Text).ToString("c") & "") & ""","                        'Price
            a_string = a_string & """" & IIf(Currency.Cleand(group_row.Cells("Price2").Text) = 0, "", Currency.Cleand(group_row.Cells("Price2").Text).ToString("c") & "") & ""","                        'Price2
            ' The flags are exported as words: "Quotable" or "Inspection Required", and "New
            ' Price" or "Price Increase".
            a_string = a_string & """" & IIf(sBool(group_row.Cells("Quotable").Text), "Quotable", "Inspection Required") & ""","                             'Quotable
            a_string = a_string & """" & IIf(sBool(group_row.Cells("Override").Text), "New Price", "Price Increase") & ""","                              'Override
            ' The message is exported with %1 and %2 already replaced by the two prices, and it
            ' ends the group's second line.
            a_string = a_string & """" & group_row.Cells("Message").Text.Replace("%1", Currency.Cleand(group_row.Cells("Price").Text).ToString("c")).Replace("%2", Currency.Cleand(group_row.Cells("Price2").Text).ToString("c")).Replace("""", """""") & """" & vbNewLine                     'Message

            For Each veh_row In group_row.GetChildRows
                ' Each vehicle line starts with an empty first column, so its make, model and year
                ' range sit one column to the right of the group title.
                a_string = a_string & """""," 'Group
                a_string = a_string & """" & veh_row.Cells("Make").Text.Replace("""", """""") & ""","
                a_string = a_string & """" & veh_row.Cells("Model").Text.Replace("""", """""") & ""","
                a_string = a_string & """" & veh_row.Cells("Year Range").Text & """" & vbNewLine
            Next
            ' A line holding only an empty quoted field separates one group from the next.
            a_string = a_string & """""" & vbNewLine
        Next


        Dim dialog As New SaveFileDialog()
        dialog.Filter = "CSV files (*.csv)|*.csv|All files|*.*"

        ' Nothing is written if the user cancels the dialog.
        If dialog.ShowDialog() = DialogResult.Cancel Then Exit Sub

        System.IO.File.WriteAllText(dialog.FileName, a_string)
        ' Opens the saved file with the program the system has set for that file type.
        System.Diagnostics.Process.Start(dialog.FileName)

    End Sub

    ''' <summary>
    ''' Asks for a source ID. Input that is empty after trimming, which includes Cancel, or that
    ''' sLong turns into 0 stops here.
    ''' </summary>
    Private Sub VehicleGroupsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleGroupsToolStripMenuItem1.Click
        Dim signup_id = InputBox("Please enter the ID you want to import from", "Import").Trim
        If String.IsNullOrEmpty(signup_id) Then
            Return
        End If

        Dim l_signup_id = sLong(signup_id)

        If l_signup_id = 0 Then
            Return
        End If

        ' Send Request
        WCF_Engine.Send_Data__Phaseout(IDSS_Exchange__Headers.pp__get, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {l_signup_id}, Nothing)
    End Sub

    ''' <summary>
    ''' Shows the group picker for the given profile and copies each checked group, with its
    ''' vehicles, into this profile as a new group.
    ''' </summary>
    Private Sub Import__From_PP(ByVal pp As Pricing_Profile__Detail)
        Dim frm As New frm_Pricing_Profile__Select_Group(pp)
        If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            'add items
            Dim highest_ID As Integer

            For Each row In frm.gx.GetCheckedRows

                ' The checked row's ID text is compared with each group's ID, and only the first
                ' match is copied.
                For Each Group In frm.Master_Profile__SVP_List
                    If Group.ID = row.Cells("ID").Text Then
                        'first add in SVP listing
                        highest_ID = 0

                        Dim a_row As Janus.Windows.GridEX.GridEXRow
                        For Each a_row In gxVehicleGroups.GetRows
                            If highest_ID < sInt(a_row.Cells("ID").Text) Then highest_ID = sInt(a_row.Cells("ID").Text)
                        Next
                        highest_ID += 1

                        a_row = gxVehicleGroups.AddItem
                        With a_row
                            .BeginEdit()

                            .Cells("ID").Value = highest_ID
                            .Cells("Group").Value = Group.Group
                            .Cells("Price").Value = Group.Price
                            .Cells("Quotable").Value = Group.Quotable
                            .Cells("Override").Value = Group.Override
                            .Cells("Price2").Value = Group.Price2
                            .Cells("Message").Value = Group.Message

                            .EndEdit()
                        End With

                        'add children
                        For Each ymg In Group.Groups
                            With gxVehicleGroups.AddItem(a_row, gxVehicleGroups.RootTable.ChildTables(0))
                                .BeginEdit()
                                .Cells("Make").Value = ymg.Make_Name
                                .Cells("Model").Value = ymg.Model_Name
                                .Cells("Make_ID").Value = ymg.Make_ID
                                .Cells("Model_ID").Value = ymg.Model_ID
                                .Cells("Year Range").Value = ymg.Year_Range
                                .EndEdit()

                            End With
                        Next

                        Exit For
                    End If
                Next
            Next

            ' Resizing and the change flag run once, after all the chosen groups have been added.
            gxVehicleGroups.AutoSizeColumns()

            Changes_Made()
        End If
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
    End Sub


End Class
End Namespace
