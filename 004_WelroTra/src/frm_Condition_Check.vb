' Edits one field-check condition for a report through a working copy, Selected_Condition. The
' constructors create that copy, either blank or filled by Import from the condition being edited.
' The Load handler then fills the controls from it, or resolves a default field and prompts for
' one when that fails. Each control change writes into the copy and then calls Refresh_Formula,
' which sets the operator button caption, and Refresh_Example, which runs the copy's own check
' against the sample text. Only Save imports the copy back into Original_Condition and returns
' DialogResult.Yes, and getCondition hands the copy itself to the caller.
Imports Janus.Windows.GridEX

Public Class frm_Condition_Check

#Region "Declarations"
    Dim Fields As IDSS.Reports.Designer.Field__Mgr
    Dim Report As IDSS.Reports.Designer.Report__Detail
    ''' <summary>
    ''' Working copy that every control edits; Refresh_Example tests it and getCondition returns it.
    ''' </summary>
    Dim Selected_Condition As IDSS.Reports.Designer.Condition__Detail
    ''' <summary>
    ''' Either the condition passed in for editing or a fresh blank one in create mode; it is
    ''' written only by buttSave_Click.
    ''' </summary>
    Dim Original_Condition As IDSS.Reports.Designer.Condition__Detail
    Dim defaultField As IDSS.Reports.Designer.Field__Detail
    ''' <summary>
    ''' Source of the current target field; here it is used only to show its title in lblSource.
    ''' </summary>
    Dim Selected_Source As IDSS.Reports.Designer.Source__Detail
    ''' <summary>
    ''' Chooses the Load path: True fills the controls from the imported condition, False resolves
    ''' defaultField or prompts for a field.
    ''' </summary>
    Dim isEdit As Boolean = False

#End Region

#Region "Object"

    ''' <summary>
    ''' Create mode: starts a blank Field_Check condition with no target field, which Load then
    ''' tries to fill from defaultField.
    ''' </summary>
    Sub New(ByVal _Fields As IDSS.Reports.Designer.Field__Mgr, _
            ByVal _Report As IDSS.Reports.Designer.Report__Detail, _
            ByVal _defaultField As IDSS.Reports.Designer.Field__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        Fields = _Fields
        Selected_Condition = New IDSS.Reports.Designer.Condition__Detail
        Selected_Condition.Condition_Type = IDSS.Reports.Designer.Condition__Detail.Condition_Types.Field_Check
        Report = _Report
        defaultField = _defaultField
        Original_Condition = New IDSS.Reports.Designer.Condition__Detail
        isEdit = False

    End Sub

    ''' <summary>
    ''' Edit mode: the controls write into a separate Condition__Detail filled by Import, so
    ''' property changes do not land on the caller's object until Save.
    ''' </summary>
    Sub New(ByVal _Fields As IDSS.Reports.Designer.Field__Mgr, _
            ByVal _Report As IDSS.Reports.Designer.Report__Detail, _
            ByVal _defaultField As IDSS.Reports.Designer.Field__Detail, _
            ByVal _Original_Condition As IDSS.Reports.Designer.Condition__Detail)

        InitializeComponent()

        Fields = _Fields
        Selected_Condition = New IDSS.Reports.Designer.Condition__Detail
        Selected_Condition.Condition_Type = IDSS.Reports.Designer.Condition__Detail.Condition_Types.Field_Check
        Report = _Report
        defaultField = _defaultField
        Original_Condition = _Original_Condition
        Selected_Condition.Import(Original_Condition)
        isEdit = True

    End Sub

#End Region

    ''' <summary>
    ''' Runs once before the form is shown, so any field picker opened from here appears first as
    ''' its own modal dialog.
    ''' </summary>
    Private Sub frm_Condition_Check_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load


        ' Setting txtTargetValue raises its TextChanged handler, which stores the trimmed text
        ' back and refreshes the example. Setting the checkbox does not write back, because its
        ' handler ignores changes while the box is unfocused.
        If isEdit Then

            ' Get the Selected Source
            Selected_Source = Fields.getSource(Selected_Condition.Target_Field.DB_Source)

            ' Selected Field
            txtSelected_Field.Text = Selected_Condition.Target_Field.Field_Title

            ' Target Value
            txtTargetValue.Text = Selected_Condition.Target_Value

            ' Case Sensitivity
            cbCaseSensitive.Checked = Selected_Condition.Check__Case_Sensitive

            ' Selected Formula
            Refresh_Formula()

            ' Source
            If Not IsNothing(Selected_Source) Then
                ' Without a resolved source, the label keeps its designer text.
                lblSource.Text = String.Format("[{0}]", Selected_Source.Title)
            End If

        Else

            ' Get the Source
            Selected_Source = Fields.getSource(defaultField.DB_Source)

            ' Do we have default Field to select?
            If Not IsNothing(Selected_Source) Then

                ' Get the Matching Field
                Selected_Condition.Target_Field = Selected_Source.getField_By_Title(defaultField.Field_Title)

                ' Do we get the defaultField
                If Not IsNothing(Selected_Condition.Target_Field) Then

                    ' Fill the Text of the Field
                    txtSelected_Field.Text = Selected_Condition.Target_Field.Field_Title
                    lblSource.Text = String.Format("[{0}]", Selected_Source.Title)

                    ' get the default Formula Type
                    If Selected_Condition.Target_Field.isNumber Then
                        ' A field that is neither a number nor a string leaves Formula_Type
                        ' unchanged.
                        Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
                    ElseIf Selected_Condition.Target_Field.isString Then
                        Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Equals
                    End If

                    Refresh_Formula()

                Else ' We didn't get the default Field to selected, prompt them to set the field
                    ' Opens the field picker as a modal dialog before this form is shown.
                    ' Number__Equals is then set unless a text field was picked, and Refresh_Formula
                    ' is not called here.
                    buttGetField_Click(buttGetField, New System.EventArgs)
                    ' get the default Formula Type
                    If IsNothing(Selected_Condition.Target_Field) OrElse Not Selected_Condition.Target_Field.isString Then
                        Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
                    End If
                End If

            Else ' We Need to get the Selected_Field and Selected_Source
                ' Prompt for the Selected Field
                buttGetField_Click(buttGetField, New System.EventArgs)
                ' get the default Formula Type
                If IsNothing(Selected_Condition.Target_Field) OrElse Not Selected_Condition.Target_Field.isString Then
                    ' Same fallback as the branch above, but here no source matched
                    ' defaultField.DB_Source at all, so the picker is the only way to get a field.
                    Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
                End If
            End If

        End If

        ' Runs in both modes so that the Pass/Fail label matches the starting condition against
        ' the current example text.
        Refresh_Example()


    End Sub

    Private Sub buttFormula_Click(sender As System.Object, e As System.EventArgs) Handles buttFormula.Click

    End Sub

    ''' <summary>
    ''' Builds a new menu on every mouse release, listing only the formulas that fit the field's
    ''' kind. Each item's Tag carries the Formula_Types value that the handler copies. With no
    ''' target field, no menu appears.
    ''' </summary>
    Private Sub buttFormula_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles buttFormula.MouseUp

        ' Make sure the thing is not nothing
        If Not IsNothing(Selected_Condition.Target_Field) Then

            Dim cmToolbar As New ContextMenu
            If Selected_Condition.Target_Field.isNumber Then
                cmToolbar.MenuItems.Add("Equals", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
                cmToolbar.MenuItems.Add("Greater than", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Greater_than
                cmToolbar.MenuItems.Add("Less than", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Less_than
                cmToolbar.MenuItems.Add("Greater than or Equal to", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Greater_than_Or_Equal_To
                cmToolbar.MenuItems.Add("Less than or Equal to", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Less_than_Or_Equal_To
                cmToolbar.MenuItems.Add("Is Zero", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Is_Zero
                cmToolbar.MenuItems.Add("Is Not Zero", AddressOf menu__Number).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Is_Not_Zero

            ElseIf Selected_Condition.Target_Field.isString Then
                cmToolbar.MenuItems.Add("Equals", AddressOf menu__String).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Equals
                cmToolbar.MenuItems.Add("Contains", AddressOf menu__String).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Contains
                cmToolbar.MenuItems.Add("Does Not Contain", AddressOf menu__String).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Does_Not_Contain
                cmToolbar.MenuItems.Add("Is Empty", AddressOf menu__String).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Is_Empty
                cmToolbar.MenuItems.Add("Is Not Empty", AddressOf menu__String).Tag = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Is_Not_Empty
            End If

            ' e.Location is relative to the button that raised the event, so the menu opens at the
            ' pointer.
            cmToolbar.Show(sender, e.Location)

        End If

    End Sub

    Private Sub menu__Number(sender As System.Object, e As System.EventArgs)

        ' sender.Tag is late-bound, which requires Option Strict Off, and holds the Formula_Types
        ' value stored when the item was added.
        Selected_Condition.Formula_Type = sender.Tag

        ' Get the Formula
        Refresh_Formula()

        ' Re-checks the example, since a new formula changes the test.
        Refresh_Example()

    End Sub

    ''' <summary>
    ''' The sample is trimmed before check_Condition, so leading or trailing spaces never change the
    ''' result; the label is the only output.
    ''' </summary>
    Private Sub Refresh_Example()

        ' Does the Condition Pass
        If Selected_Condition.check_Condition(txtExample.Text.Trim) Then
            lblSaveNote.ForeColor = Color.DarkGreen
            lblSaveNote.Text = "Pass"
        Else
            lblSaveNote.ForeColor = Color.DarkRed
            lblSaveNote.Text = "Fail"
        End If

    End Sub

    ''' <summary>
    ''' Maps the formula to the operator caption. The two zero tests also force txtTargetValue to
    ''' "0", which through its TextChanged handler sets Target_Value to "0" and reruns the example.
    ''' Any value not listed here shows SET.
    ''' </summary>
    Private Sub Refresh_Formula()

        Select Case Selected_Condition.Formula_Type
            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
                buttFormula.Text = "="

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Greater_than
                buttFormula.Text = ">"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Less_than
                buttFormula.Text = "<"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Greater_than_Or_Equal_To
                buttFormula.Text = ">="

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Less_than_Or_Equal_To
                buttFormula.Text = "<="

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Is_Zero
                ' Is Zero shares the "=" caption with Equals; only the forced 0 target tells them
                ' apart on screen.
                buttFormula.Text = "="
                txtTargetValue.Text = "0"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Is_Not_Zero
                buttFormula.Text = "!="
                txtTargetValue.Text = "0"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Equals
                buttFormula.Text = "="

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Contains
                buttFormula.Text = "Contains"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Does_Not_Contain
                buttFormula.Text = "Not Contain"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Is_Empty
                buttFormula.Text = "Is Empty"

            Case IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Is_Not_Empty
                buttFormula.Text = "Not Empty"

            Case Else
                buttFormula.Text = "SET"
        End Select

    End Sub

    Private Sub menu__String(sender As System.Object, e As System.EventArgs)

        ' Behaves the same as menu__Number; both take the formula from the clicked item's Tag.
        Selected_Condition.Formula_Type = sender.Tag

        ' Get the Formula
        Refresh_Formula()

        Refresh_Example()

    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs)

    End Sub

    ''' <summary>
    ''' The target is stored trimmed, so " 5 " becomes "5". Text set from code, as in Load and
    ''' Refresh_Formula, also arrives here.
    ''' </summary>
    Private Sub txtTargetValue_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTargetValue.TextChanged

        ' Set the Target Value
        Selected_Condition.Target_Value = txtTargetValue.Text.Trim

        Refresh_Example()

    End Sub

    ''' <summary>
    ''' The sample value is only used for the preview; it is never stored on the condition.
    ''' </summary>
    Private Sub txtExample_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtExample.TextChanged

        Refresh_Example()

    End Sub

    ''' <summary>
    ''' Only a Yes result changes anything; any other result leaves the field, source and formula as
    ''' they were. The picker is disposed either way. Besides the button, Load calls this handler
    ''' directly in create mode.
    ''' </summary>
    Private Sub buttGetField_Click(sender As System.Object, e As System.EventArgs) Handles buttGetField.Click

        Dim frm_GetField As New frm_Column_Search(Report, Fields, defaultField)

        Dim ans As DialogResult = frm_GetField.ShowDialog
        If ans = System.Windows.Forms.DialogResult.Yes Then

            ' Get the Selected Column
            Selected_Source = frm_GetField.getSource
            Selected_Condition.Target_Field = frm_GetField.getField

            ' Show the Selected Field
            txtSelected_Field.Text = Selected_Condition.Target_Field.Field_Title
            lblSource.Text = String.Format("[{0}]", Selected_Source.Title)

            ' Keep the formula only when it matches the kind of the new field
            Dim formulaName As String = Selected_Condition.Formula_Type.ToString
            If Selected_Condition.Target_Field.isNumber AndAlso Not formulaName.StartsWith("Number__") Then
                Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.Number__Equals
            ElseIf Selected_Condition.Target_Field.isString AndAlso Not formulaName.StartsWith("String__") Then
                Selected_Condition.Formula_Type = IDSS.Reports.Designer.Condition__Detail.Formula_Types.String__Equals
            End If
            Refresh_Formula()
            Refresh_Example()

        End If

        frm_GetField.Dispose()

    End Sub

    Private Sub cbCaseSensitive_CheckedChanged(sender As Object, e As EventArgs) Handles cbCaseSensitive.CheckedChanged

        ' The Focused test makes only user changes count; the assignment in Load, made while the
        ' box is unfocused, neither writes back nor refreshes.
        If cbCaseSensitive.Focused Then
            ' set the case sensitivity
            Selected_Condition.Check__Case_Sensitive = cbCaseSensitive.Checked

            ' Ask for a refresh
            Refresh_Example()
        End If

    End Sub

    ''' <summary>
    ''' Returns the working copy itself, not Original_Condition; in create mode this is how the
    ''' caller receives the new condition.
    ''' </summary>
    Public Function getCondition() As IDSS.Reports.Designer.Condition__Detail
        Return Selected_Condition
    End Function

    ''' <summary>
    ''' Import copies the edits into the object the caller passed, or into the blank one in create
    ''' mode. Setting DialogResult then closes the modal form with Yes.
    ''' </summary>
    Private Sub buttSave_Click(sender As System.Object, e As System.EventArgs) Handles buttSave.Click
        Original_Condition.Import(Selected_Condition)
        DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
End Class
