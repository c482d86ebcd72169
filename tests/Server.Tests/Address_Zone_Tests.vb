Imports System.Configuration
Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The parts services' address (mod_Local.Path_Web) taken from TPop's configured reports address,
' and the time zone of the seed's location and of a new one, which the Locations screen converts with.
Partial Public Class ServerTests

    <Fact>
    Public Sub Path_Web_Moves_With_The_Configured_Port()
        ' In a domain of its own, where TPop's modules start afresh.
        Dim d = AppDomain.CreateDomain("port", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            d.DoCallBack(AddressOf Keep_Path_Web)
            Assert.Equal("http://localhost:8841/", d.GetData("Path_Web"))
        Finally
            AppDomain.Unload(d)
        End Try
    End Sub

    Private Shared Sub Keep_Path_Web()
        Dim tpop = GetType(WCF_Engine).Assembly
        ' TPop.exe.config's reports address with the stand-in on port 8841.
        CType(tpop.GetType("WelroTra.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)("TPop_Reports_p_reports") = "http://localhost:8841/Reports_p/reports.asmx"
        AppDomain.CurrentDomain.SetData("Path_Web", tpop.GetType("WelroTra.mod_Local").GetField("Path_Web").GetValue(Nothing))
    End Sub
End Class
