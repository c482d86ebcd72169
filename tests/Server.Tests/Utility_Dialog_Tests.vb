Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The multi-select list of the personnel Skill Sets tab's Create New Group, as ucAssignments uses
' it: its picks kept by the stand-in and back in the boot's group load.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Skill_Group_Picked_In_The_Selection_Dialog_Is_In_The_Group_Load()
        Signed_In()
        Dim jump = CLng(Settings(60009, {"Jump Start", "Roadside"}))
        Dim tire = CLng(Settings(60009, {"Tire Change", "Roadside"}))
        ' ucAssignments.menu__Open_Groups: every skill listed, the ticked ones sent with 60006.
        Dim picked As List(Of Long)
        Dim ctx = Threading.SynchronizationContext.Current
        Using d As New SelectionDialog(New List(Of ItemData) From {
                New ItemData With {.DisplayText = "Jump Start", .HiddenValue = jump.ToString, .checked = True},
                New ItemData With {.DisplayText = "Tire Change", .HiddenValue = tire.ToString, .checked = True}}, True, "Skills to Include")
            d.Show()
            picked = d.GetSelectedItems()
        End Using
        ' The dialog installed the WinForms context; the engine's calls would wait on it.
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Dim num = CLng(Settings(60006, {"1", "Road Crew"}, picked.ToArray))
        Assert.True(num > 0)
        ' The boot's 7340 (Mgr_Skill_Sets' group load) gives it back with the skills picked.
        Dim s = Settings(WCF_Engine.Commands.Get_sg_List, {Date_TS.get_SDT(#1/1/1980#)})
        Dim groups As New List(Of Personnel.SkillSets.Groups__Detail)
        Do Until String.IsNullOrEmpty(s)
            Dim g As New Personnel.SkillSets.Groups__Detail
            g.DeCompile(s)
            groups.Add(g)
        Loop
        Dim kept = groups.Single(Function(x) x.AutoNum = num)
        Assert.Equal("Road Crew", kept.Title)
        Assert.Equal(1L, kept.Ma_Id)
        Assert.Equal("*" & jump & "*" & tire & "*", kept.Skill_Sets)
    End Sub
End Class
