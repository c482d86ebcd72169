' Declares the WithEvents controls, a fixed tag string and the private state of a call search
' form; being Partial, the class can be combined with other declarations of the same name, and the
' WithEvents fields let methods bind to control events through Handles clauses.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Calls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents MASearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WithEvents fields start as Nothing and must be assigned a control before any of its events
    ''' can reach a Handles-bound method.
    ''' </summary>
    Friend WithEvents pbCallPull As System.Windows.Forms.ProgressBar
    Friend WithEvents HistoricalSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbAccountingCallSearch As System.Windows.Forms.CheckBox
    Friend WithEvents gbSection_Everything As System.Windows.Forms.GroupBox
    Friend WithEvents txtEverything As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents buttSection_Everything As System.Windows.Forms.Button
    Friend WithEvents FunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDuplicatesFromCallerIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlanksWillBeIgnoredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveDupsFromCallbackAndShowResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckCustomerNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReshowPullToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDupsFromCallerIDAndAuditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Being Const, the value is fixed at compile time and shared by every instance.
    ''' </summary>
    Private Const FILE_TAG As String = "Call Search Cloud"


    Private Target_Settings As Target_Settings__Detail
    ''' <summary>
    ''' Boolean fields default to False, so a new form starts with no cancellation requested and not
    ''' loading, historical or locked.
    ''' </summary>
    Private Cancel_Search As Boolean

    Private Required_Access As Per.mod_Per.Access_Levels

    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Loading As Boolean

    Private Calls_To_Pull_MA_ID As Long
    Private Calls_To_Pull_Count As Integer
    ''' <summary>
    ''' Unlike the neighbouring counts, this one is Public, so code outside the class can read and
    ''' set it.
    ''' </summary>
    Public Calls_To_Pull_Partial_Count As Integer
    Private My_Page_ID As Long

    Private Selected_Call As IDSS.Calls.Call__Detail
    Private Historical_Mode As Boolean

    ''' <summary>
    ''' The array is Nothing until assigned, so code indexing it must size it first.
    ''' </summary>
    Private tVoid() As strucBilling

    Private Ignore_This As String
    Private iLastCol As Integer
    Private oFlip As Boolean
    Private iChange As Integer

    Private criteria__Selected As String
    Private is_Locked As Boolean
End Class
