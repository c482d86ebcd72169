' Base for reports run on a worker thread: Run_Report optionally replaces the settings property,
' then starts a new thread on the subclass's Run_Report__Thread.
Imports WelroTra.PRIRELOR.Reports
Imports System.Threading

Namespace PRIRELOR.Reports
Public MustInherit Class Template

    Public Property settings As Report_Settings

    Public Sub Run_Report(new_settings As Report_Settings)
        settings = new_settings
        Dim t As New Thread(AddressOf Run_Report__Thread)
        t.Start()
    End Sub

    ''' <summary>
    ''' Reuses whatever settings were set before.
    ''' </summary>
    Public Sub Run_Report()
        Dim t As New Thread(AddressOf Run_Report__Thread)
        t.Start()
    End Sub

    Public MustOverride Sub Run_Report__Thread()

End Class
End Namespace
