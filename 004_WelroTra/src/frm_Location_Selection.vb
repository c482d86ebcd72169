Imports System.Windows.Forms
Imports WelroTra.PRIRELOR.Location

Public Class frm_Location_Selection
    Public Selected_Locations As New List(Of Long)

    Dim Filter__MA_ID As Long = 0
    Public Pre_Selected_Locations As New List(Of Long)

    'Functional Parameters
    Dim mode_Single_Selection As Integer 'Control for Forcing a single selection
    Dim Target_Access_Level As Integer = 0
    Dim Location_Selected_Limit As Integer = 99999
    Dim OK_No_Selected As Boolean = False


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal Single_Selection As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.mode_Single_Selection = Single_Selection
    End Sub


    Public Sub New(ByVal MA_ID_Filter As Long)
        ' This call is required by the designer.
        InitializeComponent()
        Filter__MA_ID = MA_ID_Filter
    End Sub

    Public Sub New(ByVal MA_ID_Filter As Long, ByVal Already_Selected_Locations As List(Of Long))
        ' This call is required by the designer.
        InitializeComponent()
        Filter__MA_ID = MA_ID_Filter
        ' The IDs are copied, so later changes to the caller's list do not reach the dialog. A
        ' Nothing list throws here.
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)
    End Sub


    Public Sub New(ByVal MA_ID_Filter As Long, ByVal Already_Selected_Locations As List(Of Location__Detail))
        ' This call is required by the designer.
        InitializeComponent()
        Filter__MA_ID = MA_ID_Filter
        For Each loc As Location__Detail In Already_Selected_Locations
            ' Only Loc_ID is kept from each detail record.
            Pre_Selected_Locations.Add(loc.Loc_ID)
        Next
    End Sub

    Public Sub New(ByVal Already_Selected_Locations As List(Of Long))
        ' This call is required by the designer.
        InitializeComponent()
        'Pre-Check Those Previously Selected
        Filter__MA_ID = 0
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)

    End Sub

    Public Sub New(ByVal Already_Selected_Locations As List(Of Long), ByVal No_Selected_Is_OK As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        'Pre-Check Those Previously Selected
        Filter__MA_ID = 0
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)
        Me.OK_No_Selected = No_Selected_Is_OK
    End Sub

    Public Sub New(ByVal MA_ID_Filter As Long, ByVal iLimit As Integer, ByVal Already_Selected_Locations As List(Of Long), ByVal No_Selected_Is_OK As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        'Pre-Check Those Previously Selected
        Me.Filter__MA_ID = MA_ID_Filter
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)
        Me.Location_Selected_Limit = iLimit
        Me.OK_No_Selected = No_Selected_Is_OK
    End Sub

    Public Sub New(ByVal Already_Selected_Locations As List(Of Long), ByVal Target_Access As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        'Pre-Check Those Previously Selected
        Filter__MA_ID = 0
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)
        Me.Target_Access_Level = Target_Access
    End Sub

    Public Sub New(ByVal Already_Selected_Locations As List(Of Long), ByVal Target_Access As Integer, ByVal MA_ID_Filter As Long)
        ' This call is required by the designer.
        InitializeComponent()
        'Pre-Check Those Previously Selected
        Filter__MA_ID = MA_ID_Filter
        Pre_Selected_Locations.AddRange(Already_Selected_Locations.ToArray)
        Me.Target_Access_Level = Target_Access
    End Sub

    Private Sub frm_Location_Selection_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The cap is passed to the control before any filter runs. The default 99999 means no
        ' practical cap.
        Uc_Loc_Selection1.Location_Limit = Location_Selected_Limit
        ' An account filter takes precedence and receives the pre-ticked sites too, so
        ' Target_Access_Level has effect only when Filter__MA_ID is 0 or less.
        If Filter__MA_ID > 0 Then
            Uc_Loc_Selection1.Apply_MA_ID_Filter(Filter__MA_ID, Pre_Selected_Locations)
        ElseIf Pre_Selected_Locations.Count > 0 Then
            ' With no account filter and nothing pre-ticked, neither filter is applied.
            Uc_Loc_Selection1.Apply_Pre_Filter(Pre_Selected_Locations, Target_Access_Level)
        End If
    End Sub

    Private Sub buttCancel_Click(sender As System.Object, e As System.EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub buttAccept_Click(sender As System.Object, e As System.EventArgs) Handles buttAccept.Click
        ' When an empty choice is allowed, Accept still returns OK and Selected_Locations stays
        ' empty.
        If Not OK_No_Selected Then
            If Not Uc_Loc_Selection1.is_Selected Then
                MessageBox.Show("No Locations Selected")
                Exit Sub
            End If
        End If
        ' Selected_Locations is appended to, never cleared.
        If Uc_Loc_Selection1.Selected.Count > 0 Then Selected_Locations.AddRange(Uc_Loc_Selection1.Selected.ToArray)
        ' Setting DialogResult closes a form shown with ShowDialog and returns this value to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
