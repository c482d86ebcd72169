''' <summary>
''' Dialog that hosts a single-item picker for either a location or a master account, limited to the
''' access level given to the constructor. When the picker raises Selected, the dialog looks up the
''' chosen item and enables a labelled accept button. A double-click sets DialogResult to Yes.
''' </summary>
Public Class frm_Location_MA_Selection_Single


    Public Sub New(target_access As Per.mod_Per.Access_Levels)

        ' This call is required by the designer.
        InitializeComponent()

        TargetAccess = target_access

    End Sub

    ''' <summary>
    ''' Set only in the constructor and handed to the picker's Setup on Load, so it is fixed before
    ''' the picker fills.
    ''' </summary>
    Private TargetAccess As Per.mod_Per.Access_Levels

    Private Sub frm_Location_Selection_Single_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Uc_Loc_Selection_Single1.Setup(TargetAccess)

        AddHandler Uc_Loc_Selection_Single1.Selected, AddressOf ucLoc_Selection__Selected

    End Sub

    Public Selected_Loc As PRIRELOR.Location.Location__Detail
    Public Selected_Type_Is_MA As Boolean
    Public Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail
    Private Sub ucLoc_Selection__Selected(ByVal Loc_ID As Long, ByVal DoubleClicked As Boolean, ByVal Selected_Type_isMA As Boolean, ByVal Title As String)
        Selected_Type_Is_MA = Selected_Type_isMA
        ' The button is disabled before the lookup, so a failed lookup leaves it off. Only the
        ' field matching the selected type is refreshed; the other keeps its earlier value, so
        ' callers should check Selected_Type_Is_MA first.
        buttAccept.Enabled = False
        If Selected_Type_isMA Then
            Selected_MA = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(Loc_ID)
            If IsNothing(Selected_MA) Then Exit Sub
        Else
            Selected_Loc = PRIRELOR.Location.Locations.Get_Location(Loc_ID)
            If IsNothing(Selected_Loc) Then Exit Sub
        End If

        buttAccept.Enabled = True
        buttAccept.Text = "Select " & Title

        If DoubleClicked = True Then DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Private Sub Uc_Loc_Selection_Single1_Load(sender As Object, e As EventArgs) Handles Uc_Loc_Selection_Single1.Load

    End Sub
End Class
