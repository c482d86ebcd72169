Imports System.Windows.Forms
Imports Xunit

' The call screen's vehicle-location dialog (Veh Location choice or "L") hands its summary back
' and ends its ShowDialog so that the call screen under it takes input again.
Public Class Vehicle_Location_Dialog_Tests
    <Fact>
    Public Sub Accept_ends_the_dialog_with_its_summary_and_leaves_the_owner_enabled()
        Using owner As New Form, f As New frm_CallScreen_LocInfo
            owner.Show()
            Ctl(Of ComboBox)(f, "cmbVehLoc").Text = "Gas Pump"
            Dim t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Ctl(Of TextBox)(f, "gas_txtPump").Text = "4"
                                   Ctl(Of Button)(f, "buttAccept").PerformClick()
                               End Sub
            t.Start()
            Assert.Equal(DialogResult.OK, f.ShowDialog(owner))
            Assert.True(f.Accepted)
            Assert.Equal("Pump 4", f.Saved_Info)
            Assert.True(owner.Enabled)
        End Using
    End Sub
End Class
