' Declares the form's designer-built controls, releases its component container on disposal, and
' holds working state sized from the location table in mod_Location.Locs.Location. Field
' initializers run when the form is constructed, before InitializeComponent in New, so every
' per-location array is sized to the location count at that moment.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form disposal still runs even if disposing the
        ' component container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not when
            ' called from finalization, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents gxSimple As Janus.Windows.GridEX.GridEX
    Friend WithEvents chProfiles As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents gxSProfiles As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbAccount As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents buttSaveProAss As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttPullReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblNewPeriod As System.Windows.Forms.ToolStripLabel
    Friend WithEvents buttPullReportP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbWeb As System.Windows.Forms.CheckBox
    Friend WithEvents tpDisputes As System.Windows.Forms.TabPage
    Friend WithEvents gxDisputes As Janus.Windows.GridEX.GridEX
    Friend WithEvents ExportDisputesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDispute_Month As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportEverythingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportTotalsOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PullLONOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PullAdfundOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbSetting_SelfDispatch As ComboBox
    Friend WithEvents Label5 As Label

    Dim iProgress As Integer = 0
    ''' <summary>
    ''' Evaluated once per form instance at construction, so each open form keeps its own value for
    ''' its lifetime.
    ''' </summary>
    Dim my_page_id As Long = PRIRELOR.Misc.Get_Special_ID()

    'DATA Varialbles
    Dim My_Accounts(0) As strucBillers
    Dim New_Account As strucBillers
    Dim Selected_Account As Integer = 0
    Dim My_Profiles(0) As strucProfiles
    Dim Selected_Profile As Integer = 0
    ''' <summary>
    ''' GetUpperBound(0) is the last index, so an upper bound of 9 yields 10 elements, 0 through 9,
    ''' matching the location array's indices; the size is fixed at construction and does not follow
    ''' later changes to the location table.
    ''' </summary>
    Dim Loc_Totals(mod_Location.Locs.Location.GetUpperBound(0)) As strucLoc_Details
    Dim Running__Special As Boolean = False
    Dim Running__Type As Integer = 0
    Dim Center_ID As Long = 0

    ''' <summary>
    ''' These public arrays share the same upper bound as Loc_Totals, so one location index
    ''' addresses the matching entry in each.
    ''' </summary>
    Public Loc_Roll_To(mod_Location.Locs.Location.GetUpperBound(0)) As String
    Public Loc_Call_Count(mod_Location.Locs.Location.GetUpperBound(0)) As Long
    Public Loc_Sec_Total(mod_Location.Locs.Location.GetUpperBound(0)) As Long
    Public loc_CD(mod_Location.Locs.Location.GetUpperBound(0)) As Integer
    Public loc_CF(mod_Location.Locs.Location.GetUpperBound(0)) As Integer
    Public loc_DF(mod_Location.Locs.Location.GetUpperBound(0)) As Integer
    Public loc_SF(mod_Location.Locs.Location.GetUpperBound(0)) As Integer

    Dim Self_Disp_Totals As New List(Of Self_Details)
    Dim oStart As Date
    Dim oEnd As Date
    Dim oWeb As Boolean = False

    Dim Sections_Complete As Integer
    ''' <summary>
    ''' Holds strings in first-in, first-out order; it starts empty for each new form.
    ''' </summary>
    Dim Locations_To_Pull As New Queue(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
