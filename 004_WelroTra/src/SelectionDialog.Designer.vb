Partial Public Class SelectionDialog
    Inherits Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'SelectionDialog
        '
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Name = "SelectionDialog"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents checkedListBox As New CheckedListBox
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button
End Class
