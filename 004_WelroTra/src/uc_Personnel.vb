Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Personnel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents txtNameLast As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Section_Events_All As System.Windows.Forms.CheckBox
    Friend WithEvents cbApp__Section_Events_My As System.Windows.Forms.CheckBox
    Friend WithEvents cbLanmenixUser As System.Windows.Forms.CheckBox
    Friend WithEvents tpLanmenix As System.Windows.Forms.TabPage
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents lanmenix__txtFraction As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents lanmenix__txtFee As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents buttDisableTech As System.Windows.Forms.Button
    Friend WithEvents cbDefaultInvis As System.Windows.Forms.CheckBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents cbApp__AutoSendSurvey As System.Windows.Forms.CheckBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Reports_Snaps As System.Windows.Forms.CheckBox
    Friend WithEvents buttLogRequest As System.Windows.Forms.Button
    Friend WithEvents buttAdminSetting As System.Windows.Forms.Button
    Friend WithEvents txtEverythingSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Section_Digitals As System.Windows.Forms.CheckBox
    Friend WithEvents cbApp__PPMobile As System.Windows.Forms.CheckBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents tcAccess As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cbAccess__Change_Options As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cbHideFromSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents buttStripNew As System.Windows.Forms.Button
    Friend WithEvents buttLocationsAssigned_Options As System.Windows.Forms.Button
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents cmbSquareCC As System.Windows.Forms.ComboBox
    Friend WithEvents cbPellatra_Houston As System.Windows.Forms.CheckBox
    Friend WithEvents buttResetIndexes As System.Windows.Forms.Button
    Friend WithEvents cbApp__Void As System.Windows.Forms.CheckBox
    Friend WithEvents tpAccessV2 As System.Windows.Forms.TabPage
    Friend WithEvents gxAssigned_Locations As Janus.Windows.GridEX.GridEX

    ''' <summary>
    ''' Holds the personnel record currently shown on this control.
    ''' </summary>
    Private Selected_Per As Personnel__Detail

    ''' <summary>
    ''' This text matches the class name, but renaming the class does not update it.
    ''' </summary>
    Private Const FILE_TAG As String = "uc_Personnel"

    ''' <summary>
    ''' Starts at 0 until assigned. The field itself has nothing that tells 0 apart from an unset
    ''' value.
    ''' </summary>
    Private Selected_WU As Integer
    Private oON As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Member calls such as .Length or
    ''' .Trim throw until a value is assigned, while VB's = comparison and Len treat Nothing as
    ''' empty.
    ''' </summary>
    Private Emp_Updated As String
    ''' <summary>
    ''' Starts at 0 until assigned, the same as Selected_WU.
    ''' </summary>
    Private Selected_Eval As Integer

    ''' <summary>
    ''' Long starts at 0 until assigned.
    ''' </summary>
    Private My_ID As Long

    ''' <summary>
    ''' These four image fields all start as Nothing and are set independently of one another.
    ''' </summary>
    Private Selected_Head_Image As String
    Private Selected_Veh_Image As String


    Private Selected_MA As Master_Account__Detail

    Private Selected_Stored_MA As Master_Account__Detail

    Private Log_Lookup As uc_Logs

    ''' <summary>
    ''' These two are not WithEvents, so a Handles clause cannot target them. Their events can only
    ''' be hooked with AddHandler, and handlers added that way stay attached until RemoveHandler is
    ''' called.
    ''' </summary>
    Private uc_SkillSets As ucAssignments
    Private uc_Access As uc_Access_Assignment



    Private Personnel_Storage As String

    '// ACTIVATE ALL //
    '// END ACTIVATE ALL


End Class
