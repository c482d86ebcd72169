Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A SELVATIA club's offer (the seeded Road America one) against the stand-in server, through TPop's own
' SELVATIA packets over the outbound channel: the offer's fields as the digital monitor reads them, its
' accept (12200) confirmed by the club (5010), and the GOA asked for the accepted job (12100 GOANeeded)
' approved (5007), as the GOA window waits for it; the monitor's Entries show the club's answer.
Partial Public Class ServerTests

    Private Shared ReadOnly Sam_Offer As Guid = Guid.Parse("8c0d5e22-1f3a-4b7c-8d90-1e2f3a4b5c03")

    <Fact>
    Public Sub A_SELVATIA_Offer_Accepted_Is_Confirmed_And_Its_GOA_Approved()
        Dim me_ = Signed_In()
        Dim before = Newest(me_)
        Dim sel = GetType(WCF_Engine).Assembly.GetType("WelroTra.PRIRELOR.Digital.SELVATIA")
        Dim f = Function(name As String, args() As Object) sel.GetMethod(name, BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, args)

        ' frm_RSO.New_Digital's fields: round, now, seconds, job id, dispatch id, title, client id, club location id, response id, PO, club, source type.
        Dim v = Active(6500, g:={Sam_Offer}).Split({"p{b_"}, StringSplitOptions.None)
        Dim d As New Digital.Digital__Detail With {.JobID = v(3), .v2 = v(4), .Client_ID = v(6), .Club_Loc_ID = v(7), .Account = v(10), .Source_Type = CInt(v(11)), .Contractor_ID = "RA3001"}
        Assert.True(d.Is_SELVATIA)
        Assert.Equal("SELVATIA - Road America", d.From__Proper)

        Assert.True(CBool(f("send_DispResp", {f("get_Packet__Accepted", {d, "30", 0D})})))
        ' The board's Request GOA on the call made from it (tracking ID dispatch*Option1*Option2, vendor id:club location).
        Dim goa = f("get_Packet__GOA", {New Digital.SELVATIA_Account_Tracking_ID("990003**"), "Cannot contact customer", "", "RDAM", "RA3001", "RL3001", Sam_Offer.ToString})
        Assert.True(CBool(f("send_Channel", {goa, False})))

        Dim heard = Updates(me_, before)
        Assert.Contains(heard, Function(u) u.Data_Header = 5010 AndAlso u.Data_Target = "7730003*PO990003**")
        Assert.Contains(heard, Function(u) u.Data_Header = 5007 AndAlso u.Target_UID = Sam_Offer AndAlso u.Data_Target = "Approved")
        ' The monitor's Entries show the club's answer to the accept.
        Assert.Equal("Approved", Jobs(Active(6200, {""}, {1})).Single(Function(x) x.Digital_UID = Sam_Offer).get_Club_Response)
    End Sub
End Class
