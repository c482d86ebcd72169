' Declares the controls of a Windows Forms pricing profile screen, along with the form-level state
' the screen works with. The controls include Janus grids, tabs and edit boxes, plus standard
' menus, labels, panels, buttons and text boxes. The state fields hold current selections: a
' pricing profile, a vehicle pricing header with its group and grid row, a part price item, and a
' duplicate make and model. There are also slots for an original profile and two search strings.
' None of these fields is initialised here, so each reference starts as Nothing and the Boolean as
' False until assigned.
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR.Ecomm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pricing_Profile_EComm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses. Assigning a
    ''' new control to one of these fields moves those bindings to the new control.
    ''' </summary>
    Friend WithEvents cbApply_Mods As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tpVehicleSearch As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxVS As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip6 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tpDuplicates As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents MenuStrip7 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDupChangeLog As System.Windows.Forms.TextBox
    Friend WithEvents GuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxAccess As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttAddAccess As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterPricingProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalModsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttShowExample2 As System.Windows.Forms.Button
    Friend WithEvents txtMessage_To_Customer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents buttHelpQuotable As System.Windows.Forms.Button

    ''' <summary>
    ''' Master_Group and Selected_PP share the Pricing_Profile__Detail type, so two separate profile
    ''' objects can be held at once.
    ''' </summary>
    Dim Master_Group As Pricing_Profile__Detail

    Dim Selected_PP As Pricing_Profile__Detail

    Dim No_PW_Required As Boolean

    ''' <summary>
    ''' Because this is a Const, its text is compiled into each place that reads it.
    ''' </summary>
    Const FILE_TAG As String = "frm_Pricing_Profile"

    ''' <summary>
    ''' The vehicle selection is kept in three parts: the header detail, its grid row and the group
    ''' detail. Each part may be Nothing on its own, since none is set here.
    ''' </summary>
    Dim Selected_SVP As Vehicle_Pricing_Header__Detail
    Dim Selected_VRow As Janus.Windows.GridEX.GridEXRow
    Dim Selected_VGroup As Vehicle_Pricing___Detail

    Dim Selected_PPRow As Janus.Windows.GridEX.GridEXRow

    Dim Selected_PPItem As Part_Price__Detail

    ''' <summary>
    ''' These fields use the full MM namespace because only LORRILIA is imported at the top.
    ''' </summary>
    Dim Dup__Selected_Make As WelroTra.PRIRELOR.MM.Make__Detail
    Dim Dup__Selected_Model As WelroTra.PRIRELOR.MM.Model__Detail

    Dim Orginal_Profile As Pricing_Profile__Detail

    ''' <summary>
    ''' This is typed As Long to match the exception profile id below.
    ''' </summary>
    Const MASTER_PROFILE_ID As Long = 2

    ''' <summary>
    ''' The literal is larger than the Integer maximum of 2,147,483,647, so As Long is required. It
    ''' still sits well below the Long maximum of about 9.22 × 10^18.
    ''' </summary>
    Const MASTER_EXCEPTION_PROFILE_ID As Long = 202106021756423931

    ''' <summary>
    ''' This is kept apart from Selected_PPRow and Selected_VRow, so a row chosen in one grid does
    ''' not overwrite another grid's selection.
    ''' </summary>
    Dim selected_Dup_Row As Janus.Windows.GridEX.GridEXRow

    ''' <summary>
    ''' Both strings start as Nothing rather than an empty string, so code that reads them must
    ''' allow for Nothing.
    ''' </summary>
    Dim Search_Terms As String
    Dim Search_Terms_New As String

End Class
End Namespace
