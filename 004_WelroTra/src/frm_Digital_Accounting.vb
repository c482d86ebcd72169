' Declares part of a Windows form class: a tag constant and private fields for the current
' selections, start and end dates, references to other forms, and a few byte and color settings
' that the rest of the class shares.
Imports Janus.Windows.GridEX
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CompletedDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region " Constants "
    ''' <summary>
    ''' Holds the form's own class name as a string.
    ''' </summary>
    Const FILE_TAG As String = "frm_Digital_Accounting"
#End Region
#Region "Declarations"
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Private Selected_Tech As IDSS.Personnel.Personnel__Detail
    Private Current_View As Integer
    Private Pull_Calls__DT_Start As DateTime
    Private Pull_Calls__DT_End As DateTime
    Private Verify As frm_Verify
    Private Square_Lookups As frm_Square_Lookup
    Private ScanPay_Lookups As frm_ScanPay_Lookup
    Private frmDigital_Invoices As frm_Accounting__Pro__DI
    Private Selected_Date__Start As DateTime
    Private Selected_Date__End As DateTime
    Private Pay_Breakdown As frm_PayBreakdown
    Private Selected_Pay_Period As IDSS.Accounting.Pay_Period__Detail
    Private Selected_PP_Drop_Header As IDSS.Accounting.PP_Drop_Header__Detail
    ''' <summary>
    ''' These are Byte fields, so each can only hold values from 0 to 255.
    ''' </summary>
    Private mc_Button As Byte
    Private mc_Range As Byte
    Private mc_Color As Color
    Private mc_UnSelected As Color
    ''' <summary>
    ''' Each selection date is paired with the Integer ID field declared after it.
    ''' </summary>
    Private Date_Selection__Start As DateTime
    Private Date_Selection__StartID As Integer
    Private Date_Selection__End As DateTime
    Private Date_Selection__EndID As Integer
    Private Show_Job__TechID As String
    Private Show_Job__JobID As Guid
    Private Show_Job__DT As DateTime
#End Region
End Class
