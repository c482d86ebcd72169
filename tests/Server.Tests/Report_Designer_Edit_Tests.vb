Imports System.Reflection
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports.Designer
Imports Xunit

' The report designer's Edit window (frmReport_Edit) against the stand-in server: its Data Tables
' Included grid's menu, shown by the window's own handler, adds a data table to the design.
Partial Public Class ServerTests

    <Fact>
    Public Sub The_Data_Tables_Menu_Adds_A_Table_That_The_Design_Keeps()
        Signed_In()
        Dim fields As New Field__Mgr
        Run(fields, "Setup_Fields", Settings(20100, l:={1}))
        Dim report As New Report__Detail With {.Report_Type = Report_Types.Single_Group_By}
        report.Selected_Sources__Titles.Add("Call Storage")
        Dim id = CLng(Settings(20000, {"Tables", JsonConvert.SerializeObject(report), "1"}, {1}))
        Dim design = JsonConvert.DeserializeObject(Of List(Of Report_Designer_Detail))(Settings(20200, l:={1})).Single(Function(x) x.AutoNum = id)
        GetType(Report_Designer_Detail).GetField("Report", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(design, JsonConvert.DeserializeObject(Of Report__Detail)(Settings(20310, l:={id})))

        Dim ctx = Threading.SynchronizationContext.Current
        Dim f = Activator.CreateInstance(GetType(frmReport_Edit), design, fields)
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Dim wf = f.GetType().BaseType.Assembly
        f.Show()
        ' The menu runs its own message loop: the pick (Add → Location) is made from inside it, and the
        ' menu closed by Mono's own close.
        Dim listed As New List(Of String)
        Threading.Tasks.Task.Run(Sub()
                                     Threading.Thread.Sleep(500)
                                     f.BeginInvoke(New Action(Sub()
                                                                  Dim cm = Member(f, "Menu__Data_Table_Includes")
                                                                  For Each mi In cm.MenuItems
                                                                      Dim l As New List(Of String)
                                                                      For Each x In mi.MenuItems
                                                                          l.Add(CStr(x.Text))
                                                                      Next
                                                                      listed.Add(mi.Text & ": " & String.Join(", ", l))
                                                                  Next
                                                                  cm.MenuItems(0).MenuItems(0).PerformClick()
                                                                  cm.GetType().GetMethod("Hide", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(cm, Nothing)
                                                              End Sub))
                                 End Sub)
        Dim right = [Enum].Parse(wf.GetType("System.Windows.Forms.MouseButtons"), "Right")
        Run(f, "gxSources_MouseUp", Member(f, "gxSources"), Activator.CreateInstance(wf.GetType("System.Windows.Forms.MouseEventArgs"), right, 1, 5, 5, 0))
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Assert.Equal({"Add: Location", "Remove: Call Storage"}, listed.ToArray())

        ' The edit is saved at once (20410), queued for the engine's thread (which only the program's
        ' start runs): sent here as that thread sends it; the window's reply handler shows "Saved" and
        ' the design the server gives back holds both tables.
        Dim save = Queued().ToArray().Single(Function(x) x.Page_ID = CLng(Member(f, "myID")))
        Assert.Equal(20410, save.header)
        Assert.True(Send_Queued(save))
        Assert.Equal("Saved", Member(f, "SaveToolStripMenuItem").Text)
        Assert.Equal({"Call Storage", "Location"}, JsonConvert.DeserializeObject(Of Report__Detail)(Settings(20310, l:={id})).Selected_Sources__Titles.ToArray())
        f.Close()
    End Sub
End Class
