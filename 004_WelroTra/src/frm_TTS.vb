Public Class frm_TTS

    Private Sub frm_TTL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Setup_Screen()

    End Sub

    Private Sub Setup_Screen()

    End Sub

    Private Sub cboVoxOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVoxOptions.SelectedIndexChanged

        ' The selected index is used directly as an index into GetVoices, so the list order must
        ' match the order of the voices.
        The_Voice.Voice = The_Voice.GetVoices.Item(cboVoxOptions.SelectedIndex)
        ' The setting is saved on every change, so the chosen voice is kept across runs.
        My.Settings.Default_Voice = cboVoxOptions.SelectedIndex
        My.Settings.Save()

    End Sub

    Private Sub buttTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttTest.Click

    End Sub


    Public Function Voice__Setup() As Boolean

    End Function

    Private Sub buttRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRestart.Click
        Voice__Setup()

        Setup_Screen()

    End Sub
End Class

''' <summary>
''' The program's text-to-speech voice (a SAPI SpVoice, used late-bound: Voice, GetVoices). Nothing
''' creates one here: there is no SAPI (COM) on this machine, so the voice list stays empty.
''' </summary>
Public Module mod_TTS
    Public The_Voice As Object
End Module
