Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports LiveCharts.Charts
Imports System.Web
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbServicesRendered As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents cbActiveSMS__Receipts As System.Windows.Forms.CheckBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cbIncludeTaxes_When_Quoted As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents tpOverrides_Holidays As System.Windows.Forms.TabPage
    Friend WithEvents tpOverridesv3 As System.Windows.Forms.TabPage
    Friend WithEvents cbLanmenix__Reject_Messages_Only_Update As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents VCardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tpEComm As TabPage
    Friend WithEvents Label109 As Label
    Friend WithEvents Panel22 As Panel
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents rbQ__Use_LSQuoter As RadioButton
    Friend WithEvents rbQ__Use_LSConnect As RadioButton
    Friend WithEvents rbQ__Use_Mixed As RadioButton
    Friend WithEvents tpEcomm2 As TabPage
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents ser_txtMessageToCustomer As TextBox
    Friend WithEvents Panel23 As Panel
    Friend WithEvents shopper_cbLocksmithOnly As CheckBox
    Friend WithEvents Label113 As Label
    Friend WithEvents txtConvenienceFee As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents buttShowExample_ConvFee_CC As Button
    Friend WithEvents buttShowExample_ConvFee_Cash As Button

    ''' <summary>
    ''' These controls are created at runtime rather than by the designer, so closing releases them
    ''' here.
    ''' </summary>
    Private ucEComm As uc_EComm_Settings
    Private LocOverrides_Holidays As uc_Overridesv3
    Private LocOverridesv3 As uc_Overridesv3
    Private wvEcomm As Microsoft.Web.WebView2.WinForms.WebView2

    Private Sub frm_LocationN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' An enabled Save button is what marks unsaved changes here.
        If Me.buttSaveChanges.Enabled = True Then
            ' Only Yes lets the window close; No and Cancel both keep it open.
            If MessageBox.Show("Changes have been made and not saved!  Are you sure you want to exit?", "Exit Locations", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                Me.Dispose()
                Locations.Location_Form = Nothing
                Exit Sub
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Detach from server responses so the request object no longer calls back into this form
        ' or keeps it alive once it is disposed.
        RemoveHandler Req.Response, AddressOf Connection__Response

        ' The web view may never have been created, so it is released only when present.
        If Not IsNothing(wvEcomm) Then

            ' Take it off the tab page before disposing it so the page holds no disposed control.
            Me.tpEcomm2.Controls.Remove(Me.wvEcomm)

            Me.wvEcomm.Dispose()

        End If

        Me.LocOverrides_Holidays.Cleanup()
        Me.LocOverridesv3.Cleanup()


        ucEComm.Shutdown()

        Me.Dispose()

        ' Clearing the shared reference makes the next open create a new window instead of reusing
        ' this disposed one.
        Locations.Location_Form = Nothing

    End Sub


End Class
