''' <summary>
''' Lets the user pick one location: on load the embedded selector gets the constructor's access
''' level and its Selected event is wired here, and each selection fills Selected_Loc for the caller
''' to read.
''' </summary>
Public Class frm_Location_Selection_Single

    Dim TargetAccess As Per.mod_Per.Access_Levels

    Public Selected_Loc As IDSS.Location.Location__Detail

    Public Sub New(target_access As Per.mod_Per.Access_Levels)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TargetAccess = target_access


    End Sub

    Private Sub frm_Location_Selection_Single_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Uc_Loc_Selection_Single1.Setup(TargetAccess)

        AddHandler Uc_Loc_Selection_Single1.Selected, AddressOf ucLoc_Selection__Selected
    End Sub

    Private Sub ucLoc_Selection__Selected(Loc_ID As Long, DoubleClicked As Boolean, Selected_Type_isMA As Boolean, Title As String)
        Selected_Loc = IDSS.Location.Locations.Get_Location(Loc_ID)

        ' When the lookup finds nothing, the accept button keeps its previous state.
        If Not IsNothing(Selected_Loc) Then
            buttAccept.Enabled = True
            buttAccept.Text = "Select " & Selected_Loc.Loc_Name__Full()

            If DoubleClicked Then
                ' Setting DialogResult closes a modal form, so a double-click accepts without
                ' pressing the button.
                DialogResult = DialogResult.Yes
            End If

        End If
    End Sub


End Class
