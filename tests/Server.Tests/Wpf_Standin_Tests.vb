Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The program's WPF calls on the run-time stand-ins (stubs/Wpf): Call Stats drawing its
' chart lines and giving its button back, and the group editor's own message for a wrong name.
Partial Public Class ServerTests

    <Fact>
    Public Sub Call_Stats_Fills_Its_Grids_And_Gives_Its_Pull_Report_Button_Back()
        Signed_In()
        ' The master accounts and the seed's location, as the boot loads them, for the screen's location list.
        GetType(Master_Account.MA_Mgr).GetMethod("Sync__Thread", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        ' Opened as the report menu opens it, its location ticked and Pull Report clicked.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_Report__CallStats
        f.Visible = True
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Loc_List().Remove(loc)
        Click(f, "buttPullReport")
        ' The pull (2210) queued for the engine's thread (which only the program's start runs), sent as that thread sends it.
        Assert.True(Send_Queued(Queued().Last(Function(x) x.Page_ID = CLng(Member(f, "my_page_id")))))
        Assert.Equal("Pull Report", CStr(Member(f, "buttPullReport").Text))
        Assert.Equal("Complete", CStr(Member(f, "lblCA_S1").Text))
        Assert.NotEmpty(Member(f, "lvQB").Items)
        Assert.True(Member(f, "gxData_Core").RowCount > 0)
        ' Its first slot label hides the slot's line, and shows it again.
        Click(f, "lblCA_S1")
        Assert.Equal("Hidden", Member(f, "chart_PSlot1").Visibility.ToString())
        Click(f, "lblCA_S1")
        Assert.Equal("Visible", Member(f, "chart_PSlot1").Visibility.ToString())
        f.Close()
    End Sub

    <Fact>
    Public Sub A_Group_Named_With_A_Bang_Gets_The_Group_Editors_Own_Message()
        ' Add Group's InputBox answered "bad!", then cancelled; what the message box between them says is kept.
        Dim said As String = Nothing, asked = False
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               Dim tb = box.Controls.OfType(Of TextBox).SingleOrDefault()
                               If tb Is Nothing Then
                                   ' Mono's message box keeps its text in msgbox_text.
                                   said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                   box.Close()
                               ElseIf Not asked Then
                                   asked = True
                                   tb.Text = "bad!"
                                   box.AcceptButton.PerformClick()
                               Else
                                   t.Stop()
                                   box.CancelButton.PerformClick()
                               End If
                           End Sub
        Dim ctx = Threading.SynchronizationContext.Current
        Using u As New ucGroups
            t.Start()
            Click(u, "AddGroup")
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Assert.StartsWith("Please enter a valid group name", said)
    End Sub
End Class
