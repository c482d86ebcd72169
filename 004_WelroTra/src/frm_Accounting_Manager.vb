' Declares the state behind an accounting manager form: designer-created controls (combo boxes,
' list views, a grid, menu items, buttons and labels) and private fields for working account
' details, a pull selection of locations, account and reference, date-range bounds, color-shift
' animations, and a timer, sound player and floater window. None of the fields has an initializer,
' so object and array fields start as Nothing and value fields at their type defaults until other
' parts of this partial class assign them. The controls are declared Friend WithEvents so that
' handlers elsewhere in the class can bind to them with Handles clauses.
Imports System.ComponentModel
Imports WelroTra.mod_Accounting
Imports WelroTra.PRIRELOR.Acc_Rec
Imports WelroTra.helper_Functions
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Animations
Imports WelroTra.PRIRELOR.Constants
Imports WelroTra.PRIRELOR.Geo_Information
Imports WelroTra.PRIRELOR.Tasks
Imports WelroTra.PRIRELOR.UI_Management
Imports WelroTra.PRIRELOR.Call_Storage


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning a WithEvents field moves its Handles subscriptions to the new object, so
    ''' swapping a control instance at run time keeps its handlers attached.
    ''' </summary>
    Friend WithEvents cmbBDYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbDelAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTotalOut_wo_Overpayments As System.Windows.Forms.TextBox
    Friend WithEvents chLabor As System.Windows.Forms.ColumnHeader
    Friend WithEvents chParts As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtTotalLabor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents txtTotalParts As System.Windows.Forms.TextBox
    Friend WithEvents chVin As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbMiles As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TorsarixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbTechMileage As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSelected_Locations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbNotes_Lock As System.Windows.Forms.PictureBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents pbAccount_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents buttSync_Sybevia As System.Windows.Forms.Button
    Friend WithEvents llSybevia As System.Windows.Forms.LinkLabel
    Friend WithEvents buttSync_Settings As System.Windows.Forms.Button
    Friend WithEvents buttTotals_Tips As System.Windows.Forms.Button
    Friend WithEvents cbHide_Gas As System.Windows.Forms.CheckBox
    Friend WithEvents StartSparkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttLoc_Filter As System.Windows.Forms.Button
    Friend WithEvents cmbMA As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lvDelinq_By_Year As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpAging As System.Windows.Forms.TabPage
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents buttPull_Aging As System.Windows.Forms.Button
    Friend WithEvents buttExport_Aging As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gxAging As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbPView As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents buttPull_Aging2 As System.Windows.Forms.Button
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents SybeviaSwoopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Vars"
    ' VARS
    Const FILE_TAG As String = "frm Accounting Manager"

    ''' <summary>
    ''' A Byte holds only 0 through 255, so storing a larger or negative value raises an
    ''' OverflowException under default integer checking.
    ''' </summary>
    Private my_ID As Byte

    ''' <summary>
    ''' At class level Dim means Private, so this total belongs to one form instance and starts at
    ''' 0.
    ''' </summary>
    Dim Inc_Total As Integer

    Dim My_Call_ID As Byte

    ''' <summary>
    ''' Declared without bounds, this array is Nothing until assigned, so code must check for
    ''' Nothing before reading its Length or indexing it.
    ''' </summary>
    Private Working_AccountDetail() As mod_Accounting.strucAccountDetail
    ''' <summary>
    ''' There is no New here, so the list stays Nothing until it is created, and calling Add on it
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Private Working_List As List(Of Pull_Detail)

    ''' <summary>
    ''' Integer defaults to 0, so 0 is also what this field holds before any invoice value is
    ''' stored.
    ''' </summary>
    Dim Selected_Invoice As Integer

    ''' <summary>
    ''' Like Working_AccountDetail, this array is unallocated until assigned, and its Long elements
    ''' take 64-bit values.
    ''' </summary>
    Dim Pull_Locs() As Long
    Dim Pull_Account As String
    Dim Pull_Ref As String

    Private Selected_Entry As Pull_Detail

    ''' <summary>
    ''' Both dates default to Date.MinValue until they are set, which lets code tell an unset range
    ''' apart from a real one.
    ''' </summary>
    Private Accounts_By_Date__Start As Date
    Private Accounts_By_Date__End As Date

    Private BG_Shifter As Color_Shift

    Private sybevia_Sync As Sybevia_Sync

#Region "Spark Stuff"

    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update this form's
    ''' controls without Invoke.
    ''' </summary>
    Dim Spark_Timer As System.Windows.Forms.Timer
    Dim alert_player As System.Media.SoundPlayer
    Dim Spark_Floater As frm_Importer_Floater

    Dim Spark_CheckNum As String

#End Region


    Dim Selected_MA As Master_Account.Master_Account__Detail
    Dim Filter_Highlighter As Animations.Color_Shift
    Dim Filter_Label_Highlighter As Animations.Color_Shift

    ' Accounts By Date
    Dim dStart_Org As Date
    Dim dEnd_Org As Date
    Dim sAccount As String
    Dim sRef As String

#End Region


End Class
