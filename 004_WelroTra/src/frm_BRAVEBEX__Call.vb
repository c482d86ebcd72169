' Holds the designer half of a Windows form: control fields declared WithEvents so handlers can
' bind to them through Handles clauses, private per-form state fields, and a Dispose override that
' frees the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_BRAVEBEX__Call
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtp_Complete As DateTimePicker
    Friend WithEvents buttAddNoSend As Button
    Friend WithEvents ByFaxIntroToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReSendEmailToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReSendPulsarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PulsarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CallDetailToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReminderCloseOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaymentInvoiceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CancellationToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents pbClose As PictureBox
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents txtProviderNotes As TextBox
    Friend WithEvents lblPNotes As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents cmbAccount_Call As ComboBox
    Friend WithEvents Label49 As Label

    ''' <summary>
    ''' None of these fields has an initializer, so the structure starts at its default value, the
    ''' numbers at zero and the strings at Nothing.
    ''' </summary>
    Private Selected_BRAVEBEX As mod_BRAVEBEX.strucBRAVEBEXCallDetail
    Private Selected_Provider As Integer
    Private Fax_Body As String
    Private Fax_Target As String
    Private Fax_ID As Long
    Private Selected_ID As Long

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container can be Nothing and is checked first; when disposing is False, managed
            ' members are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still disposes even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
