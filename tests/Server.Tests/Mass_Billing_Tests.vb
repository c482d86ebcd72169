Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The billing screen the board's Billing opens (frm_Mass_Billing_3), made, not shown.
Partial Public Class ServerTests

    ''' <summary>
    ''' With Shift held and every date prompt answered with text that is no date, the Pull Report
    ''' click must end with its button enabled again.
    ''' </summary>
    <Fact>
    Public Sub Billing_Pull_Report_With_Shift_And_A_Start_That_Is_No_Date_Stays_Usable()
        Signed_In()
        Dim f = Form("WelroTra.frm_Mass_Billing_3")
        Run(f, "Setup_Screen")
        Member(f, "cmbMonth").SelectedIndex = 0
        ' Shift held, as Mono's X11 keyboard keeps it (the key state of VK_SHIFT).
        Dim kb = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("Keyboard", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' The table is indexed by virtual-key code, so &H10 is VK_SHIFT, and the high bit &H80
        ' marks the key as down.
        Dim keys = CType(kb.GetType().GetField("key_state_table", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(kb), Byte())
        ' Each date InputBox answered "soon"; any other box closed.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' Only modal forms are answered, so the billing form itself is left
                               ' alone; a box with no text box is closed, so no message box can
                               ' stall the click.
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               Dim tb = box.Controls.OfType(Of TextBox).SingleOrDefault()
                               If tb Is Nothing Then box.Close() : Return
                               tb.Text = "soon"
                               box.AcceptButton.PerformClick()
                           End Sub
        ' Making WinForms controls can install their own synchronization context, so the current
        ' one is kept and put back afterwards.
        Dim ctx = Threading.SynchronizationContext.Current
        keys(&H10) = &H80
        Try
            t.Start()
            Run(f, "buttPullReport_Click", Nothing, EventArgs.Empty)
        Finally
            ' Shift is released and the timer stopped even if the click throws, so neither carries
            ' into later tests.
            keys(&H10) = 0
            t.Stop()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
        Assert.True(Member(f, "buttPullReport").Enabled)
    End Sub
End Class
