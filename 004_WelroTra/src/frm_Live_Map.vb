Imports WelroTra.com.cynelix.gps
Imports System.Web.Script.Serialization
Imports Microsoft.Maps.MapControl.WPF
Imports System.Security.Permissions
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports WelroTra.iTraceFileManagerService

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Live_Map
    Inherits System.Windows.Forms.Form

    'A Few Logic Checks
    '  - Don't Display Techs with X- Titles

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to its events; any handler must
    ''' be attached with AddHandler.
    ''' </summary>
    Friend MapUserControl1 As BingMapsWinForm.MapUserControl
    Friend WithEvents buttYouAccept As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents buttMenuAction As System.Windows.Forms.Button
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents buttShutdown As System.Windows.Forms.Button
    Friend WithEvents pGPS_Data As Panel
    Friend WithEvents gxGPS_Points As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttClose_GPSData As Button
    Friend WithEvents buttExport As Button
    Friend WithEvents Label62 As Label
    Friend WithEvents buttGPS_DataReset As Button
    Friend WithEvents buttMapMode As Button
    Friend WithEvents cbShowZones As CheckBox
    Friend WithEvents buttZones As Button
    Friend WithEvents buttPersonnel As Button
    Friend WithEvents buttTech_History_adv As Button
    Friend WithEvents buttManage As Button
    Friend WithEvents buttLocation As Button
    Friend WithEvents buttTechs As Button
    Friend WithEvents cbAlwaysShowOnlineUsers As CheckBox

    Private GPS_Running As Boolean = False

    Private Const FILE_TAG As String = "frm_Live_Map"											'Used in Error Logging To Identify Source File
    ''' <summary>
    ''' One statement declares six layers; none is created here, so all are Nothing until assigned,
    ''' as are the two on the next line.
    ''' </summary>
    Private layerDots, layerTest, layerJob, layerTechs, layerZones, layerZoneTitles As Microsoft.Maps.MapControl.WPF.MapLayer
    Private layerTech_Highlight, layerTech_History As Microsoft.Maps.MapControl.WPF.MapLayer
    Private The_Map As Microsoft.Maps.MapControl.WPF.Map
    ''' <summary>
    ''' Created here, so the outer list is never Nothing at start; each inner list holds Long device
    ''' IDs, and there are none yet.
    ''' </summary>
    Private Tech_Device_IDs As New List(Of List(Of Long))
    Private Vehicle_Device_IDs As New List(Of List(Of Long))
    Private Show_Zones As Boolean = False
    ''' <summary>
    ''' Stays Nothing until a client is created, so any call through it needs a Nothing check first.
    ''' </summary>
    Private GPS_Connection As GPS_FetchIClient = Nothing							'Keep a running connection with The Server
    Private Const gpsOLDCode As String = "YOUR_GPS_AUTH_KEY"			 'Authentication Key
    ''' <summary>
    ''' None of the three timers is created here; each is Nothing until assigned, whether or not the
    ''' declaration says so.
    ''' </summary>
    Private tmrGPS As Windows.Forms.Timer											'Refresh Data Points every X minute
    Private tmrMove As Windows.Forms.Timer = Nothing
    Private tmrWait1 As Windows.Forms.Timer
    Private First_Run As Boolean = True												'Used  To Differentiate the  First Run with Subsequent ones
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until loaded, unlike the three location filter
    ''' lists, which start as empty lists.
    ''' </summary>
    Private GPS_Profiles As List(Of IDSS.Mapping.GPS_Profile)						'Configuration Records (Multiple per User - When Multiple Windows allow filtering and saving of Settings)	
    ''' <summary>
    ''' Created empty here, so these lists can be cleared or filled without a Nothing check.
    ''' </summary>
    Private Location_Filter__Names As New List(Of String)							'Desired Locations to show (Techs) May include Refresh Logic
    ''' <summary>
    ''' Single keeps whole numbers exact only up to 16,777,216 (2^24); an ID above that, such as
    ''' 16,777,217, is stored as a neighbouring value, while the Long list below stays exact.
    ''' </summary>
    Private Location_Filter__OIDs As New List(Of Single)
    Private Location_Filter__LIDs As New List(Of Long)
    ''' <summary>
    ''' Holds 0 until assigned; Hide_Hours below likewise starts at 0.
    ''' </summary>
    Private Fade_Mins As Integer													'Mark Tech Dots as Faded if Inactive for the given Minutes 
    Private Hide_Hours As Decimal													'Hide Dots After given Days (1 = 24 Hour Period)
    Private Prediction_Mode As Boolean
    Private Hide_Offline_Techs As Boolean
    Private Selected_Head_Image As String = ""
    ''' <summary>
    ''' Starts as "x" while Selected_Head_Image starts as "", so the pair compares unequal until
    ''' both are set to the same name.
    ''' </summary>
    Private Selected_Head_Image__Last As String = "x"
    Private Selected_Map_Mode As Integer = 0										 '0 = NA  '1 = Tech Detail   '2 = Call Detail  '3 = Add Call  '4 = Draw New Zone
    Private Selected_Veh_Image As String = ""
    ''' <summary>
    ''' Same "x" versus "" starting mismatch as the head image pair above.
    ''' </summary>
    Private Selected_Veh_Image__Last As String = "x"
    ''' <summary>
    ''' All three selections start as Nothing, so test for Nothing before reading their members.
    ''' </summary>
    Private Selected_Tech As IDSS.Personnel.Personnel__Detail = Nothing			  'Selected Tech Record to be displayed
    Private Selected_Vehicle As IDSS.Vehicles.Vehicle_Details = Nothing
    Private Selected_Call As IDSS.Calls.Call__Detail = Nothing
    ''' <summary>
    ''' No initializer, so this starts as Nothing rather than the empty string the image names start
    ''' with.
    ''' </summary>
    Private GPS_Points__Target_Tech_Name As String
    ''' <summary>
    ''' These filter flags start False, as do Prediction_Mode and Hide_Offline_Techs above.
    ''' </summary>
    Private Filter_Techs As Boolean
    Private Filter_LS As Boolean   'Filter Locksmith Techs
    Private Filter_Emp__Other As Boolean
    Private Filter_Jobs__Roadside As Boolean
    Private Filter_Jobs__LS As Boolean
    Private Filter_Jobs__Sch As Boolean
    Private Local_Shutdown As Boolean = False
    Private Const URL__Images As String = "https://images.example/img-open/"
    Private Toast As IDSS.Toaster

    ''' <summary>
    ''' None of the roll-out animations is created here; each is Nothing until assigned.
    ''' </summary>
    Private buttLocation_Animation As IDSS.Animations.Button_RollOut
    Private buttZones_Animation As IDSS.Animations.Button_RollOut
    Private buttMapMode_Animation As IDSS.Animations.Button_RollOut
    Private buttTechs_Animation As IDSS.Animations.Button_RollOut
    Private buttOptions_Animation As IDSS.Animations.Button_RollOut

    Private Drawing_In_Progress As Boolean = False					  'Are we Drawing or adjusting Our Zone

    ''' <summary>
    ''' Created empty, so it can be searched or added to at once.
    ''' </summary>
    Private Users_In_Animation As New List(Of String)
    Private Refresh_Images__Running As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field declared above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
