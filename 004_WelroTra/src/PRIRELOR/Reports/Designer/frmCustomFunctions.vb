Namespace PRIRELOR.Reports.Designer

    ''' <summary>
    ''' The column editor of the report designer: the column's title, example value, output format
    ''' and visibility, its modification rules (count, sum and arithmetic on values, fields or other
    ''' columns, field results, counter) and its condition. The rules are edited on a copy; Save
    ''' writes everything back to the column and closes with DialogResult.Yes. Picking a field of a
    ''' source the report does not use yet links that source (frm_Link) and raises Link_Updated.
    ''' </summary>
    Public Class frmCustomFunctions
        Inherits System.Windows.Forms.Form

        Public Event Link_Updated()

        ''' <summary>
        ''' The column being edited; its title, example, format, digits, visibility and rules change
        ''' only in buttSave_Click, but its Condition is edited in place by buttCondition_Click and
        ''' stays changed even if the editor is cancelled.
        ''' </summary>
        Private ReadOnly Col As Column__Detail
        Private ReadOnly Fields As Field__Mgr
        Private ReadOnly Report As Report__Detail
        Private ReadOnly isEdit As Boolean
        ''' <summary>
        ''' Working copies of the column's rules; adding and removing rules touch only this list
        ''' until Save copies it into Col.Mod_Rules.
        ''' </summary>
        Private ReadOnly Rules As New List(Of Mod__Detail)

        Private txtTitle As New TextBox
        Private txtExample As New TextBox
        Private cmbFormat As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown}
        Private nudDigits As New NumericUpDown With {.Minimum = 0, .Maximum = 10}
        Private cbHidden As New CheckBox With {.Text = "Hidden column", .AutoSize = True}
        Private lvRules As New ListView With {.View = View.Details, .FullRowSelect = True, .HideSelection = False}
        Private WithEvents buttAddRule As New Button With {.Text = "Add Rule"}
        Private WithEvents buttRemoveRule As New Button With {.Text = "Remove Rule"}
        Private WithEvents buttCondition As New Button With {.Text = "Condition..."}
        Private WithEvents buttSave As New Button With {.Text = "Save"}
        Private WithEvents buttCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

        Public Sub New(ByVal _Col As Column__Detail, ByVal _Fields As Field__Mgr, ByVal _Report As Report__Detail, ByVal _isEdit As Boolean)
            Col = _Col
            Fields = _Fields
            Report = _Report
            isEdit = _isEdit
            ' Each rule is cloned through the Mod__Detail copy constructor and its ID is set
            ' explicitly afterwards, so every copy carries the ID of the rule it came from.
            For Each m As Mod__Detail In Col.Mod_Rules
                Dim c As New Mod__Detail(m)
                c.ID = m.ID
                Rules.Add(c)
            Next
            Build_Layout()
        End Sub

        Private Sub Build_Layout()
            ' The window title names both the mode and the column kind from getColumnType.
            Text = If(isEdit, "Edit Column", "New Column") & " - " & Col.getColumnType
            ClientSize = New Size(560, 420)
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False

            Dim y As Integer = 12
            ' The four label and control rows start at y = 12 and step by 28, so y ends at 124 and
            ' the rules list below starts at 128.
            For Each pair In {New KeyValuePair(Of String, Control)("Title", txtTitle),
                              New KeyValuePair(Of String, Control)("Example", txtExample),
                              New KeyValuePair(Of String, Control)("Output format", cmbFormat),
                              New KeyValuePair(Of String, Control)("Digits after decimal", nudDigits)}
                Controls.Add(New Label With {.Text = pair.Key, .Location = New Point(12, y + 3), .AutoSize = True})
                pair.Value.Location = New Point(140, y)
                pair.Value.Width = 200
                Controls.Add(pair.Value)
                y += 28
            Next
            cbHidden.Location = New Point(360, 12)
            Controls.Add(cbHidden)
            ' The entries are standard .NET format specifiers; the DropDown style also lets the
            ' user type a custom format string.
            cmbFormat.Items.AddRange({"", "N", "C", "P", "d", "g", "t"})

            lvRules.Location = New Point(12, y + 4)
            lvRules.Size = New Size(536, 220)
            lvRules.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            lvRules.Columns.Add("Rule", 160)
            lvRules.Columns.Add("Value", 160)
            lvRules.Columns.Add("Target", 200)
            Controls.Add(lvRules)

            ' The button row sits 36 px above the bottom (384 for the 420 px client area). The
            ' left buttons land at x = 12, 108 and 204, Save at 368 and Cancel at 464, and they
            ' follow the bottom edge when the form is resized.
            Dim by As Integer = ClientSize.Height - 36
            Dim bx As Integer = 12
            For Each b As Button In {buttAddRule, buttRemoveRule, buttCondition}
                b.Location = New Point(bx, by)
                b.Width = 90
                b.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
                Controls.Add(b)
                bx += 96
            Next
            buttSave.Location = New Point(ClientSize.Width - 192, by)
            buttCancel.Location = New Point(ClientSize.Width - 96, by)
            For Each b As Button In {buttSave, buttCancel}
                b.Width = 84
                b.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
                Controls.Add(b)
            Next
            ' Esc triggers buttCancel, whose DialogResult of Cancel closes the form without
            ' touching Col.
            CancelButton = buttCancel

            txtTitle.Text = Col.Title
            txtExample.Text = Col.Example_Default
            cmbFormat.Text = Col.Output_Format
            ' The stored digit count is clamped to the NumericUpDown range of 0 to 10, because
            ' setting Value outside Minimum and Maximum throws; for example, 12 shows as 10.
            nudDigits.Value = Math.Max(0, Math.Min(10, Col.Output_DigitsAfterDec))
            cbHidden.Checked = Col.Hidden_Column
            Refresh_Rules()
        End Sub

        ''' <summary>
        ''' Rebuilds the list from Rules. A rule that targets another column has that column looked
        ''' up by ID on first display and cached on the rule; if the lookup fails, getError is shown
        ''' instead. A field target is shown as "source - title". The Tag keeps the rule so removal
        ''' can find it.
        ''' </summary>
        Private Sub Refresh_Rules()
            lvRules.Items.Clear()
            For Each m As Mod__Detail In Rules
                Dim target As String = ""
                If m.isMyTargetingField() Then
                    If IsNothing(m.Action_Target_Column) Then m.Action_Target_Column = Report.getColumn(m.Action_Target_Column_ID)
                    target = If(IsNothing(m.Action_Target_Column), m.getError, m.Action_Target_Column.Title)
                ElseIf Not IsNothing(m.Action_Target_Field) Then
                    target = m.Action_Target_Field.DB_Source & " - " & m.Action_Target_Field.Field_Title
                End If
                Dim itm As New ListViewItem(m.getAction_Title)
                itm.SubItems.Add(m.getAction_Value)
                itm.SubItems.Add(target)
                itm.Tag = m
                lvRules.Items.Add(itm)
            Next
        End Sub

#Region "Rules"
        ''' <summary>
        ''' Builds a three-group menu plus Counter. Captions come from enum names with underscores
        ''' turned to spaces, so Count_Matching__Value reads "Count Matching  Value" with a double
        ''' space. Each item's Tag carries the enum value to menu__Add_Rule.
        ''' </summary>
        Private Sub buttAddRule_Click(sender As Object, e As EventArgs) Handles buttAddRule.Click
            Dim cm As New ContextMenu
            Dim mValue As MenuItem = cm.MenuItems.Add("With a value")
            For Each a In {Mod__Detail.Mod_Actions.Count_Matching__Value, Mod__Detail.Mod_Actions.Count_Containing___Value, Mod__Detail.Mod_Actions.Count_Not_Included__Value,
                           Mod__Detail.Mod_Actions.Sum___Value, Mod__Detail.Mod_Actions.Count__Value,
                           Mod__Detail.Mod_Actions.Add__Value, Mod__Detail.Mod_Actions.Subtract__Value, Mod__Detail.Mod_Actions.Divide_By__Value,
                           Mod__Detail.Mod_Actions.Divide_From__Value, Mod__Detail.Mod_Actions.Multiply__Value}
                mValue.MenuItems.Add(a.ToString.Replace("_", " ").Trim, AddressOf menu__Add_Rule).Tag = a
            Next
            Dim mField As MenuItem = cm.MenuItems.Add("With a field")
            For Each a In {Mod__Detail.Mod_Actions.Count_Matching__Column, Mod__Detail.Mod_Actions.Count_Containing___Column, Mod__Detail.Mod_Actions.Count_Not_Included__Column,
                           Mod__Detail.Mod_Actions.Add__Column, Mod__Detail.Mod_Actions.Subtract__Column, Mod__Detail.Mod_Actions.Divide_By__Column,
                           Mod__Detail.Mod_Actions.Divide_From__Column, Mod__Detail.Mod_Actions.Multiply__Column, Mod__Detail.Mod_Actions.Show_Results__Field}
                mField.MenuItems.Add(a.ToString.Replace("_", " ").Trim, AddressOf menu__Add_Rule).Tag = a
            Next
            Dim mCol As MenuItem = cm.MenuItems.Add("With another column")
            For Each a In {Mod__Detail.Mod_Actions.Add__My__Column, Mod__Detail.Mod_Actions.Subtract__My__Column, Mod__Detail.Mod_Actions.Divide_By__My__Column,
                           Mod__Detail.Mod_Actions.Divide_From__My__Column, Mod__Detail.Mod_Actions.Multiply__My__Column}
                ' "__My__Column" is stripped before the underscores are replaced, so
                ' Add__My__Column shows only "Add".
                mCol.MenuItems.Add(a.ToString.Replace("__My__Column", "").Replace("_", " ").Trim, AddressOf menu__Add_Rule).Tag = a
            Next
            cm.MenuItems.Add("Counter", AddressOf menu__Add_Rule).Tag = Mod__Detail.Mod_Actions.Counter
            ' The menu opens directly under the button.
            cm.Show(buttAddRule, New Point(0, buttAddRule.Height))
        End Sub

        ''' <summary>
        ''' Creates a rule from the clicked item's Tag. Show_Results__Field yields text and every
        ''' other action yields a number. The target then comes from one of four paths: another
        ''' column, a field whose DB_Result becomes the example, a typed value, or "0" for Counter.
        ''' Cancelling any picker or prompt adds nothing.
        ''' </summary>
        Private Sub menu__Add_Rule(sender As Object, e As EventArgs)
            Dim m As New Mod__Detail
            m.Action = CType(sender, MenuItem).Tag
            m.Result_Type = If(m.Action = Mod__Detail.Mod_Actions.Show_Results__Field, Field_Output_Types.String, Field_Output_Types.Number)

            If m.isMyTargetingField() Then
                Dim target As Column__Detail = Pick_Column()
                If IsNothing(target) Then Exit Sub
                m.Action_Target_Column_ID = target.ID
                m.Action_Target_Column = target
            ElseIf m.isTargetingField() OrElse m.Action = Mod__Detail.Mod_Actions.Count_Matching__Column OrElse
                   m.Action = Mod__Detail.Mod_Actions.Count_Containing___Column OrElse m.Action = Mod__Detail.Mod_Actions.Count_Not_Included__Column Then
                Dim f As Field__Detail = Pick_Field()
                If IsNothing(f) Then Exit Sub
                m.Action_Target_Field = f
                m.Example_Value = f.DB_Result
            ElseIf m.Action <> Mod__Detail.Mod_Actions.Counter Then
                Dim v As String = InputBox("Value for " & m.getAction_Title, "Add Rule")
                ' InputBox returns an empty string when cancelled, so both cancelling and an empty
                ' entry drop the rule.
                If String.IsNullOrEmpty(v) Then Exit Sub
                m.Example_Value = v
            Else
                m.Example_Value = "0"
            End If
            Rules.Add(m)
            Refresh_Rules()
        End Sub

        ''' <summary>Any other column of the report, picked from a menu-like list.</summary>
        Private Function Pick_Column() As Column__Detail
            ' Only columns other than the one being edited are offered, matched by ID.
            Dim others = (From c In Report.Columns Where c.ID <> Col.ID Select c).ToList
            If others.Count = 0 Then
                MessageBox.Show("The report has no other column.", "Add Rule")
                Return Nothing
            End If
            Dim titles = others.Select(Function(c) c.Title).ToList
            Dim f As New frm_MultiSelector("Column", "Pick one column", "Column", titles, Nothing)
            If f.ShowDialog <> DialogResult.OK OrElse f.Selected_List.Count = 0 Then Return Nothing
            ' The chosen title is mapped back with IndexOf, so if two columns share a title, the
            ' first of them is returned.
            Return others(titles.IndexOf(f.Selected_List(0)))
        End Function

        ''' <summary>
        ''' A field from the field list. A field of a source the report does not use yet is linked
        ''' to the group-by column's source first.
        ''' </summary>
        Private Function Pick_Field() As Field__Detail
            Dim Src As New Field__Detail
            ' The search opens on the report's first selected source, or on the edited column's
            ' field source when the report has none yet.
            Src.DB_Source = If(Report.Selected_Sources__Titles.Count > 0, Report.Selected_Sources__Titles(0), Col.Field.DB_Source)
            Dim search As New frm_Column_Search(Report, Fields, Src)
            If search.ShowDialog <> DialogResult.Yes Then Return Nothing
            Dim f As Field__Detail = search.getField
            If IsNothing(f) Then Return Nothing

            ' A field from a source outside the report needs a link from the group-by column's
            ' source. Once confirmed, the link and both the link's target source and the field's
            ' source are added to the report at once, each only if absent. These changes happen
            ' before and regardless of Save.
            If Not Report.Selected_Sources__Titles.Contains(f.DB_Source) Then
                Dim groupCol As Column__Detail = Report.getGroup_By_Column()
                If IsNothing(groupCol) Then
                    MessageBox.Show("Set the group-by column before using fields of another source.", "Add Rule")
                    Return Nothing
                End If
                Dim Link_Editor As New frm_Link(Fields, Fields.getSource(groupCol.Field.DB_Source))
                ' Only Cancel aborts; any other dialog result takes the link from the editor.
                If Link_Editor.ShowDialog() = DialogResult.Cancel Then Link_Editor.Dispose() : Return Nothing
                Dim L As Link__Detail = Link_Editor.getLink
                Link_Editor.Dispose()
                Report.Links.Add(L)
                If Not Report.Selected_Sources__Titles.Contains(L.Target_Field.DB_Source) Then Report.Selected_Sources__Titles.Add(L.Target_Field.DB_Source)
                If Not Report.Selected_Sources__Titles.Contains(f.DB_Source) Then Report.Selected_Sources__Titles.Add(f.DB_Source)
                RaiseEvent Link_Updated()
            End If
            Return f
        End Function

        Private Sub buttRemoveRule_Click(sender As Object, e As EventArgs) Handles buttRemoveRule.Click
            If lvRules.SelectedItems.Count = 0 Then Exit Sub
            ' Only the working copy loses the rule; the column keeps it unless Save runs.
            Rules.Remove(CType(lvRules.SelectedItems(0).Tag, Mod__Detail))
            Refresh_Rules()
        End Sub
#End Region

        Private Sub buttCondition_Click(sender As Object, e As EventArgs) Handles buttCondition.Click
            ' An empty condition is created when none exists so the dialog has an object to fill.
            ' An empty Field__Detail stands in when the column has no field.
            If IsNothing(Col.Condition) Then Col.Condition = New Condition__Detail
            Dim frm As New frm_Set_Conditions(Fields, Report, Col.Condition, If(Col.Field, New Field__Detail))
            frm.ShowDialog()
            frm.Dispose()
        End Sub

        Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
            ' A blank or whitespace-only title stops the save and leaves the form open.
            If txtTitle.Text.Trim = "" Then
                MessageBox.Show("The column needs a title.", "Column")
                Exit Sub
            End If
            Col.Title = txtTitle.Text.Trim
            Col.Example_Default = txtExample.Text
            Col.Output_Format = cmbFormat.Text
            Col.Output_DigitsAfterDec = CInt(nudDigits.Value)
            Col.Hidden_Column = cbHidden.Checked
            ' The column's rules are replaced wholesale by the working copies, in their list
            ' order.
            Col.Mod_Rules.Clear()
            Col.Mod_Rules.AddRange(Rules)
            ' The editor reports success with DialogResult.Yes rather than OK.
            DialogResult = DialogResult.Yes
            Close()
        End Sub

    End Class

End Namespace
