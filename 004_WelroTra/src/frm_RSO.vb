' Declares the fields of the partial form class frm_RSO. These are the event-wired controls and
' menu items, a delay constant, and the form's working state: lists and queues of IDSS.Digital and
' IDSS.Location records, plus selection values, counters and status flags. The Imports bring in
' JSON serialization, threading, drawing and Janus GridEX types for the rest of the class.
Imports Newtonsoft.Json
Imports System.Web.Script.Serialization
Imports System.Math
Imports System.Globalization.CultureInfo
Imports System.Threading
Imports System.Drawing
Imports Janus.Windows.GridEX

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_RSO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses attach handlers to these controls' events, and
    ''' assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents buttLoc As Button
    Friend WithEvents cbHistory_Range As CheckBox
    Friend WithEvents dtpHistory_End As DateTimePicker
    Friend WithEvents pbHistory As ProgressBar
    Friend WithEvents buttClearAccount As Button
    Friend WithEvents AdminModeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpecificAccountModeToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' With no As clause, the constant's type is inferred from the literal 20 as Integer, and the
    ''' name gives its unit as seconds.
    ''' </summary>
    Const SECONDARY_DELAY_SECONDS = 20


    Public My_Center_Locs As String
    Private menu__Selected_AutoNum As Long

#Region "Progress Reporting"
    Private Thread_Running As Boolean
#End Region


#Region "Position-Tracking PO List"
    ''' <summary>
    ''' ArrayList stores items as Object, so elements read back need a cast; like every collection
    ''' field here it has no initializer and stays Nothing until assigned.
    ''' </summary>
    Private aPOSearch As ArrayList
#End Region

    Private Timer_Count As Integer

    Private Auto_Decline_List As List(Of IDSS.Digital.Digital__Detail)

    ''' <summary>
    ''' Boolean fields start as False and Long fields as 0, since none is initialized here.
    ''' </summary>
    Private Shutting_RSO_Down As Boolean
    Private Center_Location_Filter As List(Of Long)


    Private Last_AutoNum As Long
#Region "PADD Fetched List"
    ''' <summary>
    ''' Queue gives first-in first-out order, and Dequeue on an empty queue throws
    ''' InvalidOperationException.
    ''' </summary>
    Private PADD_Fetched As Queue(Of Guid)


    Private Selected_AutoNum As Long
#End Region




    Private No_Sound As Boolean
    Private My_Page_ID As Long
    Private New_Digital_List As List(Of IDSS.Digital.Digital__Detail)


    Private Digital_Entries_Pulled As List(Of Guid)
    Private Digital_Entries_Last_Date As DateTime
    Private Digital_Entries__Data As List(Of IDSS.Digital.Job_Detail)


    Private Selected_Digital_Test_Account As IDSS.Digital.Account__Detail
    Private Secondary_Locations As List(Of Long)

    Private menuA_Point As Point
    Private TestDig__Selected_Loc As IDSS.Location.Location__Detail


    Private IMPORT_ACCOUNT As IDSS.Digital.Digital__Detail

    'Implementing the ability to enter specific account mode
    Private SpecificAccountMode As Boolean
    Private SpecificAccountMode__Target_Account As String


    Private alert_player As Media.SoundPlayer
    Private aCurrent As ArrayList
    Private aToAdd As ArrayList
    Private aToAdd_Other As ArrayList
    Private aToAdd_Faxes As ArrayList

    Private Call_List As List(Of IDSS.Digital.Digital__Detail)
    Private Digital_List__AutoNums As List(Of String)
    Private Digital_List As List(Of IDSS.Digital.Digital__Detail)
    Private Digital_Confirmed As List(Of IDSS.Digital.Digital__Detail)
    Private History_List As List(Of IDSS.Digital.Job_Detail)

    ''' <summary>
    ''' The shared As clause makes both CallData and CallID String fields.
    ''' </summary>
    Public CallData, CallID As String
    Private CallRID As String
    Public Digital_Account As String
    Private Selected__CID As String
    Private Selected__Account As String


#Region "Pull History Threading"
    Private Pull_History__Queue As Queue(Of Pull_History__Detail)
    Private Pull_History__Running As Boolean
    Private History__Selected_Account As String
    Private History__Selected_Vendor_ID As String
#End Region

End Class
