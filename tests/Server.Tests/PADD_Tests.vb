Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' PADD, the digital monitor working club offers by itself, against the stand-in server through
' TPop's own engine and record classes: its fetch of an offer (6512) brings the offer's call, and
' each step it logs (PADD.Logs.Record, 4200) reaches the server.
Partial Public Class ServerTests

    Private Shared ReadOnly Bob_Offer As Guid = Guid.Parse("8c0d5e22-1f3a-4b7c-8d90-1e2f3a4b5c02")

    <Fact>
    Public Sub PADD_Fetches_An_Offers_Call_And_Its_Steps_Reach_The_Server()
        Signed_In()
        ' frm_RSO.tmrRSO_Tick's request: s = {who, title}, l = {location, MA, PADD id}, g = {offer}.
        Dim padd_ID = Misc.Get_Special_ID()
        Dim c As New Call_old__Detail
        c.DeCompile_3(Active(6512, {"Administrator", "Bob Beacon, 300 Elm St, Springfield"}, {1, 1, padd_ID}, {Bob_Offer}))
        Assert.Equal("Bob Beacon", c.Cus_Name)
        Assert.Equal("PO880002", c.RCPO)

        ' The step PADD logs as it opens the call screen (frm_RSO.Open_Fetched), queued for the server:
        ' the engine's requester thread, not started here, would send it.
        PADD.Logs.Record("Bob Beacon, 300 Elm St, Springfield", "RSO", "Opened for PADD", padd_ID, 1, 1, 1, Bob_Offer)
        Dim r = Queued().Last(Function(x) x.header = 4200)
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(r.header, r.Loc_ID, r.Section, r.s, r.l, r.g))
        Dim logged = "PADD " & padd_ID & " RSO: Opened for PADD (Bob Beacon"
        Assert.Contains(logged, F.Log_Text(logged))
    End Sub
End Class
