' Shows a checkbox list dialog built from ItemData entries: the constructor lays out the form from
' the item count, then adds each item with its starting checked state. In single-select mode an
' ItemCheck handler clears every other row whenever one row changes. After the dialog closes,
' callers read the checked entries either as numbers parsed from HiddenValue or as their display
' texts. ItemData's ToString supplies the text each row shows.
Partial Public Class SelectionDialog : Inherits Form

    ' POUR CREER DES FENETRES DE SELECTION D'ITEMS ( ENGIN, COMMUNES ETC )
    Public Sub New(items As List(Of ItemData), AllowMultiSelect As Boolean, title As String)
        InitializeForm(items.Count, AllowMultiSelect, title)

        For Each item As ItemData In items
            checkedListBox.Items.Add(item, item.checked)
        Next
    End Sub

    Private Sub InitializeForm(cnt As Integer, AllowMultiSelect As Boolean, title As String)
        StartPosition = FormStartPosition.CenterParent
        ' Height grows by 20 pixels per item, so 5 items give a 300 by 200 form.
        Size = New Size(300, 100 + (cnt * 20))
        Me.Text = title

        checkedListBox.CheckOnClick = True
        checkedListBox.Bounds = New Rectangle(10, 10, 250, cnt * 20)

        If AllowMultiSelect = False Then
            ' AJOUTE UNE GESTION POUR SELECTION UNIQUEMENT 
            AddHandler checkedListBox.ItemCheck, Sub(sender, e)
                                                     ' ItemCheck fires before the clicked row takes its
                                                     ' new state, so clearing all other rows leaves at
                                                     ' most that row checked.
                                                     For n = 0 To checkedListBox.Items.Count - 1
                                                         If n <> e.Index Then checkedListBox.SetItemChecked(n, False)
                                                     Next
                                                 End Sub
        End If

        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        ' The buttons sit 20 pixels below the list, so with 5 items they are placed at y = 120.
        btnOK.Location = New Point(50, (cnt * 20) + 20)  ' hauteur des items + 20 pour larger les checkbox

        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.Location = New Point(160, (cnt * 20) + 20)

        Controls.Add(checkedListBox)
        Controls.Add(btnOK)
        Controls.Add(btnCancel)

        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public Function GetSelectedItems() As List(Of Long)
        Dim selectedItems As New List(Of Long)()

        For Each item As ItemData In checkedListBox.CheckedItems
            ' Long.Parse throws if HiddenValue is not numeric text; with nothing checked the list
            ' comes back empty.
            selectedItems.Add(Long.Parse(item.HiddenValue))
        Next

        Return selectedItems
    End Function

    Public Function GetSelectedTitles() As List(Of String)
        Dim selectedTitles As New List(Of String)()

        For Each item As ItemData In checkedListBox.CheckedItems
            selectedTitles.Add(item.DisplayText)
        Next

        Return selectedTitles
    End Function

    Private Sub SelectionDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

Public Class ItemData

    Public Property DisplayText As String
    Public Property HiddenValue As String
    Public Property [checked] As Boolean
    ''' <summary>
    ''' The CheckedListBox shows each entry through this text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return DisplayText
    End Function
End Class
