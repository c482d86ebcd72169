Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Accounting
Imports System.Web
Imports Janus.Windows.Common.Layouts


Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form


    'Local Variables

    ' Instantiate a new List to store our new Services_Listed in.
    Dim Services_Listed As New List(Of IDSS.Services.Service__Detail)

    'This holds the account selected from the server
    ''' <summary>
    ''' This starts empty rather than Nothing, so it can be enumerated before any locations are
    ''' added.
    ''' </summary>
    Dim Available_Locations As New List(Of Location.Location__Detail)

    'Used to store the currently available locations
    Dim Available_Loc_IDs As New List(Of Long)
    'Used to store a shortened list of the Available Loc IDS for filtering
    Dim Locs_Visible As New List(Of Long)
    'This is a switch to determine if the locations have been updated as visible or invisible
    Dim Locs_Updated As Boolean = False

    'These are the strings for the field notes
    Dim Field_Notes__Static As String = ""
    Dim Field_Notes__Fluid As String = ""
    'These booleans are to tell if the field notes are loaded yet
    Dim Field_Notes__Loaded As Boolean = False

    Dim Sites__Loaded As Boolean = False

    ''' <summary>
    ''' These lists are created with the form, so they start empty rather than Nothing.
    ''' </summary>
    Dim Login_List As New List(Of Accountsx.Login_Detail)
    Dim Login_Locations As New List(Of Long)
    Dim Sites__List As New List(Of Accountsx.Site__Detail)

    Dim Selected_Required_Images As New List(Of Accountsx.Required_Image__Detail)
    Dim setup_Run As Boolean = True

    ' Create a new List to store the accounts selected to sign up
    Dim Accounts_To_Signup As New List(Of strucAccounts)

    Dim Assign_Mode As Boolean = False
    Dim Loc_to_Select As Long = 0

    Dim Selected_ID As Guid = Guid.Empty

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field below is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the component container throws,
        ' so the form's own handle and controls are still released.
        Try
            ' Components are only disposed on an explicit Dispose call. When disposing is False
            ' the call comes from the finalizer, where other managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
