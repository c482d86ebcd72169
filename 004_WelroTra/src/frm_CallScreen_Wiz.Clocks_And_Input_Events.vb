''' <summary>
''' The step-by-step call screen: its clocks, its close, the account type it skips and the
''' handlers of its controls.
''' </summary>
Partial Public Class frm_CallScreen_Wiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Account_Type of the accounts the account list leaves out. The code names only DORDAVIO and
    ''' not its number; 255 is past every type Account__Detail knows (1 to 6), so no account of a
    ''' known type is left out.
    ''' </summary>
    Private Enum eAcct As Byte
        DORDAVIO = 255
    End Enum

    ''' <summary>
    ''' Our time, and the selected location's from its TimeAdj, as 003's call screen on the same
    ''' arrays does.
    ''' </summary>
    Private Sub Refresh__Clocks()
        lblOurTime.Text = Now.ToShortTimeString
        If Selected_Location = 0 Then Exit Sub
        lblLocTime.Text = Now.AddHours(My_Settings.Time_Zone * -1).AddHours(Locs.Location(Selected_Location).TimeAdj).ToShortTimeString
    End Sub

    Private Sub Tidy_Up_Screen()
        tmrClock.Stop()
    End Sub

    Private Sub tmrClock_Tick(sender As Object, e As EventArgs) Handles tmrClock.Tick
        Refresh__Clocks()
    End Sub

    Private Sub Quote_Input_Changed(sender As Object, e As EventArgs) Handles cbDiscount_EDU.CheckedChanged, cbDiscount_EHU.CheckedChanged, cbDiscount_FreePet.CheckedChanged,
        cbDiscount_Marked.CheckedChanged, cbDiscount_PerPolice.CheckedChanged, cmbPick_Locks.SelectedIndexChanged, cmbPick_Locks.Leave,
        gas_rbPay_Account.CheckedChanged, gas_rbPay_Customer.CheckedChanged, txtGasDollars.TextChanged, txtGasGallons.TextChanged
        Refresh__Quote()
    End Sub

    Private Sub ge_cmbCarMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ge_cmbCarMake.SelectedIndexChanged
        ge_Refresh__Models()
    End Sub

    ''' <summary>
    ''' As cmbCarModel_SelectedIndexChanged: a user's pick dims the vehicle prompt once all is filled
    ''' and re-quotes.
    ''' </summary>
    Private Sub cmbCarColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCarColor.SelectedIndexChanged, ge_cmbCarModel.SelectedIndexChanged
        If Not sender.Focused Then Exit Sub
        If txtCarYear.Text <> "" And cmbCarMake.Text <> "" And cmbCarModel.Text <> "" And cmbCarMake.Text <> "*ALL*" And cmbCarColor.Text <> "" Then quote_label3.Enabled = False
        Refresh__Quote()
    End Sub

    Private Sub ge_txtArea_TextChanged(sender As Object, e As EventArgs) Handles ge_txtArea.TextChanged
        intro_Refresh_SubAreas(ge_lvArea, ge_txtArea.Text)
    End Sub

    Private Sub ge_lvArea_DoubleClick(sender As Object, e As EventArgs) Handles ge_lvArea.DoubleClick
        If ge_lvArea.SelectedItems.Count = 0 Then Exit Sub
        SubArea_Selected(Val(ge_lvArea.SelectedItems(0).Text))
    End Sub

    Private Sub txtCusName_TextChanged(sender As Object, e As EventArgs) Handles txtCusName.TextChanged
        Me.Text = txtCusName.Text
    End Sub

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
    End Sub

    ''' <summary>
    ''' The user's pick selects the account of that name at the selected location, then re-quotes.
    ''' </summary>
    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        If cmbAccount.Focused = False Then Exit Sub
        Selected_Account = 0
        For I As Integer = 0 To Acc.GetUpperBound
            If Acc.Accounts(I).Account_Name = cmbAccount.Text AndAlso Acc.Accounts(I).Loc_ID__OLD = Locs.Location(Selected_Location).ID_Num Then Selected_Account = I : Exit For
        Next
        Refresh__Quote()
    End Sub

    ''' <summary>
    ''' As 003's call screen: 0 for "*Select*" or no match, -1 for "Not Zone-Able", else the index
    ''' in Active_Zones; then re-quotes.
    ''' </summary>
    Private Sub cmbZone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZone.SelectedIndexChanged
        Selected_Zone = 0
        If cmbZone.Text = "" Or (cmbZone.Text = "*Select*" And cmbZone.Focused = False) Then Exit Sub
        If cmbZone.Text = "Not Zone-Able" Then
            Selected_Zone = -1
        ElseIf cmbZone.Text <> "*Select*" Then
            cmbZone.BackColor = Color.White
            For I As Integer = 1 To Active_Zones.GetUpperBound(0)
                If Active_Zones(I).Name = cmbZone.Text Then Selected_Zone = I : Exit For
            Next
        End If
        Refresh__Quote()
    End Sub

    ''' <summary>
    ''' The quote says "Click Here if customer is interested"; the zone the quote waits for is chosen
    ''' on the location step. Both go on to it.
    ''' </summary>
    Private Sub buttQuote_Click(sender As Object, e As EventArgs) Handles buttQuote.Click, buttNeedAddress.Click
        rbLocation.Checked = True
    End Sub

    Private Sub buttVLoc_Click(sender As Object, e As EventArgs) Handles buttVLoc.Click
        Dim frm As New frm_CallScreen_LocInfo
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.sBusiness = txtBusiness.Text
        frm.sExtraInfo = txtExtra.Text
        frm.cmbVehLoc.Text = cmbVehLoc.Text
        frm.ShowDialog()
        If frm.Accepted Then
            txtBusiness.Text = frm.sBusiness
            txtExtra.Text = frm.sExtraInfo
            txtMeetAt.Text = frm.Saved_Info
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' As the call screen's: a place with details opens the detail dialog, House and Trailer are
    ''' written as they are, and the meet-at box then takes the list's place.
    ''' </summary>
    Private Sub cmbVehLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVehLoc.SelectedIndexChanged
        If New String() {"Gas Pump", "Garage", "Parking Lot", "Shopping Center", "Mall", "Apartment", "Walmart", "Residential", "Roadside", "Airport"}.Contains(cmbVehLoc.Text) Then
            buttVLoc_Click(sender, e)
            Exit Sub
        ElseIf cmbVehLoc.Text = "House" Or cmbVehLoc.Text = "Trailer" Then
            txtMeetAt.Text = cmbVehLoc.Text
        End If
        cmbVehLoc.Visible = False
        txtMeetAt.Visible = True
    End Sub

    ''' <summary>
    ''' The look-up buttons fill the screen's web box (pMap), whose two fillers are empty in this
    ''' version.
    ''' </summary>
    Private Sub buttAreaLookup_MouseDown(sender As Object, e As MouseEventArgs) Handles buttAreaLookup.MouseDown, buttXLookup.MouseDown, buttSearchCorner.MouseDown
        Refresh__WebBox(txtArea.Text, txtAddress.Text, txtCross1.Text & IIf(txtCross2.Text = "", "", " & " & txtCross2.Text))
    End Sub

    Private Sub buttSearchBusiness_MouseDown(sender As Object, e As MouseEventArgs) Handles buttSearchBusiness.MouseDown
        Refresh__WebBox_Place(txtBusiness.Text)
    End Sub

    ''' <summary>
    ''' Hands the call taken here to the call screen, which adds it, as the real-estate screen's
    ''' Send_Pulsar does.
    ''' </summary>
    Private Sub buttAddCall_Click(sender As Object, e As EventArgs) Handles buttAddCall.Click
        Dim cForm As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Call_, Nothing, "", "", 157, "", "", "Standard", "", "", False, "", False, 0)
        cForm.Visible = True
        DoEvents()
        cForm.txtCusName.Text = txtCusName.Text
        cForm.txtAddress.Text = txtAddress.Text
        cForm.txtZipCode.Text = txtZipCode.Text
        cForm.txtCallBack.Text = txtCB.Text
        cForm.txtArea.Text = txtArea.Text
        cForm.txtBusiness.Text = txtBusiness.Text
        cForm.txtExtra.Text = txtExtra.Text
        cForm.cmbAccount.Text = cmbAccount.Text
        cForm.txtPO.Text = txtPO.Text
        Me.Close()
    End Sub
End Class
