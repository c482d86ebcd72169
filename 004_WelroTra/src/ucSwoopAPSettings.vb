' Lets the user pick how the selected master account is processed: disabled, matching or all. It
' also lists each of the account's locations with whether the named account and its login data
' exist. Load builds the grid columns, but refresh_Locations fills the grid only after both Load
' has run and Setup has supplied the account, so those two can come in either order. Setup copies
' Swoop_Processing 0, 1 or 2 into the radio buttons. A change to the Disabled or All button then
' writes the new value onto the account and sends it with request 5300.
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class ucSwoopAPSettings

    Private Const FILE_TAG As String = "ucSwoopAPSettings"

    Dim My_Page_ID As Long = IDSS.Misc.Get_Special_ID()
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Dim isSetup As Boolean = False
    Dim isLoaded As Boolean = False

    Private Sub ucSwoopAPSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IDSS.Core.setDefault_Font(Me)
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("LocID").Visible = False
        gx.RootTable.Columns.Add("Location")
        gx.RootTable.Columns.Add("Status")
        isLoaded = True

        refresh_Locations()

    End Sub

    ''' <summary>
    ''' All three guards must pass, so whichever of Load and Setup runs second fills the grid.
    ''' Clearing the grid first keeps repeated calls from duplicating rows.
    ''' </summary>
    Private Sub refresh_Locations()
        If isLoaded = False Then Exit Sub
        If isSetup = False Then Exit Sub
        If IsNothing(Selected_MA) Then Exit Sub

        gx.ClearItems()

        For Each loc As IDSS.Location.Location__Detail In Selected_MA.Locations
            Dim s As String = ""
            ' Each location gets one of three statuses: account not found, account found but
            ' Logins empty, or ready.
            Dim a As IDSS.Accountsx.Account__Detail = IDSS.Accounts.Get_Account(loc.Loc_ID, "Sybevia-Swoop")
            If IsNothing(a) Then
                s = "Sybevia-Swoop account not found"
            Else
                If a.Logins = "" Then
                    s = "No Login information has been setup"
                Else
                    s = "Ready/Good"
                End If
            End If

            With gx.AddItem()

                .BeginEdit()

                ' LocID is hidden but kept so that each row still carries its location ID.
                .Cells("LocID").Value = loc.Loc_ID
                .Cells("Location").Value = loc.Loc_Name__Full()
                .Cells("Status").Value = s

                .EndEdit()

            End With
        Next

        gx.AutoSizeColumns()

    End Sub

    Private Sub buttWebpage_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start("https://app.joinswoop.com/login")
    End Sub

    Friend Sub Setup(selectedMA As IDSS.Master_Account.Master_Account__Detail, ByVal v As String,
                     selected_PP As IDSS.Accounting.Pay_Period__Detail,
                     selected_Tech_ID As String)

        Selected_MA = selectedMA
        ' A value outside 0 to 2 leaves every radio button unchecked. Checking a button raises its
        ' CheckedChanged handlers, but the stored value already matches, so Save_Option_Change
        ' sends nothing.
        Select Case Selected_MA.Swoop_Processing
            Case Is = 0
                rbProcess_Disabled.Checked = True
                rbProcess_Match.Checked = False
                rbProcess_All.Checked = False
            Case Is = 1
                rbProcess_Match.Checked = True
                rbProcess_Disabled.Checked = False
                rbProcess_All.Checked = False
            Case Is = 2
                rbProcess_All.Checked = True
                rbProcess_Disabled.Checked = False
                rbProcess_Match.Checked = False
        End Select


        isSetup = True
        refresh_Locations()
    End Sub

    Friend Sub Cleanup()

    End Sub


    Private Sub cbEnable_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub cbEnable_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub rbProcess_Match_CheckedChanged(sender As Object, e As EventArgs) Handles rbProcess_Match.CheckedChanged
        ' The match-rules group can be used only while matching is selected.
        gbMatch_Rules.Enabled = rbProcess_Match.Checked
    End Sub

    Private Sub rbProcess_Disabled_CheckedChanged(sender As Object, e As EventArgs) Handles rbProcess_Disabled.CheckedChanged, rbProcess_All.CheckedChanged

        Save_Option_Change()
    End Sub

    ''' <summary>
    ''' Each branch exits when the account already holds the chosen value, so only a real change is
    ''' sent. If no button is checked, the value falls back to 0. Example: stored 0, the user picks
    ''' All, the value becomes 2 and request 5300 goes out.
    ''' </summary>
    Private Sub Save_Option_Change()
        Dim newID As Integer = 800

        If rbProcess_Disabled.Checked Then
            If Selected_MA.Swoop_Processing = 0 Then Exit Sub
            Selected_MA.Swoop_Processing = 0
        ElseIf rbProcess_Match.Checked Then
            If Selected_MA.Swoop_Processing = 1 Then Exit Sub
            Selected_MA.Swoop_Processing = 1
        ElseIf rbProcess_All.Checked Then
            If Selected_MA.Swoop_Processing = 2 Then Exit Sub
            Selected_MA.Swoop_Processing = 2
        Else
            If Selected_MA.Swoop_Processing = 0 Then Exit Sub
            Selected_MA.Swoop_Processing = 0
        End If

        ' The account's stored details go as the payload. Its AutoNum, newID and this connection's
        ' ID go as parameters, all tagged with this control's page ID.
        IDSS.WCF_Engine.SendData(5300, IDSS.WCF_Engine.Sections.Location_Settings, 0, My_Page_ID,
                                 {Selected_MA.get_Stored_Details}, {Selected_MA.AutoNum, newID, IDSS.Core.My_Connection_ID}, Nothing)

    End Sub
End Class
