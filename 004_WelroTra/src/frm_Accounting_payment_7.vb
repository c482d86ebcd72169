' Declares the designer-managed controls, private selection and tax state, and two public events
' of a payment form built on the Windows Forms Form class; the controls are Friend WithEvents
' fields that any part of this partial class can handle.
Option Compare Binary
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Administration
Imports WelroTra.PRIRELOR.TAX
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtLB_LG2__Invoiced As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents buttChangeTech As System.Windows.Forms.Button
    Friend WithEvents cmbInsert_Under As System.Windows.Forms.ComboBox
    Friend WithEvents lblInsert_Under As System.Windows.Forms.Label
    Friend WithEvents buttShift_NonTax As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lblTaxRule As System.Windows.Forms.Label
    Friend WithEvents buttStandardRoll As System.Windows.Forms.Button
    Friend WithEvents cbTaxes_Applied As System.Windows.Forms.CheckBox

#Region "Declarations"

    'Variables to hold flags for UID, tech, tax, location & tax style
    Private CalluID As System.Guid

    Private Selected_Tech As Personnel__Detail
    Private Sel_Tax As Double
    ''' <summary>
    ''' Being a Byte, the tax style can only hold values 0 through 255.
    ''' </summary>
    Private Tax_Style As Byte

    Private Selected_Location As Location__Detail

    ''' <summary>
    ''' The list starts as Nothing because it is declared without New, so it must be created before
    ''' adding to it.
    ''' </summary>
    Private Auth_Adjustments As List(Of Auth_Adjustment__Detail)

    ''' <summary>
    ''' Friend, unlike the Private state around it, so other code in the assembly can read or set
    ''' the selected call.
    ''' </summary>
    Friend Selected_Call As ACall__Detail

    Private Start_PP_Date As Date
    Private Treat_Pick_As_LS As Boolean
    Private Do_Not_Clear_OOA_On_Account As Boolean

    ''' <summary>
    ''' Subscribers receive these through RaiseEvent, with arguments set by the handler delegate
    ''' types.
    ''' </summary>
    Public Event New_Call As New_CallEventHandler
    Public Event New_Input As New_InputEventHandler

    Private Const FILE_TAG As String = "frm_Accounting_payment_7"
    Private Targeted_Section As Integer
    Private Targeted_Section_Active As Integer
    Private Pro_Mode As Boolean

#End Region 'declarations

End Class
