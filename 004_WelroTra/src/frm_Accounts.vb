' Declares one part of a partial Windows Forms class: the controls of the accounts form and its
' private state. The controls are standard WinForms text boxes, labels, check boxes, radio
' buttons, panels and buttons, plus Janus tab pages, group boxes, a combo box, a check box and a
' GridEX grid, and a menu strip with its items. Each control is a Friend WithEvents field, so code
' anywhere in the assembly can reach it and Handles clauses in the rest of the class can bind to
' its events. The fields after the controls hold the selected account, location and master-account
' details, IDs, a tab index, a counter and a few text values. They start as Nothing or zero until
' other parts of the class assign them. The VB alias lets Microsoft.VisualBasic members be called
' as VB.member, and the System.Math import lets Math functions be used unqualified.
Imports VB = Microsoft.VisualBasic
Imports System.Math

Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Authorization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves every
    ''' Handles-bound handler to the new instance and detaches the old one.
    ''' </summary>
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbArea As System.Windows.Forms.ComboBox
    Friend WithEvents txtBusinessTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMainInter As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtInits As System.Windows.Forms.TextBox
    Friend WithEvents cbCOD As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCallback As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Charge amounts live in TextBox controls, so they arrive as strings; any arithmetic must
    ''' parse Text and cope with blank or non-numeric input.
    ''' </summary>
    Friend WithEvents txtCharge_CDU As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCharge_GOA As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_Pick As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_Gas As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_JS As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_MDuty As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge_Tire As System.Windows.Forms.TextBox
    Friend WithEvents cbAcceptPick As System.Windows.Forms.CheckBox
    Friend WithEvents cbAcceptLS As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowPayment As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents cbIsRC As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCharge_Air As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtApproved As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCreated As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSelectedAccount As System.Windows.Forms.Label
    Friend WithEvents lblActionB As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAmtCovered As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WinForms radio buttons that share a parent container clear each other when one is checked,
    ''' so which group these belong to depends on where the designer parents them.
    ''' </summary>
    Friend WithEvents rbGasRC As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtReq As System.Windows.Forms.TextBox
    Friend WithEvents rbPay_Ether As System.Windows.Forms.RadioButton
    Friend WithEvents rbPay_Account As System.Windows.Forms.RadioButton
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gbPay As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cbPay_DispatcherDecides As System.Windows.Forms.CheckBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents txtPays_Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cbPay_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents cbPay_Tech_Check As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMA As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents pMASearch As System.Windows.Forms.Panel
    Friend WithEvents buttMALookup As System.Windows.Forms.Button
    Friend WithEvents pLocationSelection As System.Windows.Forms.Panel
    Friend WithEvents buttLocLookup As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbGroupByAccountType As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents buttEcomm As System.Windows.Forms.Button
    Friend WithEvents UiGroupBox6 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtPaymentLineItem As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents buttSet As System.Windows.Forms.Button
    Friend WithEvents cbShopperCall As System.Windows.Forms.CheckBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' Janus GridEX grid on its own tab page; its rows and columns are set outside these
    ''' declarations.
    ''' </summary>
    Friend WithEvents gxImgs As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' These menu items are WithEvents as well, so each can carry its own Click handler.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeforeServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfterServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageOfDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VINToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCompleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExistingDamageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing; code that reads the selected
    ''' account, location or master account must expect Nothing until one has been loaded.
    ''' </summary>
    Dim Selected_Account As IDSS.Accountsx.Account__Detail
    Dim Selected_Location As IDSS.Location.Location__Detail
    Dim Selected_Master_Account As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' A Public field, so any code holding the form instance can read or overwrite it directly.
    ''' </summary>
    Public New_Account As strucAccounts
    ''' <summary>
    ''' Long is a 64-bit integer and starts at 0 until something assigns it.
    ''' </summary>
    Dim my_ID As Long



    ''' <summary>
    ''' Public and initialised to 0, so callers can set it before showing the form; a value of 0
    ''' means it has not been assigned.
    ''' </summary>
    Public Selected__Acc_ID As Long


    ''' <summary>
    ''' Integer that starts at 0, which is also the first valid index in a zero-based tab
    ''' collection.
    ''' </summary>
    Dim Selected_Tabpage As Integer


    ''' <summary>
    ''' Starts at 0 each time a new form instance is created; nothing in these declarations resets
    ''' it afterwards.
    ''' </summary>
    Dim Update_Count As Integer


    ''' <summary>
    ''' Compile-time constant equal to the class name.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_Accounts"

    ''' <summary>
    ''' These String fields start as Nothing rather than an empty string. VB functions such as Len
    ''' or Trim treat Nothing as empty, but calling a String method such as .Length on Nothing
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim Account_Init As String
    Dim Account_Link As String

    Dim Account_Category As String
    Dim Account_Type As String

End Class
