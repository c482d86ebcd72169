Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR
Imports Xunit

' The Sybevia sync settings (Accounting Manager) and the personnel Skill Sets tab.
Public Class Sybevia_Skills_Tests

    Private Shared Sub Run(o As Object, name As String, ParamArray args() As Object)
        Try
            o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Only Use Average Miles needs an amount; "Don't Sync" with the box blank closes and is saved.</summary>
    <Fact>
    Public Sub Sybevia_settings_close_with_Dont_Sync_and_no_amount()
        Signed_In()
        Dim was = CStr(Settings()("Sybevia_Settings"))
        ' A box the old check shows is closed again, so that the failing case ends.
        Dim t As New Timer With {.Interval = 300}
        Using f As New frm_Sybevia_Sync
            AddHandler t.Tick, Sub()
                                   For Each o In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot f).ToList()
                                       o.Close()
                                   Next
                               End Sub
            Ctl(Of RadioButton)(f, "rbMileage_Ignore").Checked = True
            Ctl(Of TextBox)(f, "txtMileage_Amt").Text = ""
            Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
            t.Start()
            Run(f, "frm_Sybevia_Sync_FormClosing", f, e)
            t.Dispose()
            Assert.False(e.Cancel)
            Dim c As New Acc_Rec.Sybevia_Sync.Settings__Details
            c.DeCompile(CStr(Settings()("Sybevia_Settings")))
            Assert.Equal(CInt(Acc_Rec.Sybevia_Sync.mileage_choice.Ignore), c.Mileage_Action)
        End Using
        Settings()("Sybevia_Settings") = was
        Settings().Save()
    End Sub

    ''' <summary>A click in the Skill Sets grid before a person is picked opens nothing and throws nothing.</summary>
    <Fact>
    Public Sub Skill_Sets_grid_click_before_a_person_is_picked_does_nothing()
        Signed_In()
        Using u As New ucAssignments
            Run(u, "gx_MouseUp", Nothing, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        End Using
    End Sub
End Class
