' Edits, saves, adds, deletes, renames and assigns accounts on this form. Picking a row in
' gxAccounts loads Selected_Account, and most field handlers only call Changes_Made when the
' control has focus. Update_Account rebuilds the account from the screen with Get_Screen, diffs it
' against Selected_Account with Accounts.Get_Changes, and sends message 5061, plus 5105 for edited
' field notes, disabling the form while replies are awaited. Assigning or updating across
' locations runs one location per request: each __Next call marks the row for the last handled
' location, then sends the next request. The Sites and Field Notes tabs load their data once per
' loaded flag.
Imports WelroTra.PRIRELOR

Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first selected row is used. Selected_Account is overwritten before the Nothing
    ''' check, so a failed lookup leaves it Nothing without calling Show_Account, and Update_Account
    ''' and delete then return early.
    ''' </summary>
    Private Sub gxAccounts_SelectionChanged(sender As Object, e As EventArgs) Handles gxAccounts.SelectionChanged
        Try
            If gxAccounts.SelectedItems.Count = 0 Then Exit Sub

            ' The "UID" cell value is assigned straight to a Guid, so a row without a Guid there
            ' throws, and the Catch below logs it.
            Dim UID As Guid = gxAccounts.SelectedItems(0).GetRow.Cells("UID").Value

            Selected_Account = Accounts.Get_Account(UID)
            If IsNothing(Selected_Account) Then Exit Sub

            Show_Account()

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "gxAccounts SelectionChanged", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' The Focused check separates user edits from text set by code while another control has
    ''' focus, so filling the screen does not flag changes. Every handler below that tests Focused
    ''' follows the same rule.
    ''' </summary>
    Private Sub txtInits_TextChanged(sender As Object, e As EventArgs) Handles txtInits.TextChanged
        If txtInits.Focused Then Changes_Made()
    End Sub

    Private Sub cbAccActive_CheckedChanged(sender As Object, e As EventArgs) Handles cbAccActive.CheckedChanged
        If cbAccActive.Focused Then Changes_Made()
    End Sub

    Private Sub chSignedUp_CheckedChanged(sender As Object, e As EventArgs) Handles chSignedUp.CheckedChanged
        If chSignedUp.Focused Then Changes_Made()
    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        If txtNotes.Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' The save button has no check of its own; Update_Account decides whether anything is sent.
    ''' </summary>
    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        Update_Account()
    End Sub

    ''' <summary>
    ''' Builds a fresh account from the screen, pins its location and UID, and sends only what
    ''' differs from Selected_Account. Update_Count is reset and then raised once per request sent,
    ''' so it ends at 0, 1 or 2, the number of replies this save expects.
    ''' </summary>
    Private Sub Update_Account()
        ' Without a selected account carrying a UID there is no record to diff against or address,
        ' so nothing is sent.
        If IsNothing(Selected_Account) OrElse Selected_Account.UID = Guid.Empty Then Exit Sub

        Dim AName As String = Selected_Account.Account_Name

        ' The account keeps its existing Account_Type; the other values come from the current
        ' controls.
        Dim tAcc As Accountsx.Account__Detail = Get_Screen(Selected_Account.Account_Type, 0, False)
        ' If the account's home location has been removed from Locs_Visible, for example through
        ' Manage Shared, the account moves to the first visible location. This needs Locs_Visible
        ' to hold at least one entry. If that location can't be found, the whole save is abandoned
        ' with nothing sent.
        If Not Locs_Visible.Contains(Selected_Account.Loc_ID) Then
            Dim Loc As Location.Location__Detail = IDSS.Location.Locations.Get_Location(Locs_Visible(0))
            If IsNothing(Loc) Then _
                Exit Sub

            tAcc.Loc_ID = Loc.Loc_ID
            ' Loc_ID__Old takes the location's ID_Num, so both location identifiers move together.
            tAcc.Loc_ID__Old = Loc.ID_Num
            tAcc.Location = Loc.Loc_Name
        Else
            tAcc.Loc_ID = Selected_Account.Loc_ID
            tAcc.Loc_ID__Old = Selected_Account.Loc_ID__Old
            tAcc.Location = Selected_Account.Location
        End If
        ' The UID is copied so Get_Changes and the receiver address the same record and don't see
        ' a new one.
        tAcc.UID = Selected_Account.UID

        Update_Count = 0

        ' An empty change string means no field differs, and then 5061 is skipped entirely.
        Dim Str As String = Accounts.Get_Changes(tAcc, Selected_Account)
        ' The empty shared list becomes "*" only after the diff, so the compiled account carries
        ' "*" while the change text still reflects the cleared list. For example, old "7*9*" and
        ' new "" differ and the new value is empty, so "*" is sent.
        If tAcc.Locs_Vis <> Selected_Account.Locs_Vis _
         AndAlso String.IsNullOrEmpty(tAcc.Locs_Vis) Then _
            tAcc.Locs_Vis = "*"
        If Not String.IsNullOrEmpty(Str) Then
            ' The payload holds the full compiled account plus the change text, sent to the
            ' account's possibly new Loc_ID.
            WCF_Engine.Send_Data__Phaseout(5061, tAcc.Loc_ID, WCF_Engine.Sections.Location_Settings, my_ID, {tAcc.Compile_v5, Str}, Nothing, Nothing)

            lblActionB.Text = "Account being updated please wait..."
            ' The whole form is disabled, not just the button, so no further edits or saves happen
            ' while the reply is pending.
            Update_Count += 1 : Enabled = False
        End If

        ' Notes are compared only once the tab has loaded them. Otherwise the empty boxes left by
        ' Field_Notes__Reset would be sent as if the notes had been erased.
        If Field_Notes__Loaded Then
            ' Screen text is trimmed before the comparison, but the stored values are used as they
            ' are.
            If Field_Notes__Static <> txtField_Notes__Static.Text.Trim _
                Or Field_Notes__Fluid <> txtField_Notes.Text.Trim Then
                Update_Count += 1

                ' The static and fluid notes go as the data pair, and the account UID travels in
                ' the third array.
                WCF_Engine.Send_Data__Phaseout(5105, tAcc.Loc_ID, WCF_Engine.Sections.Location_Settings, my_ID, {txtField_Notes__Static.Text.Trim, txtField_Notes.Text.Trim}, Nothing, {Selected_Account.UID})

                lblActionB.Text = "Account being updated please wait..."
                Enabled = False
            End If
        End If
    End Sub

    Private Sub txtReq_TextChanged(sender As Object, e As EventArgs) Handles txtReq.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtTechMessage_TextChanged(sender As Object, e As EventArgs) Handles txtTechMessage.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtAFCusName_TextChanged(sender As Object, e As EventArgs) Handles txtAFCusName.TextChanged
    End Sub

    Private Sub txtCharge_CDU_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_CDU.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_Gas_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_Gas.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_Tire_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_Tire.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_Pick_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_Pick.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_MDuty_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_MDuty.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_Air_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_Air.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_JS_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_JS.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCharge_GOA_TextChanged(sender As Object, e As EventArgs) Handles txtCharge_GOA.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtETA1_TextChanged(sender As Object, e As EventArgs) Handles txtETA1.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtETA2_TextChanged(sender As Object, e As EventArgs) Handles txtETA2.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtETA3_TextChanged(sender As Object, e As EventArgs) Handles txtETA3.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtETA4_TextChanged(sender As Object, e As EventArgs) Handles txtETA4.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtETA5_TextChanged(sender As Object, e As EventArgs) Handles txtETA5.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub cbShowPayment_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowPayment.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtDiscount_TextChanged(sender As Object, e As EventArgs) Handles txtDiscount.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub cbAcceptLS_CheckedChanged(sender As Object, e As EventArgs) Handles cbAcceptLS.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    Private Sub cbAcceptPick_CheckedChanged(sender As Object, e As EventArgs) Handles cbAcceptPick.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' One handler serves both cbCOD and cbShopperCall.
    ''' </summary>
    Private Sub cbCOD_CheckedChanged(sender As Object, e As EventArgs) Handles cbCOD.CheckedChanged, cbShopperCall.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    Private Sub cbIsRC_CheckedChanged(sender As Object, e As EventArgs) Handles cbIsRC.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    Private Sub cbSendPrice_CheckedChanged(sender As Object, e As EventArgs) Handles cbSendPrice.CheckedChanged
        If CType(sender, CheckBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtMainInter_TextChanged(sender As Object, e As EventArgs) Handles txtMainInter.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtBusinessTitle_TextChanged(sender As Object, e As EventArgs) Handles txtBusinessTitle.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCreated_TextChanged(sender As Object, e As EventArgs) Handles txtCreated.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtApproved_TextChanged(sender As Object, e As EventArgs) Handles txtApproved.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCusQuote_Svr_TextChanged(sender As Object, e As EventArgs) Handles txtCusQuote_Svr.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCusQuote_PerKhl_TextChanged(sender As Object, e As EventArgs) Handles txtCusQuote_PerKhl.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtLSCut_Svr_TextChanged(sender As Object, e As EventArgs) Handles txtLSCut_Svr.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtLSCut_PerKhl_TextChanged(sender As Object, e As EventArgs) Handles txtLSCut_PerKhl.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtAmtCovered_TextChanged(sender As Object, e As EventArgs) Handles txtAmtCovered.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub rbGasCustomer_CheckedChanged(sender As Object, e As EventArgs) Handles rbGasCustomer.CheckedChanged
        If CType(sender, RadioButton).Focused Then Changes_Made()
    End Sub

    Private Sub rbGasRC_CheckedChanged(sender As Object, e As EventArgs) Handles rbGasRC.CheckedChanged
        If CType(sender, RadioButton).Focused Then Changes_Made()
    End Sub

    Private Sub rbOptional_CheckedChanged(sender As Object, e As EventArgs) Handles rbOptional.CheckedChanged
        If CType(sender, RadioButton).Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' The sender is used late-bound here, and the handler covers both the account type and area
    ''' combos.
    ''' </summary>
    Private Sub cmbArea_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccountType.SelectedIndexChanged, cmbArea.SelectedIndexChanged
        If sender.Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' New accounts are always built with type 2. Get_Screen is called with True here, unlike the
    ''' update path.
    ''' </summary>
    Private Sub buttAddAccount_Click(sender As Object, e As EventArgs) Handles buttAddAccount.Click
        If txtName.Text.Trim = "" Then
            MsgBox("You must set atleast an account name before adding it into the system", MsgBoxStyle.OkOnly, "New Account")
            Exit Sub
        End If

        Dim Acc_Type As Byte = 2
        If Acc_Type <> 0 Then
            lblActionB.Text = "Adding please wait..."

            Dim tAcc As Accountsx.Account__Detail = Get_Screen(Acc_Type, 0, True)
            tAcc.UID = Guid.NewGuid
            ' The account gets a fresh UID and Acc_ID, so adding the same screen twice makes two
            ' separate accounts.
            tAcc.Acc_ID = Misc.Get_Special_ID

            ' When the screen gives no location, the master account's locations are used. The
            ' first becomes home and all become visible; for example, locations 7 and 9 give
            ' Locs_Vis "7*9*" and a list of {7, 9}. The thrown exception is not caught in this
            ' handler.
            If tAcc.Loc_ID = 0 Then
                If IsNothing(Selected_Master_Account) Then
                    Throw New Exception("Failed to setup locations for this account")
                End If

                Dim Locs As List(Of Location.Location__Detail) = Selected_Master_Account.Locations
                tAcc.Loc_ID = Locs(0).Loc_ID
                tAcc.Loc_ID__Old = Locs(0).ID_Num
                tAcc.Location = Locs(0).Loc_Name
                tAcc.Locs_Vis = ""
                For Each eLoc As Location.Location__Detail In Locs
                    tAcc.Locs_Vis &= eLoc.Loc_ID & "*"
                    tAcc.Locs_Vis__List.Add(eLoc.Loc_ID)
                Next
            End If

            ' SendData takes the section before the location, while Send_Data__Phaseout takes the
            ' location first, so the argument order differs between the two calls.
            WCF_Engine.SendData(5050, WCF_Engine.Sections.Location_Settings, tAcc.Loc_ID, my_ID, {tAcc.Compile_v5}, Nothing, Nothing)

            ' Disabling the button stops a second add of the same screen while the first is in
            ' flight.
            buttAddAccount.Enabled = False
        End If
    End Sub

    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Selected_Account) Then _
            Exit Sub

        If MsgBox("Are you sure you want to delete this account?", MsgBoxStyle.YesNo, "Delete Account") = MsgBoxResult.Yes Then
            ' An account with no Loc_ID takes the currently selected location. This also changes
            ' Selected_Account itself, not just the message.
            If Selected_Account.Loc_ID = 0 Then _
                Selected_Account.Loc_ID = Selected_Location.Loc_ID

            ' The arrays carry the user ID and account name, then Acc_ID and Loc_ID, then the UID.
            WCF_Engine.Send_Data__Phaseout(5071, Selected_Account.Loc_ID, WCF_Engine.Sections.Location_Settings, my_ID, {My_Settings.MeMe.ID, Selected_Account.Account_Name}, {Selected_Account.Acc_ID, Selected_Account.Loc_ID}, {Selected_Account.UID})

            lblActionB.Text = "Account being deleted please wait..."
            Me.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The button caption decides the direction. Setting Checked from code gives cbAccActive no
    ''' focus, so Changes_Made isn't called, but Update_Account saves straight away and the new
    ''' active flag reaches the server through the Get_Screen diff.
    ''' </summary>
    Private Sub buttDisableAcc_Click(sender As Object, e As EventArgs) Handles buttDisableAcc.Click
        If IsNothing(Selected_Account) Then _
            Exit Sub

        If Me.buttDisableAcc.Text = "Disable Account" Then
            cbAccActive.Checked = False

            Update_Account()
        Else
            cbAccActive.Checked = True

            Update_Account()
        End If
    End Sub


    Private Sub buttRenameAcc_Click(sender As Object, e As EventArgs) Handles buttRenameAcc.Click
        If Selected_Account.Acc_ID = 0 Then _
            Exit Sub

        Dim newName As String = InputBox("Enter name of account", "Rename", "").Trim
        ' "<" separates the fields of the rename message, so a new or current name containing it
        ' would corrupt the message and is refused.
        If newName = "" OrElse InStr(newName, "<") > 0 OrElse InStr(Selected_Account.Account_Name, "<") > 0 Then _
            Exit Sub
        If MessageBox.Show("Are you sure you want to rename this account to " & newName & "?", "Rename account", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' Val turns a cancelled or non-numeric entry into 0, which the next check treats as
            ' cancel. Entering "3" gives 3, but any nonzero number passes, not just the 1 to 4
            ' listed.
            Dim AccType As Integer = Val(InputBox("Enter Account Type" & vbNewLine & "1 - Do not use" & vbNewLine & "2 - Local Account" & vbNewLine & "3 - Common Account" & vbNewLine & "4 - National Account" & vbNewLine & vbNewLine, "Rename Account", 2))

            If AccType = Nothing Then
                MessageBox.Show("No Type, Cancelled Change.", "Rename Account")
                Exit Sub
            End If

            ' The message is "98900" followed by the old location ID, the current name, the new
            ' name and the type, each ended with "<".
            TCP_Con.Send_Data("98900" & Selected_Account.Loc_ID__Old & "<" & Selected_Account.Account_Name & "<" & newName & "<" & AccType & "<")
        End If
    End Sub

    Private Sub buttSpecialInfo_Click(sender As Object, e As EventArgs) Handles buttSpecialInfo.Click
        ' An empty Account_Link shows a notice; otherwise the link opens in a web view window that
        ' is not modal.
        If Account_Link = "" Then
            MessageBox.Show("No Information is currently set on this account", "Account Info", MessageBoxButtons.OK)
        Else
            Dim NewForm As frm_Discussion_WebView = New frm_Discussion_WebView(Account_Link, False, False)
            NewForm.Visible = True
        End If
    End Sub

    Private Sub buttAddSingup_Click(sender As Object, e As EventArgs) Handles buttAddSingup.Click
        If cmbLocTo.Text = "" Then _
            Exit Sub
        Dim tLoc As Integer
        ' The search starts at index 1, so entry 0 is never matched. With no match, the loop
        ' leaves tLoc one past the upper bound; for example, an upper bound of 5 gives 6, which
        ' the next check rejects.
        For tLoc = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(tLoc).Loc_Name__Full = cmbLocTo.Text Then
                Exit For
            End If
        Next
        If tLoc > Locs.Location.GetUpperBound(0) Then _
            Exit Sub

        Dim Acc As strucAccounts
        ' The sign-up entry is found by the name shown in lblAccName. GoTo Found leaves Acc as the
        ' matching entry, and falling out of the loop means no match, so nothing happens.
        For Each Acc In Accounts_To_Signup
            If Acc.Account_Name = lblAccName.Text Then
                GoTo Found
            End If
        Next
        Exit Sub
Found:
        If MsgBox("Are you sure you want to add this new account in?", MsgBoxStyle.YesNo, "New Account") = MsgBoxResult.Yes Then
            lblActionB.Text = "Adding please wait..."

            ' The entry gets the chosen location's ID_Num and a new Acc_ID before it is compiled
            ' and sent over TCP as "101022<" plus the record.
            Acc.Loc_ID__OLD = Locs.Location(tLoc).ID_Num
            New_Account = Acc
            New_Account.Acc_ID = Gen.Gen.Get_Special_ID_lng()

            TCP_Con.Send_Data("101022<" & New_Account.Compile())

            buttAddSingup.Text = "Please Wait..."
            buttAddSingup.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Toggling whether disabled accounts are shown rebuilds the account list.
    ''' </summary>
    Private Sub cbDisabled_Accounts_CheckedChanged(sender As Object, e As EventArgs) Handles cbDisabled_Accounts.CheckedChanged
        Refresh_AccountList()
    End Sub

    Private Sub UiButton1_Click(sender As Object, e As EventArgs) Handles UiButton1.Click
        Export_PHASEOUT.v2(gxAccounts, "Account List", "AccountList", "", False, False, False, False)
    End Sub

    Private Sub buttAssignAccount_Click(sender As Object, e As EventArgs) Handles buttAssignAccount.Click
        If txtName.Text.Trim = vbNullString Then
            MessageBox.Show(Me, "You must set atleast an account name before adding it into the system", "Assign Account", MessageBoxButtons.OK)
            Exit Sub
        End If

        If MessageBox.Show(Me, "Are you sure you want to apply this account?", "Assign Account", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Assign_Mode and the disabled buttons and grid stay set for the whole chain. Only
            ' __Next restores them, once no row is left to process.
            Assign_Mode = True
            buttAssignAccount.Enabled = False
            buttUpdateAssigned.Enabled = False

            gxAccounts.Enabled = False

            New_Account = New strucAccounts
            ' A zero Loc_ID__OLD makes the first __Next call skip its marking pass, since no
            ' location has been handled yet.
            New_Account.Loc_ID__OLD = Nothing
            Assign_Account__Add__Next()
        End If
    End Sub
    ''' <summary>
    ''' Runs in two passes over the child rows of gxAssigned. The first marks "Has Account" as "Yes"
    ''' on the row whose "ID" equals New_Account.Loc_ID__OLD. The second sends an add for the first
    ''' unchecked row with a nonzero "Loc ID" that isn't marked "Yes", then returns. For example,
    ''' with an unchecked row for location 7 and a checked row for 9, the first call adds at 7; once
    ''' 7 is marked, the next call finds nothing and restores the UI.
    ''' </summary>
    Private Sub Assign_Account__Add__Next()
        Dim EX_Row As Janus.Windows.GridEX.GridEXRow
        Dim ID As Long

        Dim tRows = gxAssigned.GetRows

        If New_Account.Loc_ID__OLD <> 0 Then
            For Each Row In tRows
                Dim Rows() = Row.GetChildRows
                For Each oRow In Rows
                    EX_Row = oRow
                    ' Rows whose "ID" is 0 are never matched.
                    ID = sSingle(EX_Row.Cells("ID").Text)

                    If Not ID = Nothing Then
                        If ID = New_Account.Loc_ID__OLD Then
                            EX_Row.BeginEdit()
                            EX_Row.Cells("Has Account").Value = "Yes"
                            EX_Row.EndEdit()
                            GoTo nextLine
                        End If
                    End If
                Next
            Next
        End If
nextLine:
        For Each Row In tRows
            Dim Rows() = Row.GetChildRows
            For Each oRow In Rows
                EX_Row = oRow

                If EX_Row.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked Then
                    ID = EX_Row.Cells("Loc ID").Value
                    If Not ID = Nothing Then
                        If EX_Row.Cells("Has Account").Text <> "Yes" Then
                            Assign_Account__Add(ID)
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Next

        Assign_Mode = False
        buttAssignAccount.Enabled = True
        gxAccounts.Enabled = True
        buttUpdateAssigned.Enabled = True
    End Sub

    Private Sub Assign_Account__Add(ByVal oLoc As Long)
        Dim tLoc As Location.Location__Detail = IDSS.Location.Locations.Get_Location(oLoc)

        Dim tAcc As New Accountsx.Account__Detail
        tAcc.DeCompile_v5(Selected_Account.Compile_v5)
        tAcc.UID = Guid.NewGuid
        tAcc.Loc_ID = oLoc
        tAcc.Loc_ID__Old = tLoc.ID_Num
        tAcc.Location = tLoc.Loc_Name
        tAcc.Account_Type = 4
        tAcc.Acc_ID = Misc.Get_Special_ID

        ' This overload of Send_Data__Phaseout takes positional values, with the compiled account
        ' second and the location sixth.
        WCF_Engine.Send_Data__Phaseout(5050, tAcc.Compile_v5, "", 0, 0, tAcc.Loc_ID, 0, WCF_Engine.Sections.Location_Settings, my_ID)
    End Sub

    Private Sub buttUpdateAssigned_Click(sender As Object, e As EventArgs) Handles buttUpdateAssigned.Click
        If txtName.Text.Trim = vbNullString Then
            MessageBox.Show(Me, "You must set atleast an account name before updating", "Update Assigned", MessageBoxButtons.OK)
            Exit Sub
        End If

        If MessageBox.Show(Me, "Are you sure you want to apply this update?", "Update Assigned", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
            Assign_Mode = True
            buttAssignAccount.Enabled = False
            gxAccounts.Enabled = False
            buttUpdateAssigned.Enabled = False

            ' A fresh New_Account with a zero Loc_ID__OLD again makes the first update pass skip
            ' marking.
            New_Account = New strucAccounts
            New_Account.Loc_ID__OLD = Nothing
            Assign_Account__Update__Next()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the add chain but targets rows whose "Has Account" is "Yes", whatever their check
    ''' state. A handled row is marked "Updated", so it no longer matches "Yes" and the chain ends
    ''' once every such row has been processed. Here the ID is a Single and is read from the "ID"
    ''' column in both passes.
    ''' </summary>
    Private Sub Assign_Account__Update__Next()
        Dim EX_Row As Janus.Windows.GridEX.GridEXRow
        Dim ID As Single

        Dim tRows = gxAssigned.GetRows

        If New_Account.Loc_ID__OLD <> 0 Then
            For Each Row In tRows
                Dim Rows() = Row.GetChildRows
                For Each oRow In Rows
                    EX_Row = oRow
                    ID = sSingle(EX_Row.Cells("ID").Text)

                    If ID <> Nothing Then
                        If ID = New_Account.Loc_ID__OLD Then
                            EX_Row.BeginEdit()
                            EX_Row.Cells("Has Account").Value = "Updated"
                            EX_Row.EndEdit()
                            GoTo nextLine
                        End If
                    End If
                Next
            Next
        End If
nextLine:
        For Each Row In tRows
            Dim Rows() = Row.GetChildRows
            For Each oRow In Rows
                EX_Row = oRow
                ID = sSingle(EX_Row.Cells("ID").Text)
                If ID <> Nothing Then
                    If EX_Row.Cells("Has Account").Text = "Yes" Then
                        Assign_Account__Update(ID)
                        Exit Sub
                    End If
                End If
            Next
        Next

        Assign_Mode = False
        buttAssignAccount.Enabled = True
        gxAccounts.Enabled = True
        buttUpdateAssigned.Enabled = True
    End Sub
    Private Sub Assign_Account__Update(ByVal oLoc As Single)
        ' The account of this name at that location takes the selected account's settings, as
        ' Assign_Account__Add copies them, and keeps its own IDs, location and type.
        Dim oAcc As Accountsx.Account__Detail = Accounts.Get_Account(Acc.Fetch(oLoc, Selected_Account.Account_Name).Acc_ID)
        Dim tAcc As New Accountsx.Account__Detail
        tAcc.DeCompile_v5(Selected_Account.Compile_v5)
        tAcc.UID = oAcc.UID
        tAcc.Acc_ID = oAcc.Acc_ID
        tAcc.Loc_ID = oAcc.Loc_ID
        tAcc.Loc_ID__Old = oAcc.Loc_ID__Old
        tAcc.Location = oAcc.Location
        tAcc.Account_Type = oAcc.Account_Type
        ' The 5061 reply marks this location's row "Updated" and goes on to the next.
        New_Account.Loc_ID__OLD = oLoc

        ' The change text is computed against the location's own account, so it lists only how
        ' that copy differs from the selected one.
        WCF_Engine.Send_Data__Phaseout(5061, tAcc.Loc_ID, WCF_Engine.Sections.Location_Settings, my_ID, {tAcc.Compile_v5, Accounts.Get_Changes(tAcc, oAcc)}, Nothing, Nothing)
    End Sub

    Private Sub gxStates_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxStates.FormattingRow
    End Sub
    ''' <summary>
    ''' Any error here is swallowed. A CheckAll event rewrites "In State" on every child row;
    ''' otherwise only the changed row is rewritten. A check state of 0 writes "Yes" and any other
    ''' writes "No".
    ''' </summary>
    Private Sub gxStates_RowCheckStateChanged(sender As Object, e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxStates.RowCheckStateChanged
        Try
            If e.ChangeType = Janus.Windows.GridEX.CheckStateChangeType.CheckAll Then
                For Each Row In gxStates.GetRows
                    Dim Rows() = Row.GetChildRows
                    For Each oRow In Rows
                        Dim tRow As Janus.Windows.GridEX.GridEXRow = oRow
                        tRow.BeginEdit()
                        tRow.Cells("In State").Value = IIf(e.CheckState = 0, "Yes", "No")
                        tRow.EndEdit()
                    Next
                Next
            Else
                e.Row.BeginEdit()
                e.Row.Cells("In State").Value = IIf(e.CheckState = 0, "Yes", "No")
                e.Row.EndEdit()
            End If
            ' Changes_Made runs in both branches, so checking states always flags the screen as
            ' changed.
            Changes_Made()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtContactName_TextChanged(sender As Object, e As EventArgs) Handles txtContactName.TextChanged _
        , txtContactNumber.TextChanged, txtSendOutInfo.TextChanged, txtWebpageLink.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtAuth_Title1_TextChanged(sender As Object, e As EventArgs) Handles txtAuth_Title1.TextChanged,
        txtAuth_Title2.TextChanged,
        txtAuth_Title3.TextChanged,
        txtAuth_Title4.TextChanged,
        txtAuth_Amt1.TextChanged,
        txtAuth_Amt2.TextChanged,
        txtAuth_Amt3.TextChanged,
        txtAuth_Amt4.TextChanged,
        txtSendOutTitle.TextChanged,
        txtCallback.TextChanged,
        txtCategory.TextChanged
        If CType(sender, TextBox).Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' Click only fires from user action, so these handlers and the one below need no focus check.
    ''' </summary>
    Private Sub cbAuth_Labor1_Click(sender As Object, e As EventArgs) Handles cbAuth_Labor4.Click,
        cbAuth_Labor3.Click, cbAuth_Labor2.Click, cbAuth_Labor1.Click
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Both notes boxes are cleared, greyed and disabled, and they stay unusable until other code
    ''' enables them again.
    ''' </summary>
    Private Sub Field_Notes__Reset()
        txtField_Notes.Enabled = False
        txtField_Notes.BackColor = Color.Gainsboro
        txtField_Notes.Text = ""

        txtField_Notes__Static.Enabled = False
        txtField_Notes__Static.Text = ""
        txtField_Notes__Static.BackColor = Color.Gainsboro
    End Sub

    Private Sub Sites__Reset()
        gxSites.ClearItems()
    End Sub

    Private Sub cbCompleteRestrition_Click(sender As Object, e As EventArgs) Handles cbCompleteRestrition.Click, cbAlert.Click
        Changes_Made()
    End Sub

    Private Sub buttNeedHelp_Click(sender As Object, e As EventArgs) Handles buttNeedHelp.Click
    End Sub

    Private Sub tcDetails_SelectedTabChanged(sender As Object, e As Janus.Windows.UI.Tab.TabEventArgs) Handles tcDetails.SelectedTabChanged
        ' The tab index is stored before the account check, so it is kept even when no account is
        ' selected.
        Selected_Tabpage = tcDetails.SelectedIndex

        If IsNothing(Selected_Account) Then _
            Exit Sub

        If tcDetails.SelectedIndex = tpSites.Index Then
            Refresh__Sites()
        ElseIf tcDetails.SelectedIndex = tpField_Notes.Index Then
            Refresh__Field_Notes()
        End If
    End Sub

    ''' <summary>
    ''' The flag is set before the request goes out, so returning to the tab doesn't send 5100 again
    ''' while the flag stays True. The request is keyed by the account's UID.
    ''' </summary>
    Private Sub Refresh__Field_Notes()
        If Field_Notes__Loaded Then _
            Exit Sub

        Field_Notes__Loaded = True
        WCF_Engine.SendData(5100, WCF_Engine.Sections.Location_Settings, Selected_Account.Loc_ID, my_ID, Nothing, Nothing, {Selected_Account.UID})
    End Sub
    ''' <summary>
    ''' Sites load the same way, as 5090 keyed by UID, sent once while Sites__Loaded stays True.
    ''' </summary>
    Private Sub Refresh__Sites()
        If Sites__Loaded Then _
            Exit Sub

        Sites__Loaded = True
        WCF_Engine.SendData(5090, WCF_Engine.Sections.Location_Settings, Selected_Account.Loc_ID, my_ID, Nothing, Nothing, {Selected_Account.UID})
    End Sub

    ''' <summary>
    ''' The dialog opens with the current Locs_Visible. On OK the list is replaced outright, and
    ''' Update_Account later uses it to decide whether the account keeps its home location.
    ''' </summary>
    Private Sub buttManage_Shared_Click(sender As Object, e As EventArgs) Handles buttManage_Shared.Click
        Dim nForm As New frm_Location_Selection(Selected_Master_Account.AutoNum, 20, Locs_Visible, True)

        If nForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Locs_Visible.Clear()
            Locs_Visible.AddRange(nForm.Selected_Locations.ToArray)
            Locs_Updated = True
            Refresh__Shared_Locations()

            Changes_Made()
        End If
    End Sub
End Class
