' Keeps a single settings window for the call list form, creating it again when it was never made
' or has been disposed.
Imports WelroTra.PRIRELOR.Loggingx.Logger

Namespace PRIRELOR
Public Class Settings
    Public Shared Settings_Page As frm_Settings_v3 = Nothing
    Friend Shared Sub Open_Settings(sender As frm_CallList_v6)
        If IsNothing(Settings_Page) Then
            Settings_Page = New frm_Settings_v3
            ' Font_Changed is wired to the caller only when a new window is created, so reopening
            ' an existing window adds no second handler.
            AddHandler Settings_Page.Font_Changed, AddressOf sender.Font_Changed
        Else
            If Settings_Page.IsDisposed Then
                Settings_Page = New frm_Settings_v3
                AddHandler Settings_Page.Font_Changed, AddressOf sender.Font_Changed
            End If
        End If

        If Settings_Page.WindowState = FormWindowState.Minimized Then
            Settings_Page.WindowState = FormWindowState.Normal
        End If
        Settings_Page.Show()
        Settings_Page.BringToFront()
    End Sub
End Class
End Namespace
