''' <summary>
''' The notice the hub shows before the tech-hour reports open. Accepted is True only after the
''' user presses Accept; closing the window any other way leaves it False.
''' </summary>
Public Class frm_Disclaimer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the Accept click handler sets this to True. Closing the window with the title-bar
    ''' button leaves the default of False.
    ''' </summary>
    Public Property Accepted As Boolean = False

    ''' <summary>
    ''' Each button also carries a DialogResult, so a modal caller gets OK or Cancel as well as
    ''' Accepted.
    ''' </summary>
    Private WithEvents buttAccept As New Button With {.Text = "Accept", .DialogResult = DialogResult.OK}
    Private WithEvents buttDecline As New Button With {.Text = "Decline", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Disclaimer"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(420, 170)

        Dim lbl As New Label With {
            .Text = "The hours in this report are worked out from the techs' event logs and the calls they ran. " &
                    "They are estimates: check them against the techs' own records before they are used for pay.",
            .Location = New Point(12, 12), .Size = New Size(396, 100)}
        buttAccept.Location = New Point(252, 128)
        buttDecline.Location = New Point(333, 128)
        Controls.AddRange({lbl, buttAccept, buttDecline})
        ' Enter clicks Accept and Esc clicks Decline, so both run their Click handlers and set
        ' Accepted.
        AcceptButton = buttAccept
        CancelButton = buttDecline
    End Sub

    Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click
        Accepted = True
        Close()
    End Sub

    Private Sub buttDecline_Click(sender As Object, e As EventArgs) Handles buttDecline.Click
        Accepted = False
        Close()
    End Sub

End Class
