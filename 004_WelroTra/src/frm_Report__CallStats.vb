' Declares a Windows Form's controls and per-instance state for a call-statistics report. The
' controls are Janus GridEX grids, LiveCharts cartesian charts, labels, panels, tabs and menus.
' The fields hold chart series, lists of Call_Type__Totals and Long running totals for the form's
' report logic to fill. The counts come in three parallel sets (no prefix, y1_, y2_), and the
' totals come in three sets (t/l, tLY/lLY, tLY2/lLY2), so matching figures can be kept side by
' side. Construction only runs InitializeComponent, and Dispose releases the designer container
' before the base form cleans up.
Option Explicit On

Imports System.ComponentModel
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization

Imports LiveCharts
Imports LiveCharts.Wpf
Imports LiveCharts.WinForms
Imports System.Windows

Imports System.Security
Imports System.Runtime.InteropServices
Imports System.ComponentModel.TypeConverter
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend lets other code
    ''' in the same assembly reach them directly.
    ''' </summary>
    Friend WithEvents buttExportAB As Button
    Friend WithEvents buttExportPB As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents rbLSBreakdown As RadioButton
    Friend WithEvents cbTrends As CheckBox
    Friend WithEvents Label32 As Label
    Friend WithEvents rf As ucReport_Feilds
    ''' <summary>
    ''' These WinForms chart hosts take WPF-based LiveCharts series, which is why the series fields
    ''' and brushes below use LiveCharts.Wpf and System.Windows.Media types rather than
    ''' System.Drawing.
    ''' </summary>
    Friend WithEvents ccPublic As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccAccounts As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTP3 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTP2 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTP1 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTA3 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTA2 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccTA1 As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccPB_Totals As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccPB_Percents As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccAB_Totals As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ccAB_Percents As LiveCharts.WinForms.CartesianChart
    Friend WithEvents pPATrend3 As Panel
    Friend WithEvents pPATrend2 As Panel
    Friend WithEvents pPATrend1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblCA_S3 As Label
    Friend WithEvents lblCA_S2 As Label
    Friend WithEvents lblCA_S1 As Label
    Friend WithEvents lblCA_S7 As Label
    Friend WithEvents lblCA_S6 As Label
    Friend WithEvents lblCA_S5 As Label
    Friend WithEvents lblCA_S4 As Label
    Friend WithEvents tpRaw As TabPage
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Three GridEX grids (Core, Total, RC), each paired with its own MenuStrip and menu item on a
    ''' tab page.
    ''' </summary>
    Friend WithEvents gxData_Core As Janus.Windows.GridEX.GridEX
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents gxData_Total As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip4 As MenuStrip
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents gxData_RC As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip3 As MenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem

#Region "Global Variables"

    ''' <summary>
    ''' A field initializer, so it runs once per form instance inside the constructor before
    ''' InitializeComponent, giving each open copy of the form its own value.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID                       'Used to tag functions to this specific occurence of the form
    Const FILE_TAG As String = "frm_Report__CallStats"


    ''' <summary>
    ''' Alpha 150 out of 255 makes the fill about 59% opaque, so what lies behind it shows through;
    ''' the matching stroke below uses alpha 255 and is fully opaque.
    ''' </summary>
    Private Complete_Fill As New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(150, 47, 224, 62))

    Private Complete_Stroke As New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, 49, 161, 39))


    '1 Slot Chart
    Private chart_PSlot1 As LiveCharts.Wpf.LineSeries                           'To hold the global series for 1st Slot
    ''' <summary>
    ''' No series is created here; every slot stays Nothing until code assigns a LineSeries, so any
    ''' use must come after that assignment.
    ''' </summary>
    Private chart_PSlot2 As LiveCharts.Wpf.LineSeries                           'Holds 2nd Slot
    Private chart_PSlot3 As LiveCharts.Wpf.LineSeries                           'Holds 3rd Slot
    Private chart_PSlot4 As LiveCharts.Wpf.LineSeries                           'Holds 4th Slot
    Private chart_PSlot5 As LiveCharts.Wpf.LineSeries                           'Holds 5th Slot
    Private chart_PSlot6 As LiveCharts.Wpf.LineSeries                           'Holds 6th Slot
    Private chart_PSlot7 As LiveCharts.Wpf.LineSeries                           'Holds 7th Slot
    '2 Slot Chart
    Private chart_ASlot1 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot2 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot3 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot4 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot5 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot6 As LiveCharts.Wpf.LineSeries
    Private chart_ASlot7 As LiveCharts.Wpf.LineSeries
    '-------------------------------

    Private Core__Counts As New List(Of Call_Type__Totals)                      ' For Core Metrics
    ''' <summary>
    ''' The lists are created empty at construction, so reading one before it is filled gives zero
    ''' items instead of a null reference.
    ''' </summary>
    Private RC__Counts As New List(Of Call_Type__Totals)                        ' For Road Call Metrics
    Private Counts__Total As New List(Of Call_Type__Totals)                     ' For Totals   

    ''' <summary>
    ''' The y1_ and y2_ groups repeat the same three-list layout as the group above.
    ''' </summary>
    Private y1_Core__Counts As New List(Of Call_Type__Totals)                   ' For Core Metrics
    Private y1_RC__Counts As New List(Of Call_Type__Totals)                     ' For Road Call Metrics
    Private y1_Counts__Total As New List(Of Call_Type__Totals)                  ' For Totals   

    Private y2_Core__Counts As New List(Of Call_Type__Totals)                   ' For Core Metrics
    Private y2_RC__Counts As New List(Of Call_Type__Totals)                     ' For Road Call Metrics
    Private y2_Counts__Total As New List(Of Call_Type__Totals)                  ' For Totals     


    ' Hold the most current reports parameters
    Private DT_Start As DateTime
    ''' <summary>
    ''' The DT_ pair is private, while dStart and dEnd are Public and can be set or read from
    ''' outside the form; an unassigned DateTime holds DateTime.MinValue.
    ''' </summary>
    Private DT_End As DateTime
    Public dStart As DateTime
    Public dEnd As DateTime

    ''' <summary>
    ''' The arrays start as Nothing and must be assigned before they are indexed, while the Long
    ''' totals start at zero.
    ''' </summary>
    Private tLY2Core() As Call_Type__Totals
    Private tLY2RC() As Call_Type__Totals
    ''' <summary>
    ''' Call_Type__Totals is a class (frm_Report__CallStats.Totals_And_Data_Grid.vb), so this is Nothing until the
    ''' report setup in .2 creates it.
    ''' </summary>
    Private tLY2Total As Call_Type__Totals
    Private lLY2CoreTotal As Long = 0
    Private lLY2RCTotal As Long = 0
    Private lLY2Total As Long = 0

    ''' <summary>
    ''' Same layout as the tLY2 group: two arrays, one single Call_Type__Totals and three Long
    ''' totals.
    ''' </summary>
    Private tLYCore() As Call_Type__Totals
    Private tLYRC() As Call_Type__Totals
    Private tLYTotal As Call_Type__Totals
    Private lLYCoreTotal As Long = 0
    Private lLYRCTotal As Long = 0
    Private lLYTotal As Long = 0

    ''' <summary>
    ''' Third copy of the same layout, with no prefix.
    ''' </summary>
    Private tCore() As Call_Type__Totals
    Private tRC() As Call_Type__Totals
    Private tTotal As Call_Type__Totals
    Private lCoreTotal As Long = 0
    Private lRCTotal As Long = 0
    Private lTotal As Long = 0

    ''' <summary>
    ''' Defaults to False until code sets it.
    ''' </summary>
    Private Include_Trends As Boolean

#End Region

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls declared above, so no control can be
    ''' used before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure MyBase.Dispose runs even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from finalization and managed objects are
            ' left alone; components is Nothing when the designer registered nothing in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
