' Part of a designer-generated Windows Form that releases its component container on disposal and
' declares the form's grid, combo box, button, tool strip and menu controls together with private
' fields for a selected billing account, a selected profile, running totals, a start and end date,
' and a completion counter.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Billing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if releasing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit dispose with an existing
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gxSProfiles As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbAccount As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents buttSaveProAss As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttPullReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblNewPeriod As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ExportTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents cmbSetting_SelfDispatch As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents tsbuttView_Junk As ToolStripButton
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents gxNotes As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AddNoteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PullYearToolStripMenuItem As ToolStripMenuItem

    Private Const FILE_TAG As String = "frm_Mass_Billing_3"
    Private Selected_BAccount As Billing_Account__Detail

    Private Selected_PProfile As Profile__Detail

    ''' <summary>
    ''' Class-level Dim fields are Private and start at zero until assigned.
    ''' </summary>
    Dim Total_Count As Long
    Dim Total_Owed As Decimal

    ''' <summary>
    ''' An unassigned Date holds Date.MinValue, so these fields carry no real range until set.
    ''' </summary>
    Dim oStart As Date
    Dim oEnd As Date
    Dim Sections_Complete As Integer

End Class
