Imports Xunit

' A report window closed while its pull's thread waited on the service.
Partial Public Class ServerTests

    <Fact>
    Public Sub Call_Totals_Pull_Ends_Quietly_When_Its_Form_Was_Closed()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Today")
        f.GetType().GetField("sLocs", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, Location_1())
        f.Show() : f.Close()
        Run(f, "Report_Start")
    End Sub
End Class
