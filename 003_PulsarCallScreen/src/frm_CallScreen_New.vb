' Declares the controls and form-level state for a Windows Forms call screen. The controls include
' a combo box, search and email grids, panels, tab pages, a timer, a web browser and an image
' list. The state fields hold selections, overrides, time ranges and pricing amounts. Every
' control field is declared WithEvents, so any handler written with a Handles clause attaches
' automatically when the field is assigned.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.DateInterval
Imports Pulsar_Call_Screen.mod_Call_Screen
Imports Pulsar_Call_Screen.mod_Location
Imports System.Web.HttpUtility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbSwitchLock As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Janus GridEX grid rather than a standard DataGridView, so its events and binding follow
    ''' the Janus library.
    ''' </summary>
    Friend WithEvents gxSearch As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttFill As System.Windows.Forms.Button
    Friend WithEvents buttEventLog As System.Windows.Forms.Button
    Friend WithEvents buttEventLog2 As System.Windows.Forms.Button
    Friend WithEvents pETA As System.Windows.Forms.Panel
    Friend WithEvents pSearch As System.Windows.Forms.Panel
    Friend WithEvents pNav As System.Windows.Forms.Panel
    Friend WithEvents tpEmails As System.Windows.Forms.TabPage
    Friend WithEvents gxRCEmails As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttRefresh_Emails As System.Windows.Forms.Button
    Friend WithEvents buttWaitforEmail As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly without invoking.
    ''' </summary>
    Friend WithEvents tmrWaitForEmail As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents tpAutoLS As System.Windows.Forms.TabPage
    Friend WithEvents tpRes As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblResponce As System.Windows.Forms.Label
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtLSPrice As System.Windows.Forms.TextBox
    Friend WithEvents buttApplyPrice As System.Windows.Forms.Button
    Friend WithEvents txtBreakdown As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LocID As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' As a Public Const this value is compiled into every caller, so changing it means rebuilding
    ''' the code that reads it.
    ''' </summary>
    Public Const MapThis__Web_Address As String = "http://mapping.example/apps/mapthis2/mapthis.aspx"
    ''' <summary>
    ''' These three fields are Public, so code outside the form can read or set them, for example
    ''' after the form closes.
    ''' </summary>
    Public Schedule_Call As Boolean
    Public Scheduled_Time As DateTime
    Public Call_Required As Boolean
    Private Last_Windowstate As System.Windows.Forms.FormWindowState
    Private Discount__Selected As strucDiscount_Promotions
    Private Discount__Viewing As strucDiscount_Promotions
    ''' <summary>
    ''' DateTime fields start at DateTime.MinValue, not Nothing, until something assigns them.
    ''' </summary>
    Private NowTime As DateTime
    ''' <summary>
    ''' Integer fields start at 0, so code cannot tell "nothing selected" from an actual id of 0
    ''' unless it sets that apart.
    ''' </summary>
    Private Selected_Location As Integer
    Private Selected_Area As Integer
    Private Selected_SVP As Integer
    Private Selected_Account As Integer
    Private Selected_RSOZone As String
    Private override__ETA As String
    Private override__Expire As DateTime
    Private override__Message As String
    Private override__Price_Addition As Double
    Private override__NewPrice As Double
    Private override__Shutdown As Boolean
    ''' <summary>
    ''' These arrays have no bounds, so they stay Nothing until ReDim or an assignment sizes them,
    ''' and indexing before that throws.
    ''' </summary>
    Private dStart() As DateTime
    Private dEnd() As DateTime
    Private cExtra() As Double
    Private CallStop As DateTime
    Private CallStop_Total As Long
    Private sThe_CallType As String
    Private Screen_Detail As strucScreen_Detail
    Private Digital_JobID As String
    Private Digital_Account As String
    Private Show_Price As Boolean
    Private Viewed_Location As Integer
    Private Active_Zones() As strucZones
    Private Selected_TimeCode As mod_Location.strucTC
    Private Service_Disbled As Boolean
    Private SubArea_Disabled As Boolean
    ''' <summary>
    ''' Public and unsized, so it is Nothing until filled and outside code may see it empty.
    ''' </summary>
    Public Fax_List() As strucFaxInfo
    Private LS_Service As Double
    Private LS_PerKey As Double
    Private LS_Tax As Double
    Private LS_ExrtaKeys As Double
    ''' <summary>
    ''' A Byte holds only 0 to 255, and assigning a larger value raises an overflow exception.
    ''' </summary>
    Private LS_Amt_Extra As Byte
    Private LS_Amt_PerKey As Double
    ''' <summary>
    ''' This field starts as Nothing, so it must be created before its items are used.
    ''' </summary>
    Private CMenu As System.Windows.Forms.ContextMenu

End Class
