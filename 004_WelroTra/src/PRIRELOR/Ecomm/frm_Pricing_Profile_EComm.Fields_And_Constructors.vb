Imports WelroTra.PRIRELOR.Ecomm.Control_Definition
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits System.Windows.Forms.Form

    '_______________________________________________________
    'THINK ABOUT: any pricing changes !!!
    'Is also used in pricing by email !!!
    '_______________________________________________________
    Private MG_Password__Past As Boolean = False
    Private MG_View_Only As Boolean = False
    ''' <summary>
    ''' Country stays "USA" until something else is selected.
    ''' </summary>
    Private Selected_Country_Code As String = "USA"
    ''' <summary>
    ''' The field initializer runs as each form instance is constructed, so every open form gets its
    ''' own page id.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID()
    Private Selected_Issues__Is_Multi As Boolean = False
    Private Dup_Last_Used As New List(Of LORRILIA.Vehicle_Pricing_Header__Detail)
    Private Profiles_To_Update As New Queue(Of Long)
    Private Local_Admin As Boolean = False
    Private Select_Usage_Key As String = ""
    Private Search_Live As Boolean = False

    ''' <summary>
    ''' Opens a new, blank profile. Orginal_Profile is also set to a fresh blank profile, so it is
    ''' never Nothing on this path.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This runs after InitializeComponent because txtCode only exists once the designer code
        ' has created it. Clearing it drops any text the designer set, so the code field starts
        ' empty.
        txtCode.Text = ""

        ' Add any initialization after the InitializeComponent() call.
        Selected_PP = New LORRILIA.Pricing_Profile__Detail
        ' A new profile always starts with a password required.
        No_PW_Required = False

        Orginal_Profile = New LORRILIA.Pricing_Profile__Detail
    End Sub
    ''' <summary>
    ''' Opens on an existing profile. No_PW tells the form whether a password is needed for this
    ''' profile.
    ''' </summary>
    Sub New(ByRef Selected_Profile As LORRILIA.Pricing_Profile__Detail, No_PW As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        txtCode.Text = ""

        ' Add any initialization after the InitializeComponent() call.
        Selected_PP = New LORRILIA.Pricing_Profile__Detail
        Selected_PP.Decompile(Selected_Profile.Compile)
        Orginal_Profile = Selected_Profile

        No_PW_Required = No_PW

    End Sub
End Class

End Namespace
