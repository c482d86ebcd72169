' Resets the personnel editing control to a blank default state so another person's details can be
' shown or entered. The single routine works in one pass: it empties text boxes, unchecks boxes,
' clears lists and pictures, and refills three combo boxes with a lone "Not Set" entry. Along the
' way it enables or disables each permission-guarded group from Check_My_Access, with I_Admin
' granting access whenever the check fails.
Imports WelroTra.Per

Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

    ''last image
#End Region

#Region "Core Functions"

    ''' <summary>
    ''' Steps run top to bottom with no early exit, so each control listed here ends in its default
    ''' state on every call. Refresh_AccessList and Refresh_App_Digital_Check run partway through,
    ''' after the controls before them are reset.
    ''' </summary>
    Private Sub Clear_Screen()
        tpDetail.Text = "Details"

        gxAssigned_Locations.ClearItems()

        cbGPS_Enable.Checked = False
        cbActivate_GPS.Checked = True

        buttAccess_Wizard.Enabled = True
        Refresh_AccessList()

        ' Each of these combo boxes is cleared and then given exactly one item, "Not Set". Later
        ' in this routine its Text is set to that same string, so the box shows its only entry
        ' rather than a blank.
        cmbApp__Vehicle_Group.Items.Clear()
        cmbApp__Vehicle_Group.Items.Add("Not Set")


        cbLanmenixUser.Checked = False
        txtJOBOXID.Text = ""
        lanmenix__txtFee.Text = ""

        cmbApp__Pricing_Group.Items.Clear()
        cmbApp__Pricing_Group.Items.Add("Not Set")


        cmbApp__Invoicing_Book.Items.Clear()
        cmbApp__Invoicing_Book.Items.Add("Not Set")

        buttCenter.Enabled = False

        cbOpt_Operations.Checked = False
        cbOpt_Accounting.Checked = False
        cbHideFromSchedule.Checked = False
        cbTrace_User.Checked = False

        ' VB's Or does not short-circuit, so Check_My_Access is still called when I_Admin is True.
        ' The same pattern guards contact info, paging, payroll, passwords and access levels
        ' below.
        If Check_My_Access(Access_Levels.Personnel_TitleLoc) = True Or I_Admin Then
            SplitContainer7.Enabled = True
        Else
            SplitContainer7.Enabled = False
        End If
        txtName.Text = ""
        txtID.Text = ""
        txtDID.Text = ""
        txtNameFirst.Text = ""
        txtNameLast.Text = ""
        txtTitle.Text = ""
        ' Setting SelectedIndex to -1 drops the selection but keeps the title list. By contrast,
        ' cmbMasterLocation below only has its Text blanked.
        cmbTitle.SelectedIndex = -1
        cbInvis.Checked = False
        txtHouse.Text = ""
        cbBlockView.Checked = False

        txtUID.Text = ""
        txtEmpID.Text = ""
        txtNickName.Text = ""



        cmbMasterLocation.Text = ""
        ' The technician colour is copied from another button's BackColor rather than set to a
        ' fixed colour, so it always matches that button.
        buttTechColor.BackColor = act_buttRefreshAct.BackColor
        buttCenter.Text = "Set Center"

        ' The fetch button is hidden and its caption emptied but left enabled, so it can be used
        ' as soon as something makes it visible again.
        buttFetchTNLInfo.Visible = False
        buttFetchTNLInfo.Text = ""
        buttFetchTNLInfo.Enabled = True

        pTNLDetails.Visible = False
        pCreateAccount.Visible = False
        buttCreateTNLAccount.Enabled = True

        If Check_My_Access(Access_Levels.Personnel_Contact) = True Or I_Admin Then
            gbContactInfo.Enabled = True
        Else
            gbContactInfo.Enabled = False
        End If

        txtWorkNum.Text = ""
        txtHomeNum.Text = ""
        txtPerNum.Text = ""
        txtEmail.Text = ""

        Selected_Head_Image = ""
        Selected_Veh_Image = ""
        pbHead.Image = Nothing
        pbVeh.Image = Nothing

        ' The __Last image paths are cleared along with the current ones, so no path from the
        ' previously shown person is kept.
        Selected_Head_Image__Last = ""
        Selected_Veh_Image__Last = ""

        If Check_My_Access(Access_Levels.Personnel_Outbound) = True Or I_Admin Then
            gbPaging.Enabled = True
        Else
            gbPaging.Enabled = False
        End If

        txtPaging1.Text = ""
        txtPaging2.Text = ""
        txtPaging3.Text = ""
        txtPaging4.Text = ""
        cbPageAUsed1.Checked = False
        cbPageAUsed2.Checked = False
        cbPageAUsed3.Checked = False
        cbPageAUsed4.Checked = False
        cbPageA1Type.Checked = False
        cbPageA2Type.Checked = False
        cbPageA3Type.Checked = False
        cbPageA4Type.Checked = False
        cbAlert_Pulsar.Checked = False
        cbAlert_Outage.Checked = False

        cbBlockTech.Checked = False
        cbBlockLP.Checked = False
        cbBlockLS.Checked = False
        cbBlockMessages.Checked = False


        txtGPS_Device.Text = ""
        cbGPS_Enable.Checked = False
        lvDevices.Items.Clear()

        ' These app defaults are plain text: the card setting reads "App Setting" and the GPS rate
        ' reads "60 Seconds", whether or not the list holds those entries.
        cmbSquareCC.Text = "App Setting"
        cbApp__AutoSend_Pal_Track.Checked = False
        cbApp__AutoSendSurvey.Checked = False
        cbApp__Drive_Lock.Checked = False
        cbApp__Enable.Checked = False
        cbApp__GPS_Killer.Checked = False
        cmbApp__GPS_Rate.Text = "60 Seconds"
        cbApp__UberMode.Checked = False
        cmbApp__PPTCIgnore1.Text = ""
        cmbApp__PPTCIgnore2.Text = ""
        cmbApp__PPTCIgnore3.Text = ""
        cbApp__Vehicle_Selection.Checked = False
        txtApp__Pricing_Group.Text = ""
        txtApp__Vehicle_Group.Text = ""
        txtApp__Invoice_Group.Text = ""
        cbApp__Block_LS.Checked = False
        cbApp__Block_Picks.Checked = False
        cbApp__Block_Roadside.Checked = False
        cmbApp__Vehicle_Group.Text = "Not Set"

        cmbApp__Pricing_Group.Text = "Not Set"
        cmbApp__Invoicing_Book.Text = "Not Set"

        ' Called after every app option above has been reset, so any state it derives from them
        ' sees the cleared values.
        Refresh_App_Digital_Check()
        ' One payroll permission governs both the export button and the payroll group, so the two
        ' are always enabled or disabled together.
        If Check_My_Access(Access_Levels.Personnel_Payroll) = True Or I_Admin Then
            buttExportPayroll.Enabled = True
            gbPayroll.Enabled = True
        Else
            buttExportPayroll.Enabled = False
            gbPayroll.Enabled = False
        End If
        ' Each category has five fields suffixed TC1 to TC5, and every one is blanked.
        txtCoreTC1.Text = ""
        txtCoreTC2.Text = ""
        txtCoreTC3.Text = ""
        txtCoreTC4.Text = ""
        txtCoreTC5.Text = ""


        txtAccountTC1.Text = ""
        txtAccountTC2.Text = ""
        txtAccountTC3.Text = ""
        txtAccountTC4.Text = ""
        txtAccountTC5.Text = ""

        txtTireTC1.Text = ""
        txtTireTC2.Text = ""
        txtTireTC3.Text = ""
        txtTireTC4.Text = ""
        txtTireTC5.Text = ""

        txtMedDutyTC1.Text = ""
        txtMedDutyTC2.Text = ""
        txtMedDutyTC3.Text = ""
        txtMedDutyTC4.Text = ""
        txtMedDutyTC5.Text = ""

        txtATireTC1.Text = ""
        txtATireTC2.Text = ""
        txtATireTC3.Text = ""
        txtATireTC4.Text = ""
        txtATireTC5.Text = ""

        txtEDUCDUTC1.Text = ""
        txtEDUCDUTC2.Text = ""
        txtEDUCDUTC3.Text = ""
        txtEDUCDUTC4.Text = ""
        txtEDUCDUTC5.Text = ""

        txtEDUPickTC1.Text = ""
        txtEDUPickTC2.Text = ""
        txtEDUPickTC3.Text = ""
        txtEDUPickTC4.Text = ""
        txtEDUPickTC5.Text = ""

        txtPickTC1.Text = ""
        txtPickTC2.Text = ""
        txtPickTC3.Text = ""
        txtPickTC4.Text = ""
        txtPickTC5.Text = ""

        txtLaborTC1.Text = ""
        txtLaborTC2.Text = ""
        txtLaborTC3.Text = ""
        txtLaborTC4.Text = ""
        txtLaborTC5.Text = ""

        txtTaxable.Text = ""
        txtNonTaxable.Text = ""

        txtGOA.Text = ""
        txtOOA.Text = ""
        txtHolHaz.Text = ""

        txtPick.Text = ""
        txtDead.Text = ""
        txtLS.Text = ""
        txtLabor.Text = ""
        txtParts.Text = ""

        txtCDUEDU.Text = ""
        txtPickEDU.Text = ""

        If Check_My_Access(Access_Levels.Personnel_Passwords) = True Or I_Admin Then
            gbLoginPW.Enabled = True
        Else
            gbLoginPW.Enabled = False
        End If
        ' The login name is emptied whether or not the password group was just disabled.
        txtLoginName.Text = ""
        If Check_My_Access(Access_Levels.Personnel_Access) = True Or I_Admin Then
            pAccessLvls.Enabled = True
        Else
            pAccessLvls.Enabled = False
        End If
        ' The profiles list is cleared last, after the access-level panel's enabled state has been
        ' decided.
        lvProfiles.Items.Clear()
    End Sub

#End Region
End Class
