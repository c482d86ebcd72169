Imports welroTra.idss
Imports WelroTra.my.Resources

''' <summary>
''' Settings window for the Sybevia sync. Everything is read from one compiled string in My.Settings
''' on Load and written back on every close.
''' </summary>
Public Class frm_Sybevia_Sync

    ''' <summary>
    ''' Location IDs given to the constructor; on Load each one without mapping detail is listed in
    ''' txtInvalid_Locations.
    ''' </summary>
    Private Loc_ID_List As New List(Of Long)
    ''' <summary>
    ''' One entry per configured location, in the order they were loaded or added; this order is the
    ''' order they are compiled back into Multi_Loc_Data.
    ''' </summary>
    Private Multi_Loc_List As New List(Of idss.Acc_Rec.Sybevia_Sync.User_PW__Detail)
    ''' <summary>
    ''' Set on each right-click of lvMultiLoc, or Nothing if the location has no entry, and read
    ''' later by menu__MultiLoc__Clear.
    ''' </summary>
    Private Selected_LUP As idss.Acc_Rec.Sybevia_Sync.User_PW__Detail

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        idss.core.setDefault_Font(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Sub New(ByVal lList As List(Of Long))

        ' This call is required by the designer.
        InitializeComponent()
        ' ToArray copies the IDs into this form's own list, so later changes to the caller's list
        ' do not reach it.
        Loc_ID_List.AddRange(lList.ToArray)


        idss.core.setDefault_Font(Me)




        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_Sybevia_Sync_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sSettings As String = My.Settings.Sybevia_Settings
        Dim cSETTINGS As acc_rec.Sybevia_Sync.Settings__Details
        Dim sLups As String
        Dim cLup As acc_rec.Sybevia_Sync.User_PW__Detail

        ' With no saved string the form starts blank, with Custom mileage and single-login mode.
        If String.IsNullOrEmpty(sSettings) Then
            txtMileage_Amt.Text = ""

            rbMileage__Custom.Checked = True


            txtUsername.Text = ""
            txtPW.Text = ""
            cbMultiLoc.Checked = False
            lvMultiLoc.Enabled = False
            Multi_Loc_List.Clear()
            txtUsername.Enabled = True
            txtPW.Enabled = True
            cbEnable_Taxes.Checked = False
            cbFullScanOnFails.Enabled = False
            cbFullScanOnFails.Checked = False

            cbDisable_Filter_Change.Checked = False


        Else
            cSETTINGS = New acc_rec.Sybevia_Sync.Settings__Details
            cSETTINGS.DeCompile(sSettings)

            'Settings

            cbDisable_Filter_Change.Checked = cSETTINGS.Disable_Filter_Change
            ' Assigning Checked raises CbEnable_Taxes_CheckedChanged when the value changes, which
            ' enables or disables the two tax radio buttons to match.
            cbEnable_Taxes.Checked = cSETTINGS.Tax_Everything
            txtUsername.Text = cSETTINGS.Username
            txtPW.Text = cSETTINGS.PW
            cbFullScanOnFails.Checked = cSETTINGS.Full_Scan_On_Fails
            ' This box is disabled here, but the cbMultiLoc assignment below re-enables it through
            ' cbMultiLoc_CheckedChanged when it changes the box to checked.
            cbFullScanOnFails.Enabled = False
            ' A stored amount of 0 is shown as blank rather than "0".
            txtMileage_Amt.Text = IIf(cSETTINGS.Mileage_Amt = 0, "", cSETTINGS.Mileage_Amt)

            rbApplyTaxes__Apply_On_Top.Checked = Not (cSETTINGS.Taxes_Applied__Amounts_Already_Include_Taxes)
            rbApplyTaxes__Back_Out.Checked = cSETTINGS.Taxes_Applied__Amounts_Already_Include_Taxes

            ' Values 0 to 3 pick a radio button; any other value leaves the buttons as the
            ' designer set them.
            Select Case cSETTINGS.Mileage_Action
                Case 0
                    rbMileage__Custom.Checked = True
                Case 1
                    rbMileage__Random.Checked = True
                Case 2
                    rbMileage_Ignore.Checked = True
                Case 3
                    rbMileage__Figure.Checked = True
            End Select

            cbMultiLoc.Checked = cSETTINGS.Multi_Loc_Enabled

            Multi_Loc_List.Clear()

            sLups = cSETTINGS.Multi_Loc_Data

            Do While Not String.IsNullOrEmpty(sLups)

                cLup = New acc_rec.Sybevia_Sync.User_PW__Detail
                cLup.DeCompile(sLups)
                Multi_Loc_List.Add(cLup)

            Loop


        End If


        Refresh_Multi_Loc()



        txtInvalid_Locations.Text = ""
        lblFigure_Mention.Visible = False
        ' Each invalid location adds its full name plus CR LF, so a non-empty box means at least
        ' one location lacks mapping detail, and the label is shown with it.
        For Each lID As Long In Loc_ID_List

            If IsNothing(mapping.Map_Manager.Get_Detailv2(lID)) Then
                txtInvalid_Locations.Text += IDSS.Location.Locations.Get__Name_Full(lID) + Chr(13) + Chr(10)

            End If

        Next

        If txtInvalid_Locations.Text.Length > 0 Then
            txtInvalid_Locations.Visible = True
            lblFigure_Mention.Visible = True
        Else
            txtInvalid_Locations.Visible = False
            lblFigure_Mention.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list from every location the user can access as Accounting_Manager, green "Set"
    ''' for those with an entry and white "Not Setup" otherwise. The third column holds Loc_ID,
    ''' which the menu handlers read back to find rows.
    ''' </summary>
    Private Sub Refresh_Multi_Loc()
        Dim sLup As acc_rec.Sybevia_Sync.User_PW__Detail
        Dim liItem As ListViewItem

        lvMultiLoc.Items.Clear()


        For Each cLocation As location.Location__Detail In IDSS.Location.Locations.Loc_List
            If per.mod_Per.Check_My_Access(per.mod_Per.Access_Levels.Accounting_Manager, cLocation) Then

                sLup = get_Multi_Loc(cLocation.Loc_ID)
                If IsNothing(sLup) Then
                    liItem = lvMultiLoc.Items.Add(cLocation.Loc_Name__Full)
                    liItem.SubItems.Add("Not Setup")
                    liItem.SubItems.Add(cLocation.Loc_ID)
                    liItem.BackColor = Color.White
                Else
                    liItem = lvMultiLoc.Items.Add(cLocation.Loc_Name__Full)
                    liItem.SubItems.Add("Set")
                    liItem.SubItems.Add(cLocation.Loc_ID)
                    liItem.BackColor = Color.LightGreen

                End If

            End If

        Next


    End Sub

    ''' <summary>
    ''' Linear search; returns the first entry with a matching Loc_ID, or Nothing.
    ''' </summary>
    Private Function get_Multi_Loc(ByVal loc_id As Long) As acc_rec.Sybevia_Sync.User_PW__Detail

        For Each sList As acc_rec.Sybevia_Sync.User_PW__Detail In Multi_Loc_List
            If sList.Loc_ID = loc_id Then Return sList

        Next

        Return Nothing

    End Function

    Private Sub rbMileage__Custom_CheckedChanged(sender As Object, e As EventArgs) Handles rbMileage__Custom.CheckedChanged

    End Sub

    ''' <summary>
    ''' Runs on every close, so there is no cancel-without-saving path; the only exit that skips
    ''' saving is the Custom mileage check below.
    ''' </summary>
    Private Sub frm_Sybevia_Sync_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cSettings As New acc_rec.Sybevia_Sync.Settings__Details

        cSettings.Taxes_Applied__Amounts_Already_Include_Taxes = rbApplyTaxes__Back_Out.Checked
        cSettings.Username = txtUsername.Text.Trim
        cSettings.PW = txtPW.Text.Trim
        cSettings.Mileage_Amt = sInt(txtMileage_Amt.Text.Trim)
        cSettings.Tax_Everything = cbEnable_Taxes.Checked

        cSettings.Disable_Filter_Change = cbDisable_Filter_Change.Checked


        ' Closing is cancelled when the Custom mileage option is chosen and the parsed amount is
        ' zero, so nothing is saved until a non-zero amount is entered.
        If rbMileage__Custom.Checked AndAlso cSettings.Mileage_Amt = 0 Then
            txtMileage_Amt.Focus()
            MessageBox.Show("If you select the Custom mileage amount, you must enter an amount to continue")
            e.Cancel = True
            Exit Sub
        End If

        cSettings.Full_Scan_On_Fails = cbFullScanOnFails.Checked
        cSettings.Multi_Loc_Enabled = cbMultiLoc.Checked
        cSettings.Multi_Loc_Data = ""

        Dim sUser As acc_rec.Sybevia_Sync.User_PW__Detail

        For Each sUser In Multi_Loc_List

            cSettings.Multi_Loc_Data += sUser.Compile


        Next

        ' If no mileage button is checked, Mileage_Action keeps whatever default Settings__Details
        ' has.
        If rbMileage__Custom.Checked = True Then
            cSettings.Mileage_Action = idss.acc_rec.Sybevia_Sync.mileage_choice.Custom
        ElseIf rbMileage__Random.Checked = True Then
            cSettings.Mileage_Action = idss.acc_rec.Sybevia_Sync.mileage_choice.Random
        ElseIf rbMileage_Ignore.Checked = True Then
            cSettings.Mileage_Action = idss.acc_rec.Sybevia_Sync.mileage_choice.Ignore
        ElseIf rbMileage__Figure.Checked = True Then
            cSettings.Mileage_Action = idss.acc_rec.Sybevia_Sync.mileage_choice.Figure
        End If

        My.Settings.Sybevia_Settings = cSettings.Compile
        My.Settings.Save()

    End Sub

    Private Sub llSybevia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSybevia.LinkClicked
        Process.Start("http://www.agerosupport.com")

    End Sub

    Private Sub buttStart_Click(sender As Object, e As EventArgs) Handles buttStart.Click

    End Sub

    Private Sub lvMultiLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMultiLoc.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Builds a context menu for the selected row whose first item is the location name, then
    ''' offers Set when no entry exists or Clear when one does, so only one entry per location can
    ''' be added through this menu.
    ''' </summary>
    Private Sub lvMultiLoc_MouseUp(sender As Object, e As MouseEventArgs) Handles lvMultiLoc.MouseUp
        Dim lID As Long, cMenu As ContextMenu, cLocation As location.Location__Detail

        If lvMultiLoc.SelectedItems.Count = 0 Then Exit Sub

        ' The location ID comes from the third column; a value that converts to 0 is ignored.
        lID = sLong(lvMultiLoc.SelectedItems(0).SubItems(2).Text)
        If lID = 0 Then Exit Sub

        Selected_LUP = get_Multi_Loc(lID)

        cLocation = IDSS.Location.Locations.Get_Location(lID)


        cMenu = New ContextMenu
        cMenu.MenuItems.Add(cLocation.Loc_Name__Full)
        cMenu.MenuItems.Add("-")

        If IsNothing(Selected_LUP) Then

            ' The Tag carries the location ID to menu__MultiLoc__Setup, which reads it from
            ' sender.
            cMenu.MenuItems.Add("Set User/PW", AddressOf menu__MultiLoc__Setup).Tag = lID
            cMenu.MenuItems.Add("Clear User/PW").Enabled = False

        Else
            cMenu.MenuItems.Add("Set User/PW").Enabled = False
            cMenu.MenuItems.Add("Clear User/PW", AddressOf menu__MultiLoc__Clear).Tag = lID


        End If

        cMenu.Show(sender, e.Location)

    End Sub

    ''' <summary>
    ''' Removes Selected_LUP from the list and resets its row in place; the full refresh runs only
    ''' when no row has that location's ID.
    ''' </summary>
    Private Sub menu__MultiLoc__Clear(sender As Object, e As EventArgs)
        Dim cLocation As location.Location__Detail


        If Not IsNothing(Selected_LUP) Then
            cLocation = IDSS.Location.Locations.Get_Location(Selected_LUP.Loc_ID)
            ' Remove matches by reference, which works because Selected_LUP was taken from
            ' Multi_Loc_List by get_Multi_Loc.
            Multi_Loc_List.Remove(Selected_LUP)

            For Each liItem As ListViewItem In lvMultiLoc.Items
                If liItem.SubItems(2).Text = cLocation.Loc_ID Then
                    liItem.SubItems(1).Text = "Not Setup"

                    liItem.BackColor = Color.White

                    Exit Sub
                End If

            Next

            Refresh_Multi_Loc()

        End If

    End Sub

    ''' <summary>
    ''' Asks for a user and password with InputBox and adds the entry only on Yes; No or Cancel
    ''' discards both values. Cancelling an InputBox gives an empty string, which is still added if
    ''' Yes is chosen.
    ''' </summary>
    Private Sub menu__MultiLoc__Setup(sender As Object, e As EventArgs)
        Dim sLup As New acc_rec.Sybevia_Sync.User_PW__Detail
        Dim cLocation As location.Location__Detail


        sLup.Loc_ID = sLong(sender.Tag)

        cLocation = IDSS.Location.Locations.Get_Location(sLup.Loc_ID)

        If IsNothing(cLocation) Then Exit Sub


        sLup.User = InputBox("Enter Username", "Setup " + cLocation.Loc_Name__Full)
        sLup.PW = InputBox("Enter Password", "Setup " + cLocation.Loc_Name__Full)

        If MessageBox.Show("Continue?" + Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                            "User: " + sLup.User + Chr(13) + Chr(10) +
                            "PW: " + sLup.PW, "Setup " + cLocation.Loc_Name__Full, MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then

            Multi_Loc_List.Add(sLup)

            For Each liItem As ListViewItem In lvMultiLoc.Items
                If liItem.SubItems(2).Text = cLocation.Loc_ID Then
                    liItem.SubItems(1).Text = "Set"

                    liItem.BackColor = Color.LightGreen

                    Exit Sub
                End If

            Next

            Refresh_Multi_Loc()


        End If

    End Sub

    ''' <summary>
    ''' In multi-location mode the single username and password boxes are disabled and the
    ''' per-location list and full-scan option are enabled; unchecking reverses all four.
    ''' </summary>
    Private Sub cbMultiLoc_CheckedChanged(sender As Object, e As EventArgs) Handles cbMultiLoc.CheckedChanged

        If cbMultiLoc.Checked Then
            txtPW.Enabled = False
            txtUsername.Enabled = False

            lvMultiLoc.Enabled = True

            cbFullScanOnFails.Enabled = True
        Else
            txtPW.Enabled = True
            txtUsername.Enabled = True
            lvMultiLoc.Enabled = False
            cbFullScanOnFails.Enabled = False
        End If

    End Sub

    Private Sub CbEnable_Taxes_CheckedChanged(sender As Object, e As EventArgs) Handles cbEnable_Taxes.CheckedChanged
        rbApplyTaxes__Back_Out.Enabled = cbEnable_Taxes.Checked
        rbApplyTaxes__Apply_On_Top.Enabled = cbEnable_Taxes.Checked

    End Sub
End Class
