' Declares the controls and module-level state of an accounting window. The controls include four
' ListViews with their column headers (calls, totals, deposits and calls found by a lookup), along
' with date pickers, filter combo boxes, radio buttons, edit text boxes, buttons and two timers.
' Every control field is declared WithEvents, so handlers attached with Handles clauses follow
' whatever instance the field currently holds. The private fields keep identifiers, a running
' total, a pulled date range, the array of edited call details, and references to the to-do and
' digital-invoice windows. The Imports line lets types from WelroTra.PRIRELOR.EI__Code be named
' here without qualification.
Imports WelroTra.PRIRELOR.EI__Code

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes these controls to any code in the same assembly, so renaming or removing one
    ''' can break callers outside this class.
    ''' </summary>
    Friend WithEvents lvCalls As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttPullRange As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two pickers are independent, and nothing here keeps the start earlier than the end, so
    ''' code using them as a range must check that order itself.
    ''' </summary>
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbWho As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblIncoming As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons sharing a parent container are mutually exclusive, so checking one of these
    ''' three clears whichever of them was checked before.
    ''' </summary>
    Friend WithEvents rbUnconfirmed As System.Windows.Forms.RadioButton
    Friend WithEvents rbPending As System.Windows.Forms.RadioButton
    Friend WithEvents rbConfirmed As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtExtraNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtCancelReason As System.Windows.Forms.TextBox
    Friend WithEvents txtProcessedBy As System.Windows.Forms.TextBox
    Friend WithEvents gbCallInformation As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttSaveChanges As System.Windows.Forms.Button
    Friend WithEvents buttCancelChanges As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread and only while Enabled is True, so its
    ''' handler can update these controls directly but blocks the window while it runs.
    ''' </summary>
    Friend WithEvents tmrSaveCalls As System.Windows.Forms.Timer
    Friend WithEvents lvTotals As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbRCOOA As System.Windows.Forms.CheckBox
    Friend WithEvents buttExportTotals As System.Windows.Forms.Button
    Friend WithEvents buttPrintTotals As System.Windows.Forms.Button
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents buttNewCall As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents buttTechDetail As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbStatusFilter As System.Windows.Forms.ComboBox
    Friend WithEvents buttDropDetail As System.Windows.Forms.Button
    Friend WithEvents chMileage As System.Windows.Forms.ColumnHeader
    Friend WithEvents tc2 As System.Windows.Forms.TabControl
    Friend WithEvents tpPullRange As System.Windows.Forms.TabPage
    Friend WithEvents tpFilters As System.Windows.Forms.TabPage
    Friend WithEvents lblWho As System.Windows.Forms.Label
    Friend WithEvents buttSave2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Like tmrSaveCalls, this timer runs its handler on the UI thread and ticks only while
    ''' enabled.
    ''' </summary>
    Friend WithEvents tmrRepopButton As System.Windows.Forms.Timer
    ''' <summary>
    ''' These radio buttons, together with rbCallLookup, behave as one exclusive group only if they
    ''' share the same parent container.
    ''' </summary>
    Friend WithEvents rbTotals As System.Windows.Forms.RadioButton
    Friend WithEvents rbCallInfo As System.Windows.Forms.RadioButton
    Friend WithEvents lvDeposits As System.Windows.Forms.ListView
    Friend WithEvents chDate_Entered As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPayPeriod As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEntered_By As System.Windows.Forms.ColumnHeader
    Friend WithEvents chConfirmed_By As System.Windows.Forms.ColumnHeader
    Friend WithEvents chConfirmed_On As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttDeleteDeposit As System.Windows.Forms.Button
    Friend WithEvents buttNewDeposit As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblBalanceDue As System.Windows.Forms.Label
    Friend WithEvents rbCallLookup As System.Windows.Forms.RadioButton
    Friend WithEvents tpCallLookup As System.Windows.Forms.TabPage
    Friend WithEvents lvCallsFound As System.Windows.Forms.ListView
    Friend WithEvents chCallID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCustomerName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTask As System.Windows.Forms.ColumnHeader
    Friend WithEvents chInvoiceNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTechAs As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCall_IDNew As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCallStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttFindIT As System.Windows.Forms.Button
    Friend WithEvents lblFindCall As System.Windows.Forms.Label
    Friend WithEvents txtFindCallID As System.Windows.Forms.TextBox
    Friend WithEvents chPP As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtFindInvoice As System.Windows.Forms.TextBox
    Friend WithEvents cmbFindMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents gbCallID As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocInit As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label

#Region "Accounting Module Variables"
    ''' <summary>
    ''' As a Byte, this field holds only 0 to 255; assigning 256 or a negative value cannot be
    ''' stored in it.
    ''' </summary>
    Private my_ID As Byte

    ''' <summary>
    ''' The constant is fixed at compile time and is the same for every instance of the form.
    ''' </summary>
    Private Const FILE_TAG As String = "frm Accounting"
    ' These variables are to keep all the totals through out the temp list, not just those shown depending on the radio buttons being clicked
    Private Inc_Total As Integer
    ''' <summary>
    ''' Like my_ID, this field is limited to 0 to 255 and starts at 0 until assigned.
    ''' </summary>
    Private My_Call_ID As Byte

    ''' <summary>
    ''' Numeric fields start at 0 and the String field starts as Nothing, so code reading them
    ''' before assignment must allow for those values.
    ''' </summary>
    Private Person_Used As Integer
    Private Location__Used As String
    Private Master_Location As Integer

    ' Variable for working with the calls and changing, etc.
    Private Pull_Calls__DT_Start As Date
    ''' <summary>
    ''' Both range fields hold Date.MinValue until assigned, which code can compare against to tell
    ''' whether a range has been pulled yet.
    ''' </summary>
    Private Pull_Calls__DT_End As Date

    ' Variables that will be used to hold the date time for when calls have been pulled along with the call quanity to see whats been changed

    ' array for working with calls
    Public Working_Detail() As strucCallDetail ' Array to have all the updates to the call details. As it saves, it sends to server the array info tha tis stored
    ''' <summary>
    ''' The field holds Nothing until a frm_Accounting__DI instance is assigned, and so does
    ''' frm_ToDo below; code using either must check for that.
    ''' </summary>
    Private frmDigital_Invoices As frm_Accounting__DI
    Public frm_ToDo As frm_Accounting_ToDo
    ''' <summary>
    ''' The Long starts at 0 until a value is assigned.
    ''' </summary>
    Public Selected_Deposit As Long
    ''' <summary>
    ''' Both Boolean fields start as False.
    ''' </summary>
    Private Pull_DI__Both_Done As Boolean
    Public Continue_Confirm As Boolean

    ' Variables for the control button disable
    Private mc_Button, mc_Range As Byte
    ''' <summary>
    ''' Color is a structure, so both fields start as Color.Empty rather than a visible colour until
    ''' assigned.
    ''' </summary>
    Private mc_Color, mc_UnSelected As Color


#End Region

End Class
