Imports System.ComponentModel
Imports Newtonsoft

Namespace PRIRELOR.LORRILIA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer owns this container. Components that the designer adds to it are meant to be
    ''' disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Old Form
    'Shortcodes: PPL = Pricing Profile Home
    'Shortcodes; PP = Pricing Profile - Pricing Detail

    Private Master_Group As Pricing_Profile__Detail

    ''' <summary>
    ''' This and the other Selected_ fields start as Nothing. Code that reads them must cope with
    ''' nothing having been chosen yet.
    ''' </summary>
    Private Selected_PP As Pricing_Profile__Detail

    Private No_PW_Required As Boolean 'Used by a few functions

    Private Const FILE_TAG As String = "frm_Pricing_Profile"

    ''' <summary>
    ''' Nothing until a vehicle pricing header is selected, so guard reads of it.
    ''' </summary>
    Private Selected_SVP As Vehicle_Pricing_Header__Detail

    'Group Mod Row Mode - Paste
    ' Last Selected Row- copy
    Private Selected_VRow As Janus.Windows.GridEX.GridEXRow
    ''' <summary>
    ''' Set together with Selected_VRow for copy and paste. If only one of the pair is updated, the
    ''' row and the group it holds can stop matching.
    ''' </summary>
    Private Selected_VGroup As Vehicle_Pricing___Detail

    'Part Pricing - Flat/slider in Vehicles

    'Part Pricing - Pricing List on left
    Private Selected_PPRow As Janus.Windows.GridEX.GridEXRow
    ''' <summary>
    ''' Paired with Selected_PPRow in the same way. Keep the row and the item it represents in step.
    ''' </summary>
    Private Selected_PPItem As Part_Price__Detail

    Private Dup__Selected_Make As MM.Make__Detail
    Private Dup__Selected_Model As MM.Model__Detail

    ''' <summary>
    ''' Keep the field name as it stands, because other code refers to it by this spelling.
    ''' </summary>
    Private Orginal_Profile As Pricing_Profile__Detail

    ''' <summary>
    ''' The master profile ID is a fixed constant. Changing it or the one below points every master
    ''' comparison on this form at a different profile.
    ''' </summary>
    Const MASTER_PROFILE_ID As Long = 2
    ''' <summary>
    ''' This ID is larger than Int32 can hold (202106021756423931 is far above 2,147,483,647), so
    ''' the constant and any variable it is compared with or stored in must stay Long; narrowing it
    ''' to Integer raises an overflow.
    ''' </summary>
    Const MASTER_EXCEPTION_PROFILE_ID As Long = 202106021756423931

    'Dup Access
    Dim selected_Dup_Row As Janus.Windows.GridEX.GridEXRow

    Dim Search_Terms As String
    Dim Search_Terms_New As String
End Class
End Namespace
