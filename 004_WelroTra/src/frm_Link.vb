' Lets the user pick one field from a first data source and one from another to form a link,
' returned by getLink. The constructors choose between create and edit mode, and Load fills two
' GridEX grids and the source combo boxes from the shared field manager. Picking a source in a
' combo reloads its grid. The grid's "Select Field" menu then resolves the highlighted title into
' Field_1 or Field_2. Refresh_OK enables Save only once both field boxes show text.
Imports Janus.Windows.GridEX

Public Class frm_Link
    Dim Fields As IDSS.Reports.Designer.Field__Mgr
    Dim Source_1 As IDSS.Reports.Designer.Source__Detail
    Dim Source_2 As IDSS.Reports.Designer.Source__Detail
    Dim Field_1 As IDSS.Reports.Designer.Field__Detail
    Dim Field_2 As IDSS.Reports.Designer.Field__Detail
    Dim isEdit As Boolean
    Dim Selected_Link As IDSS.Reports.Designer.Link__Detail
    Dim Grid_Menu As ContextMenu

    ''' <summary>
    ''' Create mode: the grouped source becomes the first source, and no fields are preset.
    ''' </summary>
    Sub New(ByVal FieldMgr As IDSS.Reports.Designer.Field__Mgr, ByVal groupedSource As IDSS.Reports.Designer.Source__Detail)
        InitializeComponent()
        Fields = FieldMgr
        Source_1 = groupedSource
        isEdit = False
    End Sub
    ''' <summary>
    ''' Edit mode: Load takes both fields and the example text from Link.
    ''' </summary>
    Sub New(ByVal FieldMgr As IDSS.Reports.Designer.Field__Mgr, ByVal groupedSource As IDSS.Reports.Designer.Source__Detail, ByVal Link As IDSS.Reports.Designer.Link__Detail)
        InitializeComponent()
        Fields = FieldMgr
        Source_1 = groupedSource
        isEdit = True
        Selected_Link = Link
    End Sub
    ''' <summary>
    ''' Field_1 becomes the link's source and Field_2 its target, and the example text is trimmed
    ''' before it is stored.
    ''' </summary>
    Public Function getLink() As IDSS.Reports.Designer.Link__Detail
        Return New IDSS.Reports.Designer.Link__Detail With {.Target_Field = Field_2, .Source_Field = Field_1, .ExampleDefault = txtExampleResult.Text.Trim}
    End Function
    Private Sub frm_Link_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Each grid gets a fresh root table, and its column keys "Field" and "Type" are the keys
        ' that the refresh and menu methods read by.
        gxS1.RootTable = New GridEXTable
        gxS2.RootTable = New GridEXTable
        gxS1.RootTable.Columns.Add("Field")
        gxS1.RootTable.Columns.Add("Type")
        gxS2.RootTable.Columns.Add("Field")
        gxS2.RootTable.Columns.Add("Type")

        ' The first combo holds only the grouped source's title.
        cmbSource1.Items.Add(Source_1.Title)
        cmbSource1.Text = Source_1.Title

        ' The second combo offers every other source, compared by Title, so the grouped source
        ' never appears on the target side.
        For Each item In Fields.Source_List
            If item.Title <> Source_1.Title Then
                cmbSource2.Items.Add(item.Title)
            End If
        Next

        ' In edit mode the text boxes and combo texts come from the existing link instead of the
        ' grid being filled here.
        If isEdit Then
            Field_1 = Selected_Link.Source_Field
            Field_2 = Selected_Link.Target_Field
            txtExampleResult.Text = Selected_Link.ExampleDefault
            txtSourceField.Text = Selected_Link.Source_Field.Field_Title
            txtTargetField.Text = Selected_Link.Target_Field.Field_Title
            cmbSource1.Text = Selected_Link.Source_Field.DB_Source
            cmbSource2.Text = Selected_Link.Target_Field.DB_Source
        Else
            Refresh_Field_Set_1()
        End If
    End Sub

    ''' <summary>
    ''' Lists each field whose DB_Source matches the first combo's text, alongside its output type.
    ''' </summary>
    Private Sub Refresh_Field_Set_1()
        gxS1.ClearItems()

        For Each foundField In Fields.Field_List
            If foundField.DB_Source = cmbSource1.Text Then
                ' BeginEdit and EndEdit wrap both cell writes so the new row is committed with
                ' Field and Type together.
                Dim Ref = gxS1.AddItem
                Ref.BeginEdit()
                Ref.Cells("Field").Value = foundField.Field_Title
                Ref.Cells("Type").Value = foundField.getOutput_Type
                Ref.EndEdit()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Mirrors Refresh_Field_Set_1 for the second combo and grid.
    ''' </summary>
    Private Sub Refresh_Field_Set_2()
        gxS2.ClearItems()

        For Each foundField In Fields.Field_List
            If foundField.DB_Source = cmbSource2.Text Then
                Dim Ref = gxS2.AddItem
                Ref.BeginEdit()
                Ref.Cells("Field").Value = foundField.Field_Title
                Ref.Cells("Type").Value = foundField.getOutput_Type
                Ref.EndEdit()
            End If
        Next
    End Sub

    Private Sub cmbSource1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSource1.SelectedIndexChanged
        ' The source is re-resolved by title, and when the lookup returns Nothing the grid keeps
        ' its previous rows.
        Source_1 = Fields.getSource(cmbSource1.Text)
        If Not IsNothing(Source_1) Then
            Refresh_Field_Set_1()
        End If
    End Sub
    Private Sub cmbSource2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSource2.SelectedIndexChanged
        Source_2 = Fields.getSource(cmbSource2.Text)
        If Not IsNothing(Source_2) Then
            Refresh_Field_Set_2()
        End If
    End Sub

    Private Sub gxS1_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxS1.FormattingRow

    End Sub

    Private Sub gxS1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxS1.MouseUp

        ' Any earlier menu is disposed before a new one replaces it, so one menu object is held at
        ' a time; the menu opens on any button release over the grid.
        If Not IsNothing(Grid_Menu) Then Grid_Menu.Dispose()
        Grid_Menu = New ContextMenu
        Dim _menu As ContextMenu = Grid_Menu
        _menu.MenuItems.Add("Select Field", New EventHandler(AddressOf menu__Select_Field1))
        _menu.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub menu__Select_Field1(ByVal sender As Object, ByVal e As System.EventArgs)
        If gxS1.SelectedItems.Count = 0 Then Return
        ' The first selected row's "Field" text is looked up within Source_1, so the title has to
        ' exist in that source.
        Field_1 = Source_1.getField_By_Title(CStr(gxS1.SelectedItems(0).GetRow.Cells("Field").Value))
        ' On a failed lookup the box is cleared and Save is refreshed to match.
        If IsNothing(Field_1) Then
            txtSourceField.Text = ""
        Else
            txtSourceField.Text = Field_1.Field_Title
        End If
        Refresh_OK()
    End Sub


    Private Sub gxS2_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxS2.FormattingRow

    End Sub

    Private Sub gxS2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxS2.MouseUp
        If Not IsNothing(Grid_Menu) Then Grid_Menu.Dispose()
        Grid_Menu = New ContextMenu
        Dim _menu As ContextMenu = Grid_Menu
        _menu.MenuItems.Add("Select Field", New EventHandler(AddressOf menu__Select_Field2))
        _menu.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub menu__Select_Field2(ByVal sender As Object, ByVal e As System.EventArgs)
        If gxS2.SelectedItems.Count = 0 Then Return
        ' The lookup runs against Source_2, which is assigned when a source is chosen in the
        ' second combo.
        Field_2 = Source_2.getField_By_Title(CStr(gxS2.SelectedItems(0).GetRow.Cells("Field").Value))
        If IsNothing(Field_2) Then
            txtTargetField.Text = ""
        Else
            txtTargetField.Text = Field_2.Field_Title
        End If
        Refresh_OK()
    End Sub

    ''' <summary>
    ''' Save starts disabled and is re-enabled only when both boxes are non-empty; for example, a
    ''' source title with an empty target box leaves it off.
    ''' </summary>
    Private Sub Refresh_OK()
        buttSave.Enabled = False

        If Not String.IsNullOrEmpty(txtTargetField.Text) AndAlso Not String.IsNullOrEmpty(txtSourceField.Text) Then
            buttSave.Enabled = True
        End If

    End Sub

End Class
