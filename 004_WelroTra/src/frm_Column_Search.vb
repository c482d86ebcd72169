' Lets the user pick one field from one of the report's selected sources. On load, the source
' combo is filled from the report. Changing the source looks it up through the field manager and
' refills the grid, and so does each edit of the filter box. Releasing the mouse over the grid
' with a row selected offers a Select item, which stores the chosen field and sets the dialog
' result to Yes. Callers then read getSource and getField.
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports WelroTra.PRIRELOR.Reports

Imports WelroTra.PRIRELOR.Reports.Designer
Public Class frm_Column_Search


    Private Report As WelroTra.PRIRELOR.Reports.Designer.Report__Detail
    Private defaultField As WelroTra.PRIRELOR.Reports.Designer.Field__Detail
    Private Fields As IDSS.Reports.Designer.Field__Mgr
    ''' <summary>
    ''' Stays Nothing until the Select menu item runs, so getField returns Nothing if the dialog
    ''' ends any other way.
    ''' </summary>
    Private Selected_Field As WelroTra.PRIRELOR.Reports.Designer.Field__Detail
    Private Selected_Source As WelroTra.PRIRELOR.Reports.Designer.Source__Detail
    Private cm As ContextMenu

    Public Sub New(ByVal _Report As WelroTra.PRIRELOR.Reports.Designer.Report__Detail, ByVal _Fields As WelroTra.PRIRELOR.Reports.Designer.Field__Mgr, ByVal _defaultField As WelroTra.PRIRELOR.Reports.Designer.Field__Detail)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Report = _Report
        defaultField = _defaultField
        Fields = _Fields

    End Sub

    Private Sub frm_Column_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gx.RootTable = New GridEXTable()
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Type")
        gx.RootTable.Columns.Add("Description")
        For Each so As String In Report.Selected_Sources__Titles
            cmbSources.Items.Add(so)
        Next
        ' Presets the combo to the default field's source; the grid itself is filled from the
        ' combo's selection change, not here.
        cmbSources.Text = defaultField.DB_Source
    End Sub

    Private Sub Refresh_Fields()
        gx.ClearItems()
        If IsNothing(Selected_Source) = False Then
            ' A blank or whitespace-only filter shows every field, otherwise the trimmed,
            ' upper-cased text is passed to each field's Contains.
            Dim use_filter As Boolean = Not String.IsNullOrEmpty(txtFilter.Text.Trim)
            Dim filter_txt As String = txtFilter.Text.Trim.ToUpper
            For Each fld_d As IDSS.Reports.Designer.Field__Detail In Selected_Source.Fields
                If use_filter AndAlso fld_d.Contains(filter_txt) = False Then Continue For
                Dim R As GridEXRow = gx.AddItem
                R.BeginEdit()
                R.Cells("Title").Value = fld_d.Field_Title
                R.Cells("Type").Value = fld_d.getOutput_Type
                R.Cells("Description").Value = fld_d.getDescription
                R.EndEdit()
            Next
            gx.AutoSizeColumns()
        End If
    End Sub

    Private Sub cmbSources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSources.SelectedIndexChanged
        Selected_Source = Fields.getSource(cmbSources.Text)
        Refresh_Fields()
    End Sub

    Friend Function getSource() As WelroTra.PRIRELOR.Reports.Designer.Source__Detail
        Return Selected_Source
    End Function

    Friend Function getField() As WelroTra.PRIRELOR.Reports.Designer.Field__Detail
        Return Selected_Field
    End Function

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Fields()
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        ' With no selected row there is nothing to pick, so no menu is shown.
        If gx.SelectedItems.Count = 0 Then Return
        ' Built once on first use and reused afterwards.
        If cm Is Nothing Then
            cm = New ContextMenu
            cm.MenuItems.Add("Select", New EventHandler(AddressOf menu__Select_Field))
        End If
        cm.Show(CType(sender, Control), e.Location)
    End Sub
    Private Sub menu__Select_Field(sender As Object, e As EventArgs)
        ' Maps the first selected row back to a field by its Title cell, so grid titles are the
        ' only link to the source's fields.
        Selected_Field = Selected_Source.getField_By_Title(CStr(gx.SelectedItems(0).GetRow.Cells("Title").Value))
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub

End Class
