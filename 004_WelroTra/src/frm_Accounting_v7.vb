' Declares the accounting form's controls and the state it keeps between events. Toolbar items,
' menu items, column headers and buttons are declared WithEvents, so Handles clauses can bind to
' them. The plain MenuItem fields are not WithEvents, so they need AddHandler. The remaining
' fields hold filters, job and invoice lists, queues, date bounds and Boolean flags. Each starts
' at its type's default, or as a new empty collection when the form is constructed.
#Region "Imports"

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR
Imports Newtonsoft.Json
Imports System.IO.Compression
#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer container for non-visual components; it stays Nothing unless components are added
    ''' to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripDropDownButton3 As ToolStripDropDownButton
    Friend WithEvents MainListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents A101ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TotalsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents chSurcharge As ColumnHeader
    Friend WithEvents chParts__Non_Tax As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents StepToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TaxPrintFriendlyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents PromptToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AccountingCallSearchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BA101ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents FetchCallByIDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents DoubleClickActionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FetchCallToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditCallToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TreatBatteryJobsAsLocksmithToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As ToolStripDropDownButton
    Friend WithEvents TaxAreaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoReCalOnPendingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton5 As ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents OOASearchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoShiftTaxableToNonTaxableToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TreakTrunkJobsAsLocksmithToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents buttTaxAreas As Button
    Friend WithEvents chVer As ColumnHeader


#Region "Constants"

#End Region

#Region "Flags"

#Region "Private"


    ''' <summary>
    ''' Decimal keeps exact base-10 values, so money amounts added into this total avoid binary
    ''' floating-point rounding.
    ''' </summary>
    Private OOA_Search__Tally As Decimal

    Private Filter__Tax_Area As String
    ''' <summary>
    ''' Created with New, so it is an empty list rather than Nothing from construction onward.
    ''' </summary>
    Private Filter__Tax_Areas As New List(Of String)

#End Region

#Region "Indexers"

    ''' <summary>
    ''' Byte limits the view index to 0 through 255 and starts at 0.
    ''' </summary>
    Private Current_View As Byte

#End Region

#End Region

#Region "Long"

#End Region

#Region "Variables"

#Region "Lists"

    Private Digital_Invoice_List As New List(Of Invoice_Builder)

#End Region

#Region "Strings"

#Region "Private"

#End Region

#End Region

#End Region

    ''' <summary>
    ''' These are not WithEvents, so Handles clauses cannot bind to them; events must be wired with
    ''' AddHandler.
    ''' </summary>
    Dim mnuChange_Accounts As MenuItem
    Dim mnuChange_Accounts2 As MenuItem
    Dim mnuChange_Tech As MenuItem
    Dim mnuChange_Tech2 As MenuItem


#Region "PRIRELOR Object"

    Dim Selected_Location As Location__Detail
    Friend Target_Location As Location__Detail

    ''' <summary>
    ''' List(Of Guid) does not reject duplicates, so the same job ID can appear more than once if
    ''' added twice.
    ''' </summary>
    Dim Pulled_Jobs As New List(Of Guid)

    Dim My_Call_ID As Byte

    Friend Target_Tech As Personnel__Detail

#End Region

#Region "Colors"

    Private High_Pay_Color As Color
    Private Location__Used As String

#End Region

#Region "DT"

    ''' <summary>
    ''' Both bounds start at Date.MinValue until assigned.
    ''' </summary>
    Dim Pull_Calls__DT_Start As Date
    Dim Pull_Calls__DT_End As Date

#End Region

#Region "List(of)"

    Private Auth_Adjustments As New List(Of Auth_Adjustment__Detail)

    Dim Techs_DI_Pulled As New List(Of String)
    ''' <summary>
    ''' A Queue returns names in first-in, first-out order, so pulls proceed in the order names were
    ''' enqueued.
    ''' </summary>
    Dim Techs_DI_To_Pull As New Queue(Of String)

#End Region

#Region "Flags"

    ''' <summary>
    ''' Booleans default to False, so every flag starts cleared when the form is created.
    ''' </summary>
    Dim Pull_Active As Boolean
    Dim Pull_DI_Active As Boolean
    Dim Screen_Closing As Boolean

#End Region

#Region "Lists"

    ''' <summary>
    ''' Friend makes this list reachable from any code in the same assembly, not just this form.
    ''' </summary>
    Friend Working_Jobs As New List(Of ACall__Detail)

    Dim Selected_Job As ACall__Detail
    Dim Working_To_Change As Integer

#End Region

#Region "Objects"

    Dim frmDigital_Invoices As frm_Accounting__DI

#End Region

    Friend Test_Active As Boolean
    Dim Loaded_Already As Boolean
    Dim Location__Mode As Boolean

#Region "Queues"

    ''' <summary>
    ''' The non-generic Queue stores Object, so each dequeued item must be cast back to its real
    ''' type.
    ''' </summary>
    Dim Auth_Q As New System.Collections.Queue

#End Region

#Region "Screens"
    ''' <summary>
    ''' Stays Nothing until a form instance is assigned.
    ''' </summary>
    Public frm_ToDo As frm_Accounting_ToDo_v7


#End Region

#Region "Variables"


    Public Selected_Deposit As Long
    Dim Pull_DI__Both_Done As Boolean

    Dim Order_Set As Boolean

#End Region

    Public Continue_Confirm As Boolean

    ''' <summary>
    ''' Byte fields start at 0, and Color fields start as Color.Empty until set.
    ''' </summary>
    Private mc_Button As Byte
    Private mc_Range As Byte
    Private mc_Color As Color
    Private mc_UnSelected As Color


End Class
