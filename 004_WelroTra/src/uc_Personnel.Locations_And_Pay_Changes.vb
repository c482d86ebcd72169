' Handles the personnel editor's control events. Edits to name, ID or title call Update_Addnew,
' and edits made while a control has focus also call Changes_Made, which turns the update button
' into a save prompt for the selected person. The increase and decrease buttons add a signed
' amount to every filled pay box in each pay group. Two checkboxes control that: one leaves out
' the account groups and the other lets percent-valued boxes change. Other handlers fill in the
' non-taxable share, filter and export the personnel list, and open the unit manager.
Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

#Region "UI Control Code"

    Private Sub Label79_Click(sender As Object, e As EventArgs) Handles lblHelp1.Click

    End Sub

    Private Sub clbLocs_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub clbLocs_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs)


    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        Update_Addnew()
        ' Checking Focused means only typing by the user marks the record as changed. Text set by
        ' code while loading a person does not enable saving.
        If sender.Focused Then
            Changes_Made()
        End If

    End Sub

    Private Sub Changes_Made()

        ' With no person selected, the save button stays as it is.
        If Not IsNothing(Selected_Per) Then
            buttUpdate.Enabled = True
            buttUpdate.Text = "Save Changes to " & Selected_Per.Display_Name
        End If

    End Sub

    Private Sub txtID_TextChanged(sender As Object, e As EventArgs) Handles txtID.TextChanged
        Update_Addnew()

    End Sub

    Private Sub cmbTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTitle.SelectedIndexChanged

        Update_Addnew()

        If cmbTitle.Focused Then
            If sender.Focused Then
                Changes_Made()
            End If

            ' The warning appears only when the user picks the title, because this block sits
            ' inside the focus check. Loading a person with this title shows no message.
            If cmbTitle.Text = "Special Account" Then
                MessageBox.Show("Special Account title is used for a very specific purpose.  It is NOT recommended using this unless you are aware of its actions.", "Personnel", MessageBoxButtons.OK)
            End If
        End If

    End Sub

    Private Sub clbLocs_MouseClick(sender As Object, e As MouseEventArgs)
        Changes_Made()
    End Sub

    Private Sub clbLocs_MouseUp(sender As Object, e As MouseEventArgs)
        Update_Addnew()
    End Sub

    Private Sub clbLocs_SelectedValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtTaxable_Leave(sender As Object, e As EventArgs) Handles txtTaxable.Leave
        ' A blank entry is left alone, so the non-taxable box is not recalculated.
        If Not txtTaxable.Text.Trim = "" Then
            If txtTaxable.Text.IndexOf("%") = -1 Then
                txtTaxable.Text = txtTaxable.Text.Trim & "%"
            End If

            ' Val reads the leading number and stops at the percent sign. For example, "30"
            ' becomes "30%" and the non-taxable box gets "70%".
            txtNonTaxable.Text = (100 - Val(txtTaxable.Text)) & "%"
        End If

    End Sub

    Private Sub txtTaxable_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub buttDecreasePay_Click(sender As Object, e As EventArgs) Handles buttDecreasePay.Click
        ' The same amount box serves both buttons. Decreasing by 0.5 passes -0.5.
        Change_All_Pay(Val(txtIncreaseAmt.Text) * -1)

        Changes_Made()

    End Sub

    Private Sub Change_All_Pay(d As Double)

        'Change Every pay item funtionality!!!
        Change_All_Pay_ThisOne(txtCoreTC1, d)
        Change_All_Pay_ThisOne(txtCoreTC2, d)
        Change_All_Pay_ThisOne(txtCoreTC3, d)
        Change_All_Pay_ThisOne(txtCoreTC4, d)
        Change_All_Pay_ThisOne(txtCoreTC5, d)

        ' When the exclude box is checked, both account-related groups keep their values.
        If cbexcludeAccounts.Checked = False Then
            Change_All_Pay_ThisOne(txtAccountTC1, d)
            Change_All_Pay_ThisOne(txtAccountTC2, d)
            Change_All_Pay_ThisOne(txtAccountTC3, d)
            Change_All_Pay_ThisOne(txtAccountTC4, d)
            Change_All_Pay_ThisOne(txtAccountTC5, d)

            Change_All_Pay_ThisOne(txtATireTC1, d)
            Change_All_Pay_ThisOne(txtATireTC2, d)
            Change_All_Pay_ThisOne(txtATireTC3, d)
            Change_All_Pay_ThisOne(txtATireTC4, d)
            Change_All_Pay_ThisOne(txtATireTC5, d)
        End If

        Change_All_Pay_ThisOne(txtTireTC1, d)
        Change_All_Pay_ThisOne(txtTireTC2, d)
        Change_All_Pay_ThisOne(txtTireTC3, d)
        Change_All_Pay_ThisOne(txtTireTC4, d)
        Change_All_Pay_ThisOne(txtTireTC5, d)

        Change_All_Pay_ThisOne(txtMedDutyTC1, d)
        Change_All_Pay_ThisOne(txtMedDutyTC2, d)
        Change_All_Pay_ThisOne(txtMedDutyTC3, d)
        Change_All_Pay_ThisOne(txtMedDutyTC4, d)
        Change_All_Pay_ThisOne(txtMedDutyTC5, d)

        Change_All_Pay_ThisOne(txtEDUCDUTC1, d)
        Change_All_Pay_ThisOne(txtEDUCDUTC2, d)
        Change_All_Pay_ThisOne(txtEDUCDUTC3, d)
        Change_All_Pay_ThisOne(txtEDUCDUTC4, d)
        Change_All_Pay_ThisOne(txtEDUCDUTC5, d)

        Change_All_Pay_ThisOne(txtEDUPickTC1, d)
        Change_All_Pay_ThisOne(txtEDUPickTC2, d)
        Change_All_Pay_ThisOne(txtEDUPickTC3, d)
        Change_All_Pay_ThisOne(txtEDUPickTC4, d)
        Change_All_Pay_ThisOne(txtEDUPickTC5, d)

    End Sub

    ''' <summary>
    ''' Empty boxes are never touched. Val yields 0 for text that does not start with a number, so
    ''' such a box ends up holding just the amount.
    ''' </summary>
    Private Sub Change_All_Pay_ThisOne(ByRef txtBox As TextBox, d As Double)
        If Not txtBox.Text = "" Then
            ' Percent values change only when cbIncludePer is checked. Otherwise they are skipped
            ' so that a flat amount is not added to a rate.
            If txtBox.Text.IndexOf("%") > -1 And cbIncludePer.Checked = False Then
                ' Skip changing this one!
            Else
                If txtBox.Text.IndexOf("%") > -1 Then
                    ' The percent sign is kept, so "12.5%" with an amount of 1 becomes "13.5%".
                    txtBox.Text = Val(txtBox.Text) + d & "%"
                Else
                    ' Plain numbers are rewritten without a sign, so "10" with an amount of -2
                    ' becomes "8".
                    txtBox.Text = Val(txtBox.Text) + d
                End If

            End If

        End If

    End Sub

    Private Sub buttIncreasePay_Click(sender As Object, e As EventArgs) Handles buttIncreasePay.Click
        Change_All_Pay(Val(txtIncreaseAmt.Text))
        ' Marking changes here enables saving, since the pay boxes were updated from code rather
        ' than typed.
        Changes_Made()

    End Sub

    Private Sub buttManageUnits_Click(sender As Object, e As EventArgs) Handles buttManageUnits.Click

        FormArray_Load(Forms.Unit_Manager)

    End Sub

    Private Sub buttApplyLocs_Click(sender As Object, e As EventArgs) Handles buttApplyLocs.Click

    End Sub

#End Region


    Private Sub txtIDFilter_TextChanged(sender As Object, e As EventArgs) Handles txtIDFilter.TextChanged
        ' The list is rebuilt on every keystroke of the ID filter.
        Refresh_Personnel_List()
    End Sub

    Private Sub buttExportPer_Click(sender As Object, e As EventArgs) Handles buttExportPer.Click
        ' The current personnel list view is passed to the export routine under the "Personnel"
        ' title.
        IDSS.Export_PHASEOUT.v2(lvPersonnel, "Personnel", "", "")
    End Sub

End Class
