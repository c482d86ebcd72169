' Edits one composite condition, a list of child conditions joined by And or Or, through a working
' object held in Selected_Condition. The constructors either start an empty list or import an
' existing condition, and the load handler fills a grid with one row per child. Context menus add,
' edit, duplicate or remove children, and each one ends by calling refresh_Conditions to rebuild
' the grid. A child set opens another instance of this same form, so sets can nest to any depth.
' Saving stores the And/Or choice, imports the working object into Original_Condition and sets
' DialogResult to Yes; callers then read the result through getCondition.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Reports.Designer

Public Class frm_Set_Conditions

    Private Fields As Field__Mgr
    Private Selected_Condition As Condition__Detail
    Private Report As Report__Detail
    ''' <summary>
    ''' Takes the edits only in buttSave_Click; with the first constructor it is a new object no
    ''' caller holds, so callers must use getCondition.
    ''' </summary>
    Private Original_Condition As Condition__Detail
    Private defaultField As Field__Detail

    ''' <summary>
    ''' Used for a new set: the working condition starts as an empty list joined by And.
    ''' </summary>
    Public Sub New(ByVal _Fields As Field__Mgr, ByVal _Report As Report__Detail, ByVal _defaultField As Field__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Fields = _Fields
        Selected_Condition = New Condition__Detail
        Selected_Condition.Check_Method = Condition__Detail.Check_Methods.And
        Selected_Condition.Condition_Type = Condition__Detail.Condition_Types.List_of_Conditions
        Report = _Report
        defaultField = _defaultField
        Original_Condition = New Condition__Detail
    End Sub

    ''' <summary>
    ''' Used to edit an existing condition: edits go into a separate object, and _Condition receives
    ''' them only through Import on save.
    ''' </summary>
    Public Sub New(ByVal _Fields As Field__Mgr, ByVal _Report As Report__Detail, ByVal _Condition As Condition__Detail, ByVal _defaultColumn As Field__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Fields = _Fields
        Selected_Condition = New Condition__Detail
        Report = _Report
        Original_Condition = _Condition
        defaultField = _defaultColumn
        Selected_Condition.Import(Original_Condition)
        ' A condition of type none is turned into an empty And list, so the form always works on a
        ' list.
        If Selected_Condition.Condition_Type = Condition__Detail.Condition_Types.none Then
            Selected_Condition.Condition_Type = Condition__Detail.Condition_Types.List_of_Conditions
            Selected_Condition.Check_Method = Condition__Detail.Check_Methods.And
        End If

    End Sub

    Private Sub frm_Set_Conditions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The hidden ID column keeps each child's Guid; the menu handlers read it back to find the
        ' child behind the selected row.
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("ID").Visible = False
        gx.RootTable.Columns.Add("Condition")
        gx.RootTable.Columns.Add("Check")

        ' If the stored method is neither And nor Or, both buttons stay unchecked and save leaves
        ' the method as it was.
        rbAnd.Checked = (Selected_Condition.Check_Method = Condition__Detail.Check_Methods.And)
        rbOr.Checked = (Selected_Condition.Check_Method = Condition__Detail.Check_Methods.Or)

        refresh_Conditions()
    End Sub

    Private Sub refresh_Conditions()
        ' The grid is rebuilt from the list on every call, so any row selection is lost.
        gx.ClearItems()
        For Each Condition As Condition__Detail In Selected_Condition.Condition_List
            Dim row As GridEXRow = gx.AddItem
            With row
                .BeginEdit()
                .Cells("ID").Value = Condition.ID
                .Cells("Condition").Value = Condition.getShort
                .Cells("Check").Value = ""

                .EndEdit()
            End With
        Next

        gx.AutoSizeColumns()
    End Sub

    Private Sub buttAddCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddCondition.Click

    End Sub

    Private Sub buttAddCondition_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttAddCondition.MouseUp
        Dim menu As New System.Windows.Forms.ContextMenu

        'Menu items
        menu.MenuItems.Add("Column Condition", AddressOf menu__Column_Condition)
        menu.MenuItems.Add("Condition Set", AddressOf menu__New_Condition)

        menu.Show(sender, e.Location)
    End Sub
    
    Private Sub menu__Edit_Condition(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not gx.SelectedItems.Count = 0 Then
            ' Only the first selected row is used, even when several are selected.
            Dim ID As Guid = gx.SelectedItems(0).GetRow.Cells("ID").Value

            For Each Condition As Condition__Detail In Selected_Condition.Condition_List
                If Condition.ID = ID Then
                    ' The child in the list is handed to the edit form directly; after a
                    ' non-cancel result only the grid is refreshed, and the list is not changed
                    ' here.
                    Dim frm_Check As New frm_Condition_Check(Fields, Report, defaultField, Condition)
                    If frm_Check.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    refresh_Conditions()
                    Exit Sub
                End If

            Next

        End If
    End Sub

    Private Sub menu__Column_Condition(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm_Check As New frm_Condition_Check(Fields, Report, defaultField)
        If Not frm_Check.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            ' The returned condition is appended at the end, so rows keep the order in which they
            ' were added.
            Selected_Condition.Condition_List.Add(frm_Check.getCondition)
            refresh_Conditions()
        End If
    End Sub

    Private Sub menu__New_Condition(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The nested form gets no condition, so it starts as an empty And list; its result becomes
        ' a single child of this set.
        Dim frm_Set As New frm_Set_Conditions(Fields, Report, defaultField)
        If Not frm_Set.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Selected_Condition.Condition_List.Add(frm_Set.getCondition())
            refresh_Conditions()
        End If
    End Sub

    Public Function getCondition() As Condition__Detail
        Return Selected_Condition
    End Function

    Private Sub buttSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSave.Click
        If rbAnd.Checked = True Then
            Selected_Condition.Check_Method = Condition__Detail.Check_Methods.And
        ElseIf rbOr.Checked = True Then
            Selected_Condition.Check_Method = Condition__Detail.Check_Methods.Or
        End If

        ' The working object is pushed into Original_Condition only here, so closing without
        ' saving leaves the passed condition untouched by this form.
        Original_Condition.Import(Selected_Condition)

        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub gx_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        ' The menu appears only when a row is selected, because the duplicate and remove handlers
        ' read SelectedItems(0) without checking.
        If Not gx.SelectedItems.Count = 0 Then
            Dim menu As New System.Windows.Forms.ContextMenu

            'Menu items  
            menu.MenuItems.Add("Edit Condition", AddressOf menu__Edit_Condition)
            menu.MenuItems.Add("Duplicate Condition", AddressOf menu__Dup_Condition)
            menu.MenuItems.Add("-")
            menu.MenuItems.Add("Remove Condition", AddressOf menu__Remove_Condition)

            menu.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__Dup_Condition(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Original As Condition__Detail = Selected_Condition.getCondation(gx.SelectedItems(0).GetRow.Cells("ID").Value)
        If Not IsNothing(Original) Then
            Dim Copy As New Condition__Detail
            Copy.Import(Original)
            ' The copy gets a new Guid; if it kept the old one, lookups by ID could not tell the
            ' copy from the original.
            Copy.ID = Guid.NewGuid
            Selected_Condition.Condition_List.Add(Copy)
            refresh_Conditions()
        End If
    End Sub

    Private Sub menu__Remove_Condition(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The child is removed by the Guid read from the selected row, and the grid is rebuilt so
        ' it matches the list.
        Selected_Condition.removeCondation(gx.SelectedItems(0).GetRow.Cells("ID").Value)
        refresh_Conditions()
    End Sub
End Class
