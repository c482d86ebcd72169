' Partial Windows Forms class for viewing and editing one pricing profile. The constructors put a
' working copy of the profile in Selected_PP and keep the caller's object in Orginal_Profile. On
' Load, the form registers for engine responses, sets up the grid and the makes list, and shows or
' removes the admin tab. It then pushes the profile into the controls through Show_Selected and
' may send an auto-sync load request. Responses come back on the engine's event and are sent to
' the UI thread only when they carry one of this form's two page IDs.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.SQL
Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel4 As Panel
    Friend WithEvents cmbGroups As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents MenuStrip5 As MenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents buttDelete_Group As ToolStripMenuItem
    Friend WithEvents buttClone_Group As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents SplitContainer5 As SplitContainer
    Friend WithEvents cbLockPrice As CheckBox
    Friend WithEvents gxPrices As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip4 As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Label4 As Label
    Friend WithEvents cbApply_Mods As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents SplitContainer6 As SplitContainer
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents buttShowExample As Button
    Friend WithEvents txtMessage As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label38 As Label
    Friend WithEvents buttShowExample2 As Button
    Friend WithEvents txtMessage_To_Customer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label40 As Label
    Friend WithEvents txtGroupTitle As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents VendorFilterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BrandFilterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cbNotQuotable As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtgroupname As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label10 As Label

#Region " Declarations "
    ''' <summary>
    ''' Set in Load from Get_Special_ID; Connection__Response accepts responses tagged with either
    ''' this value or my_page_id.
    ''' </summary>
    Private My_ID As Long

#Region " Base Pricing Variables "
    Private Master_Group As Pricing_Profile__Detail = Nothing
    ''' <summary>
    ''' Working copy that the form edits and displays; both constructors replace it with a new
    ''' instance.
    ''' </summary>
    Public Selected_PP As Pricing_Profile__Detail
    Private No_PW_Required As Boolean

#Region " Variables "
    Private MG_Password__Past As Boolean = False
    Private MG_View_Only As Boolean = False
    Private Selected_Country_Code As String = "USA"
    ''' <summary>
    ''' Assigned when the field is initialised, before Load runs, so the auto-sync requests in Load
    ''' already carry it as their page ID.
    ''' </summary>
    Private my_page_id As Long = PRIRELOR.Misc.Get_Special_ID
    Private Selected_Issues__Is_Multi As Boolean = False

    Public Selected_PPRow As GridEXRow = Nothing
    Private Selected_PPItem As Part_Price__Detail = Nothing

    Private Dup_Last_Used As New List(Of Vehicle_Pricing_Header__Detail)
    Private Profiles_To_Update As New Queue(Of Long)

    Private Local_Admin As Boolean = False

    ''' <summary>
    ''' Holds the object the caller passed in, not the rebuilt copy in Selected_PP.
    ''' </summary>
    Private Orginal_Profile As Pricing_Profile__Detail
    ''' <summary>
    ''' Treated like profile ID 2 everywhere in this class: it keeps the admin tab and the sync menu
    ''' items are disabled.
    ''' </summary>
    Private Const MASTER_EXCEPTION_PROFILE_ID As Long = 202106021756423931

    Private Select_Usage_Key As String = ""
    Private ucOverride As uc_Override_Items = New uc_Override_Items
    Private ucVendorFilter As uc_Filter = New uc_Filter()
    Private ucBrandFilter As uc_Filter = New uc_Filter()
#End Region
#End Region

#Region " LS Commission Group Variables "
    Public Selected_Price_Group As New Pricing__Match_Groups_v3
    Public Selected_Price_Item As New Pricing__Match_Items_v3.ItemType
    Public Selected_Location As New WelroTra.PRIRELOR.Location.Location__Detail
#End Region

#Region " Duplication "
    Private selected_Dup_Row As Janus.Windows.GridEX.GridEXRow = Nothing
#End Region

    ''' <summary>
    ''' Column names of price groups
    ''' </summary>
    ''' <remarks></remarks>
    Private gxColumns As New List(Of String) From {"Match Key", "Action", "Key Type", "COGS", "Adj",
                                                   "Markup", "Retail", "Labor", "Upcharge",
                                                   "Svc/Prog", "S/H", "Lock"}
    ''' <summary>
    ''' Property Names of price groups
    ''' </summary>
    ''' <remarks></remarks>
    Private itemNames As New List(Of String) From {"ID_Key", "Action", "Keytype", "CoG", "CogsAdj",
                                                   "Markup", "Retail", "Labor", "Upcharge",
                                                   "ServiceProgramming", "Shipping_and_Handling", "Lock_Price"}
    Private actionDesc As List(Of String) = New List(Of String) From {"Price", "Dealer", "LS", "Special"}

    Private Search_Live As Boolean = False

#End Region

#Region " Form Operations "
    ''' <summary>
    ''' With no profile given, the form works on empty profile objects and leaves No_PW_Required
    ''' False, so the password panel stays visible.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.txtCode.Text = ""
        Me.Selected_PP = New Pricing_Profile__Detail
        Me.No_PW_Required = False
        Me.Orginal_Profile = New Pricing_Profile__Detail
    End Sub

    ''' <summary>
    ''' Selected_PP is rebuilt from the string returned by Compile on the caller's profile, and the
    ''' caller's object itself is kept in Orginal_Profile. ByRef is not used to reassign the
    ''' argument.
    ''' </summary>
    Public Sub New(ByRef Selected_Profile As Pricing_Profile__Detail, ByVal No_PW As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.txtCode.Text = ""
        Me.Selected_PP = New Pricing_Profile__Detail
        Me.Selected_PP.Decompile(Selected_Profile.Compile)
        Me.Orginal_Profile = Selected_Profile
        Me.No_PW_Required = No_PW
    End Sub

    Private Sub frm_Pricing_Profile_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Text = Me.Selected_PP.Title
        Me.CenterToScreen()
        ' Registered before the auto-sync requests below are sent, so their responses can reach
        ' Connection__Response.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Me.My_ID = WelroTra.PRIRELOR.Misc.Get_Special_ID

        ' Only a form built with No_PW True hides the second panel of SplitContainer4.
        If No_PW_Required Then SplitContainer4.Panel2Collapsed = True

        Setup_GX()

        ' The first item has value 0 and stands for all makes; every later item uses the make's
        ' MyID as its value.
        Dim New_I As New Janus.Windows.EditControls.UIComboBoxItem    ' All Makes
        New_I.Text = " All Makes"
        New_I.Value = 0
        Me.cmbMakes.Items.Add(New_I)
        For Each M As WelroTra.PRIRELOR.MM.Make__Detail In WelroTra.PRIRELOR.MM.Mgr.LSMakes
            New_I = New Janus.Windows.EditControls.UIComboBoxItem
            New_I.Text = M.Name
            New_I.Value = M.MyID
            Me.cmbMakes.Items.Add(New_I)
        Next M

        ' Removing the page from tcMain.TabPages is what takes the tab header away; setting
        ' Visible False alone does not hide a TabPage's tab.
        If Me.Selected_PP.ID = 2 Or Me.Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            Me.tpAdmin.Visible = True
        Else
            Me.tpAdmin.Visible = False
            Me.tcMain.TabPages.Remove(Me.tpAdmin)
        End If

        ' Runs after the grid and makes list are filled, so the refreshes it triggers work on
        ' prepared controls.
        Show_Selected()

        ' Send Auto_Sync Request??
        If Me.Selected_PP.Auto_Sync Then
            ' Auto_Sync is checked first: if both sync flags are set, only profile 2 is requested
            ' and the exception profile is not.
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Commands.Load,
                                           Nothing, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {"1"}, New Long() {2}, Nothing)
        ElseIf Me.Selected_PP.Auto_Sync_Exceptions Then
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Commands.Load,
                                           Nothing, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {"1"}, New Long() {MASTER_EXCEPTION_PROFILE_ID}, Nothing)
        End If

        ' Hide Pricing Profile and Exception Profile Update options
        If Me.Selected_PP.ID = 2 Or Me.Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            ' Disabled for the two master profiles so that neither is offered an update from the
            ' master.
            Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the profile's flags, modifier fields and title into the controls, then decodes access
    ''' settings and refreshes the group list, snapshot and analysis views.
    ''' </summary>
    Private Sub Show_Selected()
        Dim Selected_Hash As String = Me.Selected_PP.TC_Range

        Me.MasterPricingProfileToolStripMenuItem.Checked = Me.Selected_PP.Auto_Sync
        Me.MasterExceptionsProfileToolStripMenuItem1.Checked = Me.Selected_PP.Auto_Sync_Exceptions
        ' Overrides the checks set just above: for profile 2 or the master exception profile, both
        ' sync items end up unchecked and disabled whatever the stored flags say.
        If Me.Selected_PP.ID = 2 Or Me.Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            Me.MasterPricingProfileToolStripMenuItem.Enabled = False
            Me.MasterExceptionsProfileToolStripMenuItem1.Enabled = False
            Me.MasterPricingProfileToolStripMenuItem.Checked = False
            Me.MasterExceptionsProfileToolStripMenuItem1.Checked = False
        End If

        Dim Misc_Hash As String = Me.Selected_PP.Misc

        Me.txtMod_CoG.Text = Me.Selected_PP.Mod_CoG
        Me.txtMod_Labor.Text = Me.Selected_PP.Mod_Labor
        Me.txtMod_Markup_Percents.Text = Me.Selected_PP.Mod_Markup
        Me.txtMod_Svr_Prog.Text = Me.Selected_PP.Mod_ServiceProgramming
        Me.txtMod_Upcharge.Text = Me.Selected_PP.Mod_Upcharge

        Me.txtTitle.Text = Me.Selected_PP.Title

        Access__Decompile()

        Refresh_Group_list() ' Display list of Commission Groups
        Refresh_Snapshot()
        Refresh_Analysis() 'refresh the analysis charts
    End Sub

    ''' <summary>
    ''' Every response from WCF_Engine.Req reaches this handler, possibly off the UI thread. Only
    ''' responses whose Page_ID matches my_page_id or My_ID are handled, and those are sent to
    ''' Connection__Response__Action through Invoke.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        If r.Page_ID = Me.my_page_id Or r.Page_ID = Me.My_ID Then
            Try
                ' If Invoke throws, for example because the form's handle no longer exists, the
                ' exception is caught and the response is dropped.
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region

End Class
End Namespace
