' Drives the accounts screen: it handles server replies, builds the grids, filters the account
' list and loads one account into the detail controls. Every server reply goes through
' Connection__Response__Action, which picks a branch by header code, updates the Accounts
' collection or the form state, and sets Me.Enabled back to True so the form is usable again.
' Refresh_AccountList rebuilds gxAccounts from Accounts.Acc_List whenever a filter changes.
' Show_Account reads Selected_Account, so that field must be set before it is called. It also
' resets the field-notes and sites caches so those tabs load again for the new account.
Imports System.Windows.Forms.ListBox
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine
Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form

#Region "Connection Response"
    ''' <summary>
    ''' Handles one server reply, choosing the branch by r.header. The 5061, 5065 and 5105 branches
    ''' share Update_Count: each success lowers it by one, and only at zero is the form re-enabled
    ''' and the save button greyed. Any failed reply re-enables the form at once, so a single failed
    ''' part does not leave the form locked.
    ''' </summary>
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 5050
                    If r.Result_to_Boolean Then
                        ' The returned text is merged into Accounts, and the resulting account
                        ' becomes the selection before the list is rebuilt.
                        Selected_Account = Accounts.Add_Update(r.s1, False)
                        Refresh_AccountList()
                        ' Add_Update may return Nothing, and then the detail panel is not filled.
                        If Not IsNothing(Selected_Account) Then Show_Account()
                        lblActionB.Text = "Account added"
                        ' In assign mode the location just added is marked and the next one is sent.
                        If Assign_Mode Then New_Account.Loc_ID__OLD = Selected_Account.Loc_ID__Old : Assign_Account__Add__Next()
                    Else
                        lblActionB.Text = "Account creation Failed"
                    End If
                    Me.Enabled = True

                ' This is an update reply that also feeds the assign loop.
                ' Assign_Account__Update__Next runs on every success, even when Update_Count has
                ' not yet reached zero.
                Case 5061
                    If r.Result_to_Boolean Then
                        Accounts.Add_Update(r.s1, False)
                        Refresh_AccountList()
                        ' Example: with Update_Count at 3, two successes bring it to 1 and the
                        ' form stays disabled; the third success brings it to 0 and the form
                        ' unlocks.
                        Update_Count -= 1
                        If Update_Count = 0 Then
                            lblActionB.Text = "Account updated"
                            buttSaveChanges.Enabled = False
                            Me.Enabled = True
                        End If
                        If Assign_Mode Then Assign_Account__Update__Next()
                    Else
                        lblActionB.Text = "Account Failed to update"
                        Me.Enabled = True
                    End If

                ' This matches 5061 except that Add_Update gets True as its second argument and
                ' the assign loop is not continued.
                Case 5065
                    If r.Result_to_Boolean Then
                        Accounts.Add_Update(r.s1, True)
                        Refresh_AccountList()
                        Update_Count -= 1
                        If Update_Count = 0 Then
                            lblActionB.Text = "Account updated"
                            buttSaveChanges.Enabled = False
                            Me.Enabled = True
                        End If
                    Else
                        lblActionB.Text = "Account Failed to update"
                        Me.Enabled = True
                    End If

                Case 5071
                    If r.Result_to_Boolean Then
                        ' The account is removed by the id in r.l1. The selection is then cleared,
                        ' so later code that reads Selected_Account must allow for Nothing.
                        Accounts.Delete(r.l1)
                        Refresh_AccountList()
                        lblActionB.Text = "Account deleted"
                        Selected_Account = Nothing
                    Else
                        lblActionB.Text = "Account Failed to deleted"
                    End If
                    Me.Enabled = True

                ' On success, the first returned string is parsed as a boolean and written both to
                ' the account and to the checkbox, so the two stay in step.
                Case 5075
                    If r.Result_to_Boolean Then
                        Selected_Account.Sites__Included = sBool(r.s(0))
                        cbHasSites.Checked = sBool(r.s(0))
                        buttForce_Has_Site_Update.Text = "Updated"
                    Else
                        buttForce_Has_Site_Update.Text = "Error"
                    End If
                    ' The button is enabled again on either outcome; only its caption shows the
                    ' result.
                    buttForce_Has_Site_Update.Enabled = True

                Case 5090
                    ' The list is cleared before parsing, so an empty reply leaves no sites shown.
                    Sites__List.Clear()
                    If Not String.IsNullOrEmpty(r.Results) Then
                        Dim Data = r.Results
                        While Not String.IsNullOrEmpty(Data)
                            Dim atemp As New Accountsx.Site__Detail
                            atemp.DeCompile(Data)
                            Sites__List.Add(atemp)
                        End While
                    End If
                    Sites__Refresh_List()

                Case 5100
                    If Not String.IsNullOrEmpty(r.Results) Then
                        Dim Data = r.Results
                        ' The reply holds two parts split by the separator: the static notes come
                        ' first and the fluid notes second.
                        Field_Notes__Static = Cut(Data, "Z,943f")
                        Field_Notes__Fluid = Cut(Data, "Z,943f")
                        txtField_Notes__Static.Text = Field_Notes__Static
                        txtField_Notes.Text = Field_Notes__Fluid
                        ' The note boxes are enabled and tinted only when the reply has content;
                        ' an empty reply leaves them as they were.
                        txtField_Notes__Static.Enabled = True
                        txtField_Notes__Static.BackColor = Color.AliceBlue
                        txtField_Notes.Enabled = True
                        txtField_Notes.BackColor = Color.AliceBlue
                    End If

                Case 5105
                    If r.Result_to_Boolean Then
                        ' After a successful save, the trimmed box contents become the stored
                        ' baseline values.
                        Field_Notes__Fluid = txtField_Notes.Text.Trim
                        Field_Notes__Static = txtField_Notes__Static.Text.Trim
                        Update_Count -= 1
                        If Update_Count = 0 Then
                            lblActionB.Text = "Account updated"
                            buttSaveChanges.Enabled = False
                            Me.Enabled = True
                        End If
                    Else
                        lblActionB.Text = "Account Failed to update"
                        Me.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            ' Any exception in a branch is logged, and the form is re-enabled so it is not left
            ' disabled.
            Loggingx.Logger.Record(ex, "Response", FILE_TAG, True)
            Me.Enabled = True
        End Try
    End Sub
#End Region

#Region "Setup"
    ''' <summary>
    ''' Sets up the location-assignment grid and the state/province grid, then fills both. Both
    ''' grids are grouped by a text column and hide the group-by box, so the grouping is fixed.
    ''' </summary>
    Private Sub Setup_Special()
        gxAssigned.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' This checkbox column acts as the row selector, so the rows a user ticks are the chosen
        ' locations.
        Dim gxc As New Janus.Windows.GridEX.GridEXColumn("Checked", Janus.Windows.GridEX.ColumnType.CheckBox)
        gxc.ActAsSelector = True
        gxc.Width = 22
        gxAssigned.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("Location")
        gxAssigned.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("Has Account")
        gxAssigned.RootTable.Columns.Add(gxc)
        ' The hidden "Loc ID" and "ID" columns carry keys for each row without showing them.
        gxAssigned.RootTable.Columns.Add("Loc ID").Visible = False
        gxc = New Janus.Windows.GridEX.GridEXColumn("ID")
        gxc.Visible = False
        gxAssigned.RootTable.Columns.Add(gxc)
        gxAssigned.RootTable.Groups.Add("Has Account")
        gxAssigned.GroupByBoxVisible = False

        gxStates.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxc = New Janus.Windows.GridEX.GridEXColumn("In State")
        gxc.Width = 20
        gxc.ActAsSelector = True
        gxStates.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("State")
        gxStates.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("Init")
        gxStates.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("ID")
        gxc.Visible = False
        gxStates.RootTable.Columns.Add(gxc)
        gxStates.RootTable.Groups.Add("In State")
        gxStates.GroupByBoxVisible = False
        gxStates.RootTable.SortKeys.Add("State")

        ' Adds one row per known location. "Has Account" is left empty here, so every row starts
        ' in the same group.
        For Each Ploc In WelroTra.PRIRELOR.Location.Locations.Loc_List
            Dim grw = gxAssigned.AddItem
            grw.BeginEdit()
            grw.Cells("Location").Value = Ploc.Loc_Name
            grw.Cells("ID").Value = Ploc.ID_Num
            grw.Cells("Loc ID").Value = Ploc.Loc_ID
            grw.EndEdit()
        Next

        ' Adds 62 rows: ids 1 to 50 are the US states and ids 51 to 62 are Canadian provinces and
        ' territories. Each row also gets a two-letter code.
        Setup_Special__State(1, "Alabama", "AL")
        Setup_Special__State(2, "Alaska", "AK")
        Setup_Special__State(3, "Arizona", "AZ")
        Setup_Special__State(4, "Arkansas", "AR")
        Setup_Special__State(5, "California", "CA")
        Setup_Special__State(6, "Colorado", "CO")
        Setup_Special__State(7, "Connecticut", "CT")
        Setup_Special__State(8, "Delaware", "DE")
        Setup_Special__State(9, "Florida", "FL")
        Setup_Special__State(10, "Georgia", "GA")
        Setup_Special__State(11, "Hawaii", "HI")
        Setup_Special__State(12, "Idaho", "ID")
        Setup_Special__State(13, "Illinois", "IL")
        Setup_Special__State(14, "Indiana", "IN")
        Setup_Special__State(15, "Iowa", "IA")
        Setup_Special__State(16, "Kansas", "KS")
        Setup_Special__State(17, "Kentucky", "KY")
        Setup_Special__State(18, "Louisiana", "LA")
        Setup_Special__State(19, "Maine", "ME")
        Setup_Special__State(20, "Maryland", "MD")
        Setup_Special__State(21, "Massachusetts", "MA")
        Setup_Special__State(22, "Michigan", "MI")
        Setup_Special__State(23, "Minnesota", "MN")
        Setup_Special__State(24, "Mississippi", "MS")
        Setup_Special__State(25, "Missouri", "MO")
        Setup_Special__State(26, "Montana", "MT")
        Setup_Special__State(27, "Nebraska", "NE")
        Setup_Special__State(28, "Nevada", "NV")
        Setup_Special__State(29, "New Hampshire", "NH")
        Setup_Special__State(30, "New Jersey", "NJ")
        Setup_Special__State(31, "New Mexico", "NM")
        Setup_Special__State(32, "New York", "NY")
        Setup_Special__State(33, "North Carolina", "NC")
        Setup_Special__State(34, "North Dakota", "ND")
        Setup_Special__State(35, "Ohio", "OH")
        Setup_Special__State(36, "Oklahoma", "OK")
        Setup_Special__State(37, "Oregon", "OR")
        Setup_Special__State(38, "Pennsylvania", "PA")
        Setup_Special__State(39, "Rhode Island", "RI")
        Setup_Special__State(40, "South Carolina", "SC")
        Setup_Special__State(41, "South Dakota", "SD")
        Setup_Special__State(42, "Tennessee", "TN")
        Setup_Special__State(43, "Texas", "TX")
        Setup_Special__State(44, "Utah", "UT")
        Setup_Special__State(45, "Vermont", "VT")
        Setup_Special__State(46, "Virginia", "VA")
        Setup_Special__State(47, "Washington", "WA")
        Setup_Special__State(48, "West Virginia", "WV")
        Setup_Special__State(49, "Wisconsin", "WI")
        Setup_Special__State(50, "Wyoming", "WY")
        Setup_Special__State(51, "Ontario", "ON")
        Setup_Special__State(52, "Alberta", "AB")
        Setup_Special__State(53, "British Columbia", "BC")
        Setup_Special__State(54, "Manitoba", "MB")
        Setup_Special__State(55, "New Brunswick ", "NB")
        Setup_Special__State(56, "Newfoundland and Labrador", "NL")
        Setup_Special__State(57, "Nova Scotia", "NS")
        Setup_Special__State(58, "Northwest Territories", "NT")
        Setup_Special__State(59, "Nunavut", "NU")
        Setup_Special__State(60, "Quebec", "QC")
        Setup_Special__State(61, "Saskatchewan", "SK")
        Setup_Special__State(62, "Yukon", "YT")


    End Sub
    ''' <summary>
    ''' Adds one unchecked row to gxStates. The "In State" value is always "Yes", so every row built
    ''' here falls into the same group.
    ''' </summary>
    Private Sub Setup_Special__State(i As Integer, s As String, State_Initial As String)
        Dim grw = gxStates.AddItem
        grw.BeginEdit()
        grw.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked

        grw.Cells("In State").Value = "Yes"

        grw.Cells("State").Value = s
        grw.Cells("Init").Value = State_Initial
        grw.Cells("ID").Value = i
        grw.EndEdit()
    End Sub
    ''' <summary>
    ''' Builds the column layouts for the images, shared-locations, logins, sites and accounts
    ''' grids. Column names set here are the keys that later code uses through Cells(...).
    ''' </summary>
    Private Sub Setup_Gridex()

        gxImgs.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxImgs.RootTable.Columns.Add("ID").Visible = False
        gxImgs.RootTable.Columns.Add("Image Category")
        gxImgs.RootTable.Columns.Add("Description")
        gxImgs.RootTable.Columns.Add("Required")
        gxImgs.RootTable.Columns.Add("Specific Services")

        gxShared_Locations.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxShared_Locations.RootTable.Columns.Add("Location")
        gxShared_Locations.RootTable.SortKeys.Add("Location")

        gxLogins.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxLogins.RootTable.Columns.Add("ID").Visible = False
        gxLogins.RootTable.Columns.Add("Source")
        gxLogins.RootTable.Columns.Add("Location(s)")

        gxSites.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxSites.RootTable.Columns.Add("Title")
        gxSites.RootTable.Columns.Add("GPS")
        gxSites.RootTable.Columns.Add("Address")
        gxSites.RootTable.Columns.Add("ID").Visible = False
        gxSites.RootTable.Columns.Add("Account_ID").Visible = False
        gxSites.RootTable.Columns.Add("Notes")

        gxAccounts.RootTable = New Janus.Windows.GridEX.GridEXTable

        Dim gxc As New Janus.Windows.GridEX.GridEXColumn("Account")
        gxc.Width = 160
        gxAccounts.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("Type")
        gxc.Width = 100
        gxAccounts.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("ID")
        gxc.Visible = False
        gxAccounts.RootTable.Columns.Add(gxc)
        ' SID and UID are hidden. SID is filled only by the disabled-account parse, and UID only
        ' by Refresh_AccountList.
        gxc = New Janus.Windows.GridEX.GridEXColumn("SID")
        gxc.Visible = False
        gxAccounts.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("UID")
        gxc.Visible = False
        gxAccounts.RootTable.Columns.Add(gxc)
        gxc = New Janus.Windows.GridEX.GridEXColumn("Locations")
        gxc.Width = 100
        gxAccounts.RootTable.Columns.Add(gxc)
        gxAccounts.RootTable.SortKeys.Add("Account")

        ' Grouping by "Type" follows the saved setting, and the checkbox is set to match it.
        If Settingsx.Accounts.Lst_Group_by_type = True Then
            cbGroupByAccountType.Checked = True
            gxAccounts.RootTable.Groups.Add("Type")
        Else


            cbGroupByAccountType.Checked = False
        End If

    End Sub
#End Region

#Region "Account List"
    ''' <summary>
    ''' Rebuilds gxAccounts from Accounts.Acc_List. An account must pass the location test, the name
    ''' filter, the active/disabled test and the type test to be shown. While cmbLocTo is blank, the
    ''' grid is only cleared.
    ''' </summary>
    Private Sub Refresh_AccountList()
        gxAccounts.ClearItems()
        If cmbLocTo.Text <> "" Then
            Dim Show_Disabled = cbDisabled_Accounts.Checked

            Dim atext As String


            ' With no single location selected, an account is kept if it belongs to any of
            ' Available_Loc_IDs. Otherwise it must belong to the selected location's Loc_ID.
            Dim bIsState = IsNothing(Selected_Location)

            For Each acc As Accountsx.Account__Detail In Accounts.Acc_List
                If bIsState Then

                    If Not acc.is_In_Loc(Available_Loc_IDs) Then Continue For
                Else
                    If Not acc.is_In_Loc(Selected_Location.Loc_ID) Then Continue For
                End If


                ' The name match is a case-insensitive substring test. For example, "tow" matches
                ' "Metro Towing". An empty filter lets every name through.
                If txtTitle.Text = "" OrElse acc.Account_Name.ToLower.IndexOf(txtTitle.Text.ToLower) <> -1 Then
                    ' The checkbox switches the list to one kind of account. When ticked, only
                    ' inactive accounts are shown; when clear, only active ones.
                    If cbDisabled_Accounts.Checked = True Then
                        If acc.Account_Active Then Continue For
                    Else
                        If Not acc.Account_Active Then Continue For
                    End If
                    ' Only types 2, 3 and 4 get a label. Any other type skips the account, so it
                    ' never shows in the list.
                    If acc.Account_Type = 2 Then
                        atext = "Local Account"
                    ElseIf acc.Account_Type = 3 Then
                        atext = "Motor Club"
                    ElseIf acc.Account_Type = 4 Then
                        atext = "National Account"
                    Else
                        Continue For
                    End If

                    Dim grw = gxAccounts.AddItem
                    grw.BeginEdit()
                    grw.Cells("Account").Value = acc.Account_Name
                    grw.Cells("Type").Value = atext
                    grw.Cells("ID").Value = acc.Acc_ID
                    grw.Cells("UID").Value = acc.UID
                    grw.Cells("Locations").Value = acc.get_Locations
                    grw.EndEdit()
                End If
            Next
            gxAccounts.AutoSizeColumns()
        End If
    End Sub
    ''' <summary>
    ''' Parses a packed list of disabled accounts and appends rows to gxAccounts without clearing it
    ''' first. The loop needs Cut to remove each field from sBox, since it runs until sBox is empty.
    ''' </summary>
    Private Sub Refresh_AccountList__Disabled__Finished(sBox As String)
        Try
            Do While sBox <> ""
                Dim grw = gxAccounts.AddItem
                grw.BeginEdit()
                ' Each record takes three fields in order: name, SID and a numeric type code.
                grw.Cells("Account").Value = Cut(sBox, "hg95ks")
                grw.Cells("SID").Value = Cut(sBox, "hg95ks")
                Dim tID = sInt(Cut(sBox, "hg95ks"))
                Dim AType As String
                If tID = 2 Then
                    AType = "Local Account"
                ElseIf tID = 3 Then
                    AType = "Motor Club"
                ElseIf tID = 4 Then
                    AType = "National Account"
                Else
                    ' An unknown type code is shown as the number itself, so a code of 7 appears
                    ' as "7".
                    AType = tID
                End If

                ' ID is left blank on these rows, unlike rows from Refresh_AccountList.
                grw.Cells("ID").Value = ""
                grw.Cells("Type").Value = AType
                grw.EndEdit()
            Loop
        Catch ex As Exception

        End Try
        ' These controls are enabled again whether or not the parse succeeded.
        cbDisabled_Accounts.Enabled = True
        cmbLocTo.Enabled = True
    End Sub
    Private Sub cmbAccountTypes_SelectedIndexChanged(sender As Object, e As EventArgs)
        Refresh_AccountList()
    End Sub
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs)
        Refresh_AccountList()
    End Sub
    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        Refresh_AccountList()
    End Sub
#End Region

#Region "Display Account"
    ''' <summary>
    ''' Copies every field of Selected_Account into the detail tabs, then resets the lazily loaded
    ''' tabs. An account with Acc_ID 0 returns at once, leaving the panel unchanged.
    ''' </summary>
    Private Sub Show_Account()
        If Selected_Account.Acc_ID = 0 Then Exit Sub

        tcDetails.Visible = True
        pAccountSignups.Visible = False
        buttAddAccount.Visible = False
        buttSaveChanges.Enabled = False
        buttDelete.Enabled = True
        buttSaveChanges.Visible = True
        buttDelete.Visible = True
        tpOptions.TabVisible = True
        tpSites.Enabled = True
        tpField_Notes.Enabled = True

        With Selected_Account
            If Not .Account_Active Then
                buttDisableAcc.Text = "Enable Account"
            Else
                buttDisableAcc.Text = "Disable Account"
            End If

            txtUID.Text = Selected_Account.UID.ToString

            cbAccActive.Checked = .Account_Active

            txtAccount_ID.Text = Selected_Account.Acc_ID

            ' Only type 2 accounts allow editing of the name, short name and initials boxes.
            If .Account_Type = 2 Then
                txtAName.Enabled = True
                txtName.Enabled = True
                txtInits.Enabled = True
            Else
                txtAName.Enabled = False
                txtName.Enabled = False
                txtInits.Enabled = False
            End If

            buttSaveChanges.Text = "Save Changes for " & .Account_Name
            lblSelectedAccount.Text = .Account_Name
            txtName.Text = .Account_Name
            txtBusinessTitle.Text = .Business
            txtAddress.Text = .Address
            txtNotes.Text = .Account_Notes
            cmbArea.Text = .Area
            txtMainInter.Text = .Cross_Street
            txtInits.Text = .Init
            cbCOD.Checked = .COD
            cbIsRC.Checked = .IsRC
            txtCallback.Text = .Business_CB
            txtReq.Text = .Requirements
            txtBilling_EmailAddress.Text = .Billing__Email_Address
            txtGroupUID.Text = .Group_UID.ToString
            ' The linked-group text is looked up from Accounts by Group_UID, not read from the
            ' account itself.
            txtAccount_Linked.Text = Accounts.get_Account_Group(.Group_UID)

            ' All three payment radios are cleared first, so a Pay__Options value other than 0 to
            ' 3 enables payment with no radio chosen.
            rbPay_Account.Checked = False
            rbPay_Customer.Checked = False
            rbPay_Ether.Checked = False

            txtPays_Notes.Text = .Pay__Notes
            cbPay_DispatcherDecides.Checked = .Pay__Dispatcher_Decides
            cbPay_Tech_Check.Checked = .Pay__Tech_Confirm


            ' A value of 0 means payment options are off. Values 1, 2 and 3 select the account,
            ' customer or either radio.
            If .Pay__Options = 0 Then
                cbPay_Enable.Checked = False
            Else
                cbPay_Enable.Checked = True
                Select Case .Pay__Options
                    Case 1
                        rbPay_Account.Checked = True
                    Case 2
                        rbPay_Customer.Checked = True
                    Case 3
                        rbPay_Ether.Checked = True
                End Select
            End If
            txtPaymentLineItem.Text = .Charged__LineItem

            txtEcommDiscount.Text = .EcommDiscount
            cbEComm_PriceAdjustmentHidden.Checked = .EcommDiscount_Hidden
            txtEcomm_Reason.Text = .EcommDiscount_Reason
            refresh_EComm_Price_Description()

            cbAutoPopulateEmail.Checked = .Auto_Populate_Billing_Email

            txtETA1.Text = .ETA_TC1
            txtETA2.Text = .ETA_TC2
            txtETA3.Text = .ETA_TC3
            txtETA4.Text = .ETA_TC4
            txtETA5.Text = .ETA_TC5

            ' Charges are shown with two decimals; for example, 5 shows as "5.00" and 12.5 as
            ' "12.50".
            txtCharge_Air.Text = Strings.Format(.Charge_Air, "##0.00")
            txtCharge_CDU.Text = Strings.Format(.Charge_CDU, "##0.00")
            txtCharge_JS.Text = Strings.Format(.Charge_JS, "##0.00")
            txtCharge_GOA.Text = Strings.Format(.Charge_GOA, "##0.00")
            txtCharge_Gas.Text = Strings.Format(.Charge_Gas, "##0.00")
            txtCharge_Tire.Text = Strings.Format(.Charge_Tire, "##0.00")
            txtCharge_MDuty.Text = Strings.Format(.Charge_Battery, "##0.00")
            txtCharge_Pick.Text = Strings.Format(.Charge_LockPick, "##0.00")
            txtDiscount.Text = .Charge_Discount

            cbSendPrice.Checked = .Send_Price

            cmbAccountType.SelectedValue = .Account_Type
            txtCategory.Text = .Account_Category

            ' Gas_Delivery values outside 0 to 2 change no radio, so the radio from the previous
            ' account stays checked.
            Select Case .Gas_Delivery
                Case 1
                    rbGasRC.Checked = True
                Case 2
                    rbGasCustomer.Checked = True
                Case 0
                    rbOptional.Checked = True
            End Select


            Selected__Acc_ID = .Acc_ID
            txtAmtCovered.Text = .Gas_Collect
            cbShowPayment.Checked = .Charge_Going_Rate
            cbAcceptLS.Checked = .Accept_LS
            cbAcceptPick.Checked = .Accept_Pick
            cbShopperCall.Checked = .Shopper_Calls

            ' Billable accounts select item 0 and non-billable accounts select item 1, so the
            ' combo must hold at least two items.
            cmbBillable.SelectedItem = IIf(.Non_Billable_Account = False, cmbBillable.Items(0), cmbBillable.Items(1))

            ' Account_Pricing packs four values in a fixed order: the two customer quote values,
            ' then the two LS values.
            Dim sData = .Account_Pricing
            txtCusQuote_Svr.Text = Cut(sData, "oo45Pf")
            txtCusQuote_PerKhl.Text = Cut(sData, "oo45Pf")
            txtLSCut_Svr.Text = Cut(sData, "oo45Pf")
            txtLSCut_PerKhl.Text = Cut(sData, "oo45Pf")

            cbHasSites.Checked = .Sites__Included
            cbSite_Dispatch_Allowed.Checked = .Sites__Dispatch_Allowed
            cbAlert.Checked = .Alert_Everyone


            cbCompleteRestrition.Checked = .Complete_Restriction

            sData = .Req_Images
            Selected_Required_Images.Clear()
            Do While Not String.IsNullOrEmpty(sData)
                Dim btemp As New Accountsx.Required_Image__Detail
                btemp.DeCompile(sData)
                Selected_Required_Images.Add(btemp)
            Loop


            ' Logins are parsed the same way, and then the logins grid is redrawn.
            sData = .Logins
            Login_List.Clear()
            Do While Not String.IsNullOrEmpty(sData)
                Dim btemp As New Accountsx.Login_Detail
                btemp.DeCompile(sData)
                Login_List.Add(btemp)
            Loop
            refresh_Login_List()

            sData = .Auth_Adj
            ' Auth_Adj holds up to four adjustments that are read in turn from the same string. A
            ' new detail object is made for each one so values from the previous slot do not carry
            ' over.
            Dim auth_temp As New Accounting.Auth_Adjustment__Detail
            auth_temp.Decompile_Call(sData)
            txtAuth_Amt1.Text = auth_temp.Amount
            cbAuth_Labor1.Checked = auth_temp.Affect_Gross
            txtAuth_Title1.Text = auth_temp.Title
            auth_temp = New Accounting.Auth_Adjustment__Detail
            auth_temp.Decompile_Call(sData)
            txtAuth_Amt2.Text = auth_temp.Amount
            cbAuth_Labor2.Checked = auth_temp.Affect_Gross
            txtAuth_Title2.Text = auth_temp.Title
            auth_temp = New Accounting.Auth_Adjustment__Detail
            auth_temp.Decompile_Call(sData)
            txtAuth_Amt3.Text = auth_temp.Amount
            cbAuth_Labor3.Checked = auth_temp.Affect_Gross
            txtAuth_Title3.Text = auth_temp.Title
            auth_temp = New Accounting.Auth_Adjustment__Detail
            auth_temp.Decompile_Call(sData)
            txtAuth_Amt4.Text = auth_temp.Amount
            cbAuth_Labor4.Checked = auth_temp.Affect_Gross
            txtAuth_Title4.Text = auth_temp.Title
            Select Case .Digital_Visibility
                Case Accountsx.Account__Detail.Digital_Visibility_Options.Both
                    rbDigital_Vis__Both.Checked = True
                Case Accountsx.Account__Detail.Digital_Visibility_Options.Dispatch
                    rbDigital_Vis__Disaptch.Checked = True
                Case Accountsx.Account__Detail.Digital_Visibility_Options.Field
                    rbDigital_Vis__Field.Checked = True
                Case Accountsx.Account__Detail.Digital_Visibility_Options.Field_and_Disaptch_Can_See_CDU
                    rbDigital_Vis__Field_DispCDU.Checked = True
            End Select

            ' Extra account information is shown only when the permission check passes.
            If Pulsar_Call_Screen.Per.mod_Per.Special_Account__Check Then
                Show_Account__Special_Info()
            End If
            If .Acc_ID = 0 Then
                buttDisableAcc.Enabled = False
            Else
                buttDisableAcc.Enabled = True
            End If

            sData = .Locs_Vis
            Locs_Vis__Display(sData)

            ' Clearing the loaded flags makes the field-notes and sites tabs fetch again for this
            ' account. Only the tab now showing is refreshed straight away; the other waits until
            ' it is opened.
            Field_Notes__Loaded = False
            Field_Notes__Reset()
            Sites__Loaded = False
            Sites__Reset()
            If Selected_Tabpage = tpField_Notes.Index Then Refresh__Field_Notes()
            If Selected_Tabpage = tpSites.Index Then Refresh__Sites()
            required_images__Refresh_Gx()
        End With
    End Sub
    ''' <summary>
    ''' Fills Locs_Visible from a '*'-separated list of location ids, skipping zeros and duplicates,
    ''' and then redraws the shared-locations grid. For example, "5*0*5*7" gives 5 and 7.
    ''' </summary>
    Private Sub Locs_Vis__Display(data As String)
        Locs_Visible.Clear()
        While Not String.IsNullOrEmpty(data)
            Dim lVis_Temp = CLng(Cut(data, "*"))
            If lVis_Temp <> 0 Then
                If Not Locs_Visible.Contains(lVis_Temp) Then Locs_Visible.Add(lVis_Temp)
            End If
        End While
        ' The account's own Loc_ID is always added, so its home location appears even if the
        ' packed list leaves it out.
        If Not Locs_Visible.Contains(Selected_Account.Loc_ID) Then Locs_Visible.Add(Selected_Account.Loc_ID)
        Refresh__Shared_Locations()
    End Sub
#End Region

End Class
