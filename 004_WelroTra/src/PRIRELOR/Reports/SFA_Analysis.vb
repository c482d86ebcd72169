' Runs a report on a new worker thread, keeping the target grid and the date-range options in
' fields for it.
Imports WelroTra.PRIRELOR.Reports
Imports System.Threading

Namespace PRIRELOR.Reports
Public Class SFA_Analysis

    Private target_gx As Janus.Windows.GridEX.GridEX
    Private R_Options As Report_Options

    Public Sub Run_Report(options As Report_Options, ByRef gx As Janus.Windows.GridEX.GridEX)
        target_gx = gx
        R_Options = options
        Dim t As New Thread(AddressOf Run_Report__Thread)
        t.Start()
    End Sub

    Public Overridable Sub Run_Report__Thread()


        ' Invoke calls Run_Report__Finished synchronously on this same worker thread, not on the
        ' UI thread.
        Dim lambda_log As New System.Windows.Forms.MethodInvoker(AddressOf Run_Report__Finished)
        lambda_log.Invoke()
    End Sub

    Private Sub Run_Report__Finished()
    End Sub

End Class

End Namespace
