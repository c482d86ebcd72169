Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The Personnel screen's "Signup for Pulsar Updates" box, saved through the screen's own save
' against the stand-in server, kept as the updates list Mass Email sends to.
Partial Public Class ServerTests

    <Fact>
    Public Sub Signup_For_Pulsar_Updates_Is_Saved_As_The_Updates_List()
        Signed_In()
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(Personnel(110, {"ADMIN"}))
        p.ID = "ALERT-" & Guid.NewGuid.ToString("N").Substring(0, 6) : p.UID = Guid.NewGuid : p.Emp_ID = 0
        Assert.Equal("True", Personnel(5111, {p.Compile_v5, "True", "New"}))
        p.Decompile_v5(Personnel(110, {p.ID}))

        ' The person shown on the screen, the box ticked and Save Changes clicked; the engine's
        ' requester thread (not started here) would send the queued save.
        Dim ctx = Threading.SynchronizationContext.Current
        Using u As New uc_Personnel
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            GetType(uc_Personnel).GetField("Selected_Per", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(u, p)
            Run(u, "Fill_Screen", 0)
            Assert.False(CType(Field(u, "cbAlert_Pulsar"), CheckBox).Checked)
            CType(Field(u, "cbAlert_Pulsar"), CheckBox).Checked = True
            Click(u, "buttUpdate")
            Run(u, "Cleanup")
        End Using
        Dim r = Queued().Last(Function(x) x.header = 5111)
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(r.header, r.Loc_ID, r.Section, r.s, r.l, r.g))

        Dim kept As New Personnel.Personnel__Detail
        kept.Decompile_v5(Personnel(110, {p.ID}))
        Assert.True(kept.Alert_Updates)
        Assert.False(kept.Alert_Emergency)
    End Sub
End Class
