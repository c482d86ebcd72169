Namespace PRIRELOR.AccX
''' <summary>
''' Edits the payroll notes of the selected jobs (Payroll Pro's Notes menu): OK returns the text in
''' txtNotes, Cancel leaves the notes as they were.
''' </summary>
Public Class frm_Notes
    Inherits System.Windows.Forms.Form

    Public txtNotes As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}

    Public Sub New(ByVal sNotes As String)
        Text = "Notes"
        Size = New Size(420, 260)
        StartPosition = FormStartPosition.CenterParent
        txtNotes.Text = sNotes
        Dim pButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        Dim buttCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        Dim buttOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
        pButtons.Controls.Add(buttCancel)
        pButtons.Controls.Add(buttOK)
        Controls.Add(txtNotes)
        Controls.Add(pButtons)
        AcceptButton = buttOK
        CancelButton = buttCancel
    End Sub
End Class
End Namespace
