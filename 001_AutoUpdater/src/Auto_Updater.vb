''' <summary>
''' The updater's start: frm_Update downloads File_Name from the update site (My.Settings.Update_Site)
''' into File_Name & "_" and renames it into place, in the current folder.
''' </summary>
Module Auto_Updater

    Public File_Name As String
    Public Update_Failed As Boolean = False
    Public WithEvents Downloader As New cls_Downloader

    Private frm As frm_Update

    ' The file to update is the first command-line argument; without one it is TPop.exe, the main program.
    Public Sub Main(ByVal args() As String)
        File_Name = If(args.Length > 0, args(0), "TPop.exe")
        Application.EnableVisualStyles()
        frm = New frm_Update
        Application.Run(frm)
        If Update_Failed Then Environment.ExitCode = 1
    End Sub

    ' The downloader raises its events on a thread-pool thread, so the form is updated on its own thread.
    Private Sub Downloader_PercentChange(ByVal per As Integer) Handles Downloader.PercentChange
        frm.BeginInvoke(New MethodInvoker(Sub() frm.progBar.Value = per))
    End Sub

    Private Sub Downloader_Download_Complete() Handles Downloader.Download_Complete
        frm.BeginInvoke(New MethodInvoker(AddressOf frm.All_Done))
    End Sub

End Module
