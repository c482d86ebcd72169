Partial Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbSearchC As System.Windows.Forms.GroupBox
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtAccPO As System.Windows.Forms.TextBox
    Friend WithEvents txtAccMem As System.Windows.Forms.TextBox
    Friend WithEvents cmbAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents buttClear As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbReferrals As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents buttSearch As System.Windows.Forms.Button
    Friend WithEvents txtCarModel As System.Windows.Forms.TextBox
    Friend WithEvents txtCarMake As System.Windows.Forms.TextBox
    Friend WithEvents txtCarYear As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents buttExport_Excel As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents txtCallType As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents buttPrint As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtCallID As TextBox
    Friend WithEvents cmbCenter As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents pFields As Panel
    Friend WithEvents buttChangeCols As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents lvFields As ListView
    Friend WithEvents chField As ColumnHeader
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents pTask As Panel
    Friend WithEvents lvTask As ListView
End Class
