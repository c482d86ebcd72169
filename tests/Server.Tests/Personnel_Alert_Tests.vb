Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The Personnel screen's "Signup for Pulsar Updates" box, saved through the screen's own save
' against the stand-in server, kept as the updates list Mass Email sends to; and the blank record that
' "Add someone new" gives after another person was shown.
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

    <Fact>
    Public Sub A_New_Person_Entered_After_Viewing_Another_Keeps_None_Of_His_Paging_Or_Pay()
        Signed_In()
        ' A person whose second paging slot is used, with a Labor TC1 rate and Hide From Schedule.
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(Personnel(110, {"ADMIN"}))
        p.OutBound(2) = "pager@example.com" : p.OutBound_Used(1) = False : p.OutBound_Used(2) = True
        p.Payroll.Labor_TC1 = "12"
        p.Hide_From_Schedule = True

        ' Shown on the screen, then "Add someone new" (Clear_Screen); the new record as Add New saves it.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim n As Personnel.Personnel__Detail
        Using u As New uc_Personnel
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            GetType(uc_Personnel).GetField("Selected_Per", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(u, p)
            Run(u, "Fill_Screen", 0)
            Assert.True(CType(Field(u, "cbPageAUsed2"), CheckBox).Checked)
            CType(Field(u, "rbAddNew"), RadioButton).Checked = True
            n = CType(GetType(uc_Personnel).GetMethod("Get_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(u, {True}), Personnel.Personnel__Detail)
            Run(u, "Cleanup")
        End Using
        Assert.Equal({False, False, False, False}, n.OutBound_Used.Skip(1).ToArray)
        Assert.Equal("", n.Payroll.Labor_TC1)
        Assert.False(n.Hide_From_Schedule)
    End Sub
End Class
