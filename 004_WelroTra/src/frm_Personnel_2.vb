' Wraps a uc_Personnel control in a window. Load creates it and docks it to fill the form.
' FormClosing calls Cleanup and then disposes it.
Imports WelroTra.PRIRELOR
Public Class frm_Personnel_2

    Private ucPer As uc_Personnel

    Private Sub frm_Personnel_2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ucPer.Cleanup()
        ucPer.Dispose()
    End Sub

    Private Sub frm_Personnel_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2


        ucPer = New uc_Personnel
        Me.Controls.Add(ucPer)
        ucPer.Dock = DockStyle.Fill

        Call setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' ucPer exists only after Load has run, so callers must show the form before calling this.
    ''' </summary>
    Friend Sub Load_This_Person(iD As String, target_tab As Integer)
        ucPer.Load_This_Person(iD, target_tab)
    End Sub
End Class
