' Holds the state and setup of the personnel user control: flags, search filters, cached lists and
' image selections that the control's other members share. Both constructors call
' InitializeComponent before setup_Fonts, because setup_Fonts changes split containers that the
' designer code creates. setup_Fonts sets the minimum split panel sizes from the configured screen
' font size.
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Lanmenix
Imports WelroTra.PRIRELOR.Settingsx
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Accounting


Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    Public Property _MA_Forced As Boolean = False

    Dim I_Admin As Boolean = False

    Dim Hold_While_Load As Boolean = False
    Dim ID_Update As String = ""
    Dim Stored_Personnel__List As ArrayList = New ArrayList()

    Dim Payroll_Pro__Copy_Blob As String = ""

    Dim Selected_Head_Image__Last As String = "x"
    Dim Selected_Veh_Image__Last As String = "x"

    Dim Assigned_Locations As New List(Of String)

    '002

    Dim Payroll_Pro_Items As New List(Of Payroll_Pro_Item__Detail)


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        setup_Fonts()

    End Sub

    ''' <summary>
    ''' Stores the caller's flag between InitializeComponent and setup_Fonts; the parameterless
    ''' constructor leaves _MA_Forced False.
    ''' </summary>
    Public Sub New(ByVal MA_Forced As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        _MA_Forced = MA_Forced

        setup_Fonts()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub setup_Fonts()
        ' With screen scaling support on, the designer's minimum sizes are kept. Small changes
        ' only SplitContainer2, Medium changes four containers, and Large also changes
        ' SplitContainer3. Any other font size value leaves every container unchanged.
        If PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport Then Exit Sub

        Select Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Small
                Me.SplitContainer2.Panel2MinSize = 528
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                Me.SplitContainer2.Panel2MinSize = 698
                Me.SplitContainer7.Panel1MinSize = 391
                Me.SplitContainer5.Panel2MinSize = 366
                Me.SplitContainer4.Panel2MinSize = 424
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Large
                Me.SplitContainer2.Panel2MinSize = 783
                Me.SplitContainer7.Panel1MinSize = 453
                Me.SplitContainer5.Panel2MinSize = 463
                Me.SplitContainer4.Panel2MinSize = 538
                Me.SplitContainer3.Panel1MinSize = 134
        End Select
    End Sub

    Dim Refresh_Direct_List As Boolean = False


    Dim Search_Term As String = ""
    Dim Search_Active As Boolean = False
    Dim Search__ReStart As Boolean = False

    Dim Search__Settings As New Search_Settings()
    Dim Search__Settings__New As New Search_Settings()
    ''' <summary>
    ''' The personnel list filters, copied from the screen's filter boxes (the name of each field is
    ''' its control's name after the "_").
    ''' </summary>
    Private Class Search_Settings
        ''' <summary>
        ''' A new instance filters on "*ALL*" for location and title, empty text for the other
        ''' string fields, and False for the check boxes.
        ''' </summary>
        Public _cmbFilter_Location As String = "*ALL*"
        Public _cmbFilter_MasterLoc As String = ""
        Public _txtFilter As String = ""
        Public _txtIDFilter As String = ""
        Public _txtFilterCenter As String = ""
        Public _cbNoDispatchers As Boolean
        Public _txtHouseFilter As String = ""
        Public _txtFilterEmail As String = ""
        Public _cbMainCenters As Boolean
        Public _cbCentex_Houston As Boolean
        Public _cmbHideFilter As String = ""
        Public _cmbFilter_Title As String = "*ALL*"
        Public _txtEverythingSearch As String = ""
    End Class

    Dim Search__Stop As Boolean = False

    ''' <summary>
    ''' New String(8) {} gives nine elements, indices 0 through 8, each starting as Nothing.
    ''' </summary>
    Dim sEmailBox() As String = New String(8) {}

    ''' <summary>
    ''' Each of these three arrays starts with one element at index 0, so its length is 1, not 0.
    ''' </summary>
    Dim sAdd_Loc__Loc() As String = New String(0) {}
    Dim sAdd_Loc__ID() As String = New String(0) {}
    Dim sAdd_Loc__Per() As Integer = New Integer(0) {}

    Dim oWaiting_For_Reply As Boolean = False

    Dim Refresh_Images__Running As Boolean = False
    Dim sCopy As String = ""
End Class
