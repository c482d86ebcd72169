' Loads the selected account's special info into the form, converts the whole detail screen back
' into an Account__Detail, and keeps the location, area and name controls in step.
' Show_Account__Special_Info sets the text boxes and the gxStates checks from Selected_Account. It
' then labels each location row in gxAssigned by whether this account exists there and, if not,
' whether that location's state is checked. Refresh__State_NoState repeats only the labelling,
' reading whatever checks gxStates holds at that moment. Get_Screen goes the other way: it packs
' the controls, the visible-location list, the compiled images, logins and adjustments, and the
' state checks into strings on a new Account__Detail. Clear_Screen and buttNewAccount_Click reset
' the form for a new entry, and the name boxes then gate the add and save buttons.
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.LS_Locations
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Sub_Areas
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Servicesx
Imports WelroTra.PRIRELOR.Settingsx

Imports WelroTra.Per.mod_Per
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab
Partial Public Class frm_Accounts
  Inherits Form

#Region "Screen Functions"

#Region "Special options"

  ''' <summary>
  ''' The state checks are written into gxStates first because the location labelling further down
  ''' reads those same checks to choose between "No - In State" and "No - Out of State".
  ''' </summary>
  Private Sub Show_Account__Special_Info()
    Dim r, rr As GridEXRow
    Dim c As Integer
    Dim si As Single
    Dim rrs() As GridEXRow
    rrs = Me.gxStates.GetRows

    Dim loc As Integer
    Dim rState As GridEXRow

    With Selected_Account
      Me.txtSendOutInfo.Text = .SendoutInfo
      Me.txtWebpageLink.Text = .Weblink
      Me.txtContactName.Text = .Contact_Name
      Me.txtContactNumber.Text = .Contact_Number
      Me.txtSendOutTitle.Text = .SendoutInfo_Title

      ' An empty InState means every state is covered, because Get_Screen stores "" when all
      ' states are checked. Strings of 1 to 49 characters take this branch as well and also check
      ' every state.
      If .InState = "" OrElse .InState.Length < 50 Then
          For Each r In rrs
            For Each rr In r.GetChildRows
              rr.BeginEdit()
              rr.Cells("In State").Value = "Yes"
              rr.CheckState = RowCheckState.Checked
              rr.EndEdit()
            Next
          Next
      Else
          'Read each state's flag from the stored string
          For Each r In rrs
            For Each rr In r.GetChildRows
              rr.BeginEdit()
              ' Each state's ID is its 1-based position in InState, so ID 1 reads character 0. A
              ' string kept before the list reached 62 IDs reads "0" (not covered) past its end.
              rr.Cells("In State").Value = IIf(.InState.PadRight(62, "0"c).Substring(sInt(rr.Cells("ID").Text) - 1, 1) = "1", "Yes", "No")
              ' The check box mirrors the "In State" text through the same padded character. An ID
              ' below 1 makes the start index negative, and Substring then throws.
              rr.CheckState = IIf(.InState.PadRight(62, "0"c).Substring(sInt(rr.Cells("ID").Text) - 1, 1) = "1", RowCheckState.Checked, RowCheckState.Unchecked)
              rr.EndEdit()
            Next
          Next
      End If

      ' Each child row of gxAssigned is a location, and its "Has Account" cell gets one of five
      ' labels. Rows whose ID reads as 0 are skipped and keep their old label.
      rrs = Me.gxAssigned.GetRows
      For Each r In rrs
        For Each rr In r.GetChildRows
          si = sSingle(rr.Cells("ID").Text)

          If si <> 0 Then

            With Acc

              ' This is a linear scan for an entry at this location ID with the same Account_Name
              ' as the selected account. The first match gives "Yes".
              For c = 0 To .GetUpperBound
                If Acc.Accounts(c).Loc_ID__OLD = si AndAlso Acc.Accounts(c).Account_Name = Selected_Account.Account_Name Then

                  rr.BeginEdit()
                  rr.Cells("Has Account").Value = "Yes"
                  rr.EndEdit()
                  Exit For

                End If
              Next

              ' When the loop finishes without Exit For, c is one past the upper bound, and that
              ' means no match. For example, with an upper bound of 4 and no match, c ends at 5.
              If c > Acc.GetUpperBound Then

                ''Don't have the account now. Check the state
                With Locs.Location
                  ' The scan starts at index 1, so element 0 of Locs.Location is never compared.
                  ' As with c above, loc past the upper bound means the ID was not found, and the
                  ' label is a plain "No".
                  For loc = 1 To .GetUpperBound(0)
                    If Locs.Location(loc).ID_Num = si Then Exit For
                  Next

                  If loc > .GetUpperBound(0) Then
                    'WTF?
                    rr.BeginEdit()
                    rr.Cells("Has Account").Value = "No"
                    rr.EndEdit()
                  Else

                    With Locs.Location(loc)
                      ' A location with a blank state initial cannot be matched against gxStates.
                      If .State_Initial = "" Then

                        rr.BeginEdit()
                        rr.Cells("Has Account").Value = "No - Unknown State"
                        rr.EndEdit()
                      Else

                        ' The row is matched by comparing the grid's "Init" text with the
                        ' upper-cased initial. Grid text in lower case never matches and falls
                        ' through to "Unknown State".
                        For Each rrx In Me.gxStates.GetRows
                          For Each rState In rrx.GetChildRows
                            If rState.Cells("Init").Text = .State_Initial.ToUpper Then

                              If rState.CheckState = RowCheckState.Checked Then
                                rr.BeginEdit()
                                rr.Cells("Has Account").Value = "No - In State"
                                rr.EndEdit()
                              Else
                                rr.BeginEdit()
                                rr.Cells("Has Account").Value = "No - Out of State"
                                rr.EndEdit()
                              End If
                              ' This leaves both nested loops and skips the fallback label below.
                              GoTo Found_State
                            End If
                          Next
                        Next

                        'This state is not on our account state list. WTF?
                        rr.BeginEdit()
                        ' This is reached only when no state row in gxStates carries this
                        ' location's initial.
                        rr.Cells("Has Account").Value = "No - Unknown State"
                        rr.EndEdit()

Found_State:
                      End If
                    End With
                  End If
                End With
              End If

            End With

          End If
        Next
      Next

    End With

  End Sub

  ''' <summary>
  ''' Recomputes the same "Has Account" labels as the second half of Show_Account__Special_Info from
  ''' the current gxStates checks. It leaves the state grid and the text boxes untouched, so it can
  ''' follow a change to the checks.
  ''' </summary>
  Private Sub Refresh__State_NoState()
    Dim r, rr As GridEXRow
    Dim c As Integer
    Dim si As Single
    Dim rrs() As GridEXRow

    Dim loc As Integer
    Dim rState As GridEXRow

    rrs = Me.gxAssigned.GetRows
    For Each r In rrs
      For Each rr In r.GetChildRows
        si = sSingle(rr.Cells("ID").Text)

        If si <> 0 Then

          With Acc

            For c = 0 To .GetUpperBound
              If Acc.Accounts(c).Loc_ID__OLD = si AndAlso Acc.Accounts(c).Account_Name = Selected_Account.Account_Name Then

                rr.BeginEdit()
                rr.Cells("Has Account").Value = "Yes"
                rr.EndEdit()
                Exit For

              End If
            Next

            ' c past the upper bound means the account was not found at this location.
            If c > Acc.GetUpperBound Then

              ''Don't have the account now. Check the state
              With Locs.Location
                ' The search starts at index 1; loc past the upper bound means the location ID is
                ' unknown.
                For loc = 1 To .GetUpperBound(0)
                  If Locs.Location(loc).ID_Num = si Then Exit For
                Next

                If loc > .GetUpperBound(0) Then
                  'WTF?
                  rr.BeginEdit()
                  rr.Cells("Has Account").Value = "No"
                  rr.EndEdit()
                Else


                  With Locs.Location(loc)
                    If .State_Initial = "" Then

                      rr.BeginEdit()
                      rr.Cells("Has Account").Value = "No - Unknown State"
                      rr.EndEdit()
                    Else

                      '////!!!This is ugly and slow!!!!!
                      For Each rr_x In Me.gxStates.GetRows
                        For Each rState In rr_x.GetChildRows
                          If rState.Cells("Init").Text = .State_Initial.ToUpper Then

                            If rState.CheckState = RowCheckState.Checked Then
                              rr.BeginEdit()
                              rr.Cells("Has Account").Value = "No - In State"
                              rr.EndEdit()
                            Else
                              rr.BeginEdit()
                              rr.Cells("Has Account").Value = "No - Out of State"
                              rr.EndEdit()
                            End If
                            ' Skips the "Unknown State" fallback once a state row has matched.
                            GoTo Found_State
                          End If
                        Next
                      Next

                      'This state is not on our account state list. WTF?
                      rr.BeginEdit()
                      rr.Cells("Has Account").Value = "No - Unknown State"
                      rr.EndEdit()

Found_State:
                    End If
                  End With
                End If
              End With
            End If

          End With

        End If
      Next
    Next

  End Sub


#End Region

  ''' <summary>
  ''' The server data is inserted into Acc, and then the selected gxAccounts row is deleted. Any
  ''' exception from either step is swallowed.
  ''' </summary>
  Public Sub Server_Responce__Account_Enabled(ByVal sData As String)
    Try
      Acc.Insert(sData)

      If Me.gxAccounts.SelectedItems.Count = 0 Then
        ' With no selected item the method returns here, before gxAccounts is re-enabled below.
        Exit Sub
      Else
        Me.gxAccounts.SelectedItems(0).GetRow.Delete()
      End If

    Catch ex As Exception

    End Try
    ' This is reached after a successful delete or after a caught exception.
    Me.gxAccounts.Enabled = True
  End Sub
  ''' <summary>
  ''' Empties the login lists and resets the detail controls. The charge boxes get "0.00" and the
  ''' discount gets "0" rather than blank text.
  ''' </summary>
  Private Sub Clear_Screen()
    Login_List.Clear()
    Login_Locations.Clear()

    cbPay_Enable.Checked = False
    cbPay_DispatcherDecides.Checked = False
    cbPay_Tech_Check.Checked = False
    txtPays_Notes.Text = ""
    cbPay_DispatcherDecides.Checked = False
    rbPay_Account.Checked = False
    rbPay_Customer.Checked = False
    rbPay_Ether.Checked = False

    txtName.Text = ""
    txtBusinessTitle.Text = ""

    txtAddress.Text = ""

    cbAutoPopulateEmail.Checked = False
    txtBilling_EmailAddress.Text = ""
    txtPaymentLineItem.Text = ""

    cmbArea.Text = ""

    txtMainInter.Text = ""
    txtInits.Text = ""
    cbCOD.Checked = False
    cbIsRC.Checked = False
    txtCallback.Text = ""

    txtCharge_Air.Text = "0.00"
    txtCharge_CDU.Text = "0.00"
    txtCharge_JS.Text = "0.00"
    txtCharge_GOA.Text = "0.00"
    txtCharge_Gas.Text = "0.00"
    txtCharge_Tire.Text = "0.00"
    txtCharge_MDuty.Text = "0.00"
    txtCharge_Pick.Text = "0.00"
    txtDiscount.Text = "0"

    cbSendPrice.Checked = False
    cbShopperCall.Checked = False
    cbShowPayment.Checked = False
    cbAcceptLS.Checked = False
    cbAcceptPick.Checked = False

    txtAuth_Title1.Text = ""
    txtAuth_Amt1.Text = ""
    cbAuth_Labor1.Checked = False
    txtAuth_Title2.Text = ""
    txtAuth_Amt2.Text = ""
    cbAuth_Labor2.Checked = False
    txtAuth_Title3.Text = ""
    txtAuth_Amt3.Text = ""
    cbAuth_Labor3.Checked = False
    txtAuth_Title4.Text = ""
    txtAuth_Amt4.Text = ""
    cbAuth_Labor4.Checked = False

    txtEcomm_Reason.Text = ""
    txtEcommDiscount.Text = ""
    cbEComm_PriceAdjustmentHidden.Checked = False

    gxShared_Locations.ClearItems()
    ' Locs_Visible is the list Get_Screen later turns into Locs_Vis, so clearing it here empties
    ' that field for the next save.
    Locs_Visible.Clear()

    txtField_Notes.Text = ""
    txtField_Notes__Static.Text = ""

    gxSites.ClearItems()
    gxLogins.ClearItems()

  End Sub
  ''' <summary>
  ''' bType becomes the account type only when bAccount_Type is not None. isNew picks how the home
  ''' location is chosen.
  ''' </summary>
  Private Function Get_Screen(ByVal bType As Byte, ByVal bAccount_Type As Byte, ByVal isNew As Boolean) As Account__Detail
    Dim r As New Account__Detail

    With r
      .Acc_ID = Selected__Acc_ID
      .Account_Name = Me.txtName.Text.Trim
      .Business = Me.txtBusinessTitle.Text.Trim
      .Address = Me.txtAddress.Text.Trim
      ' Locs_Vis lists each visible location ID followed by "*", leaving out the account's own
      ' Loc_ID. With Locs_Visible {3, 7, 9} and Loc_ID 7 the result is "3*9*".
      Dim sLoc_Vis As String = ""

      'Details
      If isNew Then

        ' For a new account, the location picked in cmbLocTo becomes the home location.
        If Not IsNothing(Selected_Location) Then

          .Location = Selected_Location.Loc_Name
          .Loc_ID__Old = Selected_Location.ID_Num
          .Loc_ID = Selected_Location.Loc_ID

          sLoc_Vis = ""
          For Each s As Long In Locs_Visible
            If s <> .Loc_ID Then
              sLoc_Vis &= s.ToString & "*"
            End If
          Next

          .Locs_Vis = sLoc_Vis

        ElseIf Locs_Visible.Count = 0 Then
          .Locs_Vis = ""
          ' With no location picked and nothing in Locs_Visible, every available location goes
          ' into the list. When only one location is available, Locs_Vis stays empty.
          If Available_Loc_IDs.Count > 1 Then

            'Only fill in if more than one location is available

            For Each s As Long In Available_Loc_IDs
              If s <> .Loc_ID Then
                .Locs_Vis &= s.ToString & "*"
              End If
            Next
          End If


        Else

          ' Otherwise the location looked up from the first entry of Locs_Visible becomes the home
          ' location, and the remaining visible IDs form the list.
          Dim loc_new As Location__Detail = Locations.Get_Location(Locs_Visible(0))

          .Location = loc_new.Loc_Name
          .Loc_ID__Old = loc_new.ID_Num
          .Loc_ID = loc_new.Loc_ID

          'Put in the location they can see
          sLoc_Vis = ""
          For Each s As Long In Locs_Visible
            If s <> .Loc_ID Then
              sLoc_Vis &= s.ToString & "*"
            End If
          Next

          .Locs_Vis = sLoc_Vis
        End If
      Else


        ' For an existing account only the visible list is rebuilt here; Location, Loc_ID__Old and
        ' Loc_ID are not assigned in this branch.
        sLoc_Vis = ""
        For Each s As Long In Locs_Visible
          If s <> .Loc_ID Then
            sLoc_Vis &= s.ToString & "*"
          End If
        Next

        .Locs_Vis = sLoc_Vis


      End If

      .Area = Me.cmbArea.Text
      .Cross_Street = Me.txtMainInter.Text.Trim
      .Init = Me.txtInits.Text.Trim
      .COD = Me.cbCOD.Checked
      .IsRC = Me.cbIsRC.Checked
      .Business_CB = Me.txtCallback.Text.Trim
      .Requirements = Me.txtReq.Text.Trim
      .ETA_TC1 = Me.txtETA1.Text
      .ETA_TC2 = Me.txtETA2.Text
      .ETA_TC3 = Me.txtETA3.Text
      .ETA_TC4 = Me.txtETA4.Text
      .ETA_TC5 = Me.txtETA5.Text

      .Account_Active = Me.cbAccActive.Checked

      .Charge_Air = sDecimal(Me.txtCharge_Air.Text)
      .Charge_CDU = sDecimal(Me.txtCharge_CDU.Text)
      .Charge_JS = sDecimal(Me.txtCharge_JS.Text)
      .Charge_GOA = sDecimal(Me.txtCharge_GOA.Text)
      .Charge_Gas = sDecimal(Me.txtCharge_Gas.Text)
      .Charge_Tire = sDecimal(Me.txtCharge_Tire.Text)
      .Charge_Battery = sDecimal(Me.txtCharge_MDuty.Text)
      .Charge_LockPick = sDecimal(Me.txtCharge_Pick.Text)

      ' The discount is stored as trimmed text and is not parsed, unlike the charges above.
      .Charge_Discount = Me.txtDiscount.Text.Trim

      .EcommDiscount = Me.txtEcommDiscount.Text.Trim
      .EcommDiscount_Hidden = Me.cbEComm_PriceAdjustmentHidden.Checked
      .EcommDiscount_Reason = Me.txtEcomm_Reason.Text.Trim

      'Pays
      .Pay__Notes = Me.txtPays_Notes.Text.Trim
      .Pay__Dispatcher_Decides = Me.cbPay_DispatcherDecides.Checked
      .Pay__Tech_Confirm = Me.cbPay_Tech_Check.Checked

      ' Pay options count only while cbPay_Enable is checked. When pay is enabled but no option
      ' button is set, the result is Unknown.
      If Me.cbPay_Enable.Checked Then

        If Me.rbPay_Account.Checked Then
          .Pay__Options = Account__Detail.Pay__Options_Types.Account_Pays
        ElseIf Me.rbPay_Customer.Checked Then
          .Pay__Options = Account__Detail.Pay__Options_Types.Customer_Pays
        ElseIf Me.rbPay_Ether.Checked Then
          .Pay__Options = Account__Detail.Pay__Options_Types.Either
        Else
          .Pay__Options = Account__Detail.Pay__Options_Types.Unknown
        End If
      Else
        .Pay__Options = Account__Detail.Pay__Options_Types.Unknown
      End If

      .Charged__LineItem = Me.txtPaymentLineItem.Text.Trim
      .Auto_Populate_Billing_Email = Me.cbAutoPopulateEmail.Checked

      'Digitial Visibility to Field
      If Me.rbDigital_Vis__Both.Checked Then
        .Digital_Visibility = Account__Detail.Digital_Visibility_Options.Both
      ElseIf Me.rbDigital_Vis__Disaptch.Checked Then
        .Digital_Visibility = Account__Detail.Digital_Visibility_Options.Dispatch
      ElseIf Me.rbDigital_Vis__Field.Checked Then
        .Digital_Visibility = Account__Detail.Digital_Visibility_Options.Field
      ElseIf Me.rbDigital_Vis__Field_DispCDU.Checked Then
        .Digital_Visibility = Account__Detail.Digital_Visibility_Options.Field_and_Disaptch_Can_See_CDU
      End If
      ' Index 1 of cmbBillable means non-billable; any other index, including none selected, means
      ' billable.
      .Non_Billable_Account = Me.cmbBillable.SelectedIndex = 1
      .Billing__Email_Address = Me.txtBilling_EmailAddress.Text.Trim

      .Group_UID = sGuid(Me.txtGroupUID.Text)

      .Sites__Dispatch_Allowed = Me.cbSite_Dispatch_Allowed.Checked

      .Send_Price = Me.cbSendPrice.Checked
      .Charge_Going_Rate = Me.cbShowPayment.Checked
      .Shopper_Calls = Me.cbShopperCall.Checked
      .Accept_LS = Me.cbAcceptLS.Checked
      .Accept_Pick = Me.cbAcceptPick.Checked

      ' The test is on bAccount_Type, but the value assigned is bType. Otherwise the combo's
      ' SelectedValue is used, and 0 falls back to Comm.
      If bAccount_Type <> Account__Detail.Account_Type_Options.None Then
        .Account_Type = bType
      Else
        .Account_Type = Me.cmbAccountType.SelectedValue
        If .Account_Type = 0 Then
          .Account_Type = Account__Detail.Account_Type_Options.Comm
        End If
      End If

      ''gas collection info
      If Me.rbGasRC.Checked Then
        .Gas_Delivery = 1
      ElseIf Me.rbGasCustomer.Checked Then
        .Gas_Delivery = 2
      Else
        .Gas_Delivery = 0
      End If

      ' Val reads only the leading number, so "12abc" gives 12 and non-numeric text gives 0.
      .Gas_Collect = CDec(Val(Me.txtAmtCovered.Text))
      .Account_Notes = Me.txtNotes.Text.Trim

      Dim cc As String = ""

      ' The compiled forms of the required images, and below them the logins, are concatenated in
      ' list order with nothing added between them.
      For Each rq As Required_Image__Detail In Selected_Required_Images
        cc &= rq.Compile
      Next

      .Req_Images = cc


      cc = ""

      For Each lg As Login_Detail In Login_List
        cc &= lg.Compile
      Next

      .Logins = cc

      'Auth. 
      Dim sStr As String = ""

      ' There are four fixed adjustment slots, and a slot counts only when its title is not blank.
      ' Each kept slot is based on the amount invoiced and appended in slot order, so filling
      ' slots 1 and 3 gives two entries.
      If Me.txtAuth_Title1.Text.Trim <> "" Then
        Dim ac As New Auth_Adjustment__Detail
        ac.Title = Me.txtAuth_Title1.Text.Trim
        ac.Amount = Me.txtAuth_Amt1.Text.Trim
        ac.Affect_Gross = Me.cbAuth_Labor1.Checked
        ac.Set_Based_On(Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced)
        sStr &= ac.Compile_Call
      End If

      If Me.txtAuth_Title2.Text.Trim <> "" Then
        Dim ac As New Auth_Adjustment__Detail
        ac.Title = Me.txtAuth_Title2.Text.Trim
        ac.Amount = Me.txtAuth_Amt2.Text.Trim
        ac.Affect_Gross = Me.cbAuth_Labor2.Checked
        ac.Set_Based_On(Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced)
        sStr &= ac.Compile_Call
      End If

      If Me.txtAuth_Title3.Text.Trim <> "" Then
        Dim ac As New Auth_Adjustment__Detail
        ac.Title = Me.txtAuth_Title3.Text.Trim
        ac.Amount = Me.txtAuth_Amt3.Text.Trim
        ac.Affect_Gross = Me.cbAuth_Labor3.Checked
        ac.Set_Based_On(Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced)
        sStr &= ac.Compile_Call
      End If

      If Me.txtAuth_Title4.Text.Trim <> "" Then
        Dim ac As New Auth_Adjustment__Detail
        ac.Title = Me.txtAuth_Title4.Text.Trim
        ac.Amount = Me.txtAuth_Amt4.Text.Trim
        ac.Affect_Gross = Me.cbAuth_Labor4.Checked
        ac.Set_Based_On(Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced)
        sStr &= ac.Compile_Call
      End If

      .Auth_Adj = sStr

      'Pricing
      sStr = ""
      ' The four pricing boxes are stored in a fixed order, each followed by the same separator
      ' literal, including the last one. Blank boxes still add their separator, so the field count
      ' stays four.
      sStr &= Me.txtCusQuote_Svr.Text.Trim() & "oo45Pf"
      sStr &= Me.txtCusQuote_PerKhl.Text.Trim() & "oo45Pf"

      sStr &= Me.txtLSCut_Svr.Text.Trim() & "oo45Pf"
      sStr &= Me.txtLSCut_PerKhl.Text.Trim() & "oo45Pf"

      .Account_Pricing = sStr

      .Account_Category = Me.txtCategory.Text.Trim
      .Alert_Everyone = Me.cbAlert.Checked
      .Complete_Restriction = Me.cbCompleteRestrition.Checked

      ' The send-out fields and InState are filled only when Special_Account__Check returns true;
      ' otherwise they keep the new object's starting values.
      If Per.mod_Per.Special_Account__Check() Then
        Dim rrs() As GridEXRow = Me.gxStates.GetRows

        .SendoutInfo = Me.txtSendOutInfo.Text.Trim
        .Weblink = Me.txtWebpageLink.Text.Trim
        .Contact_Name = Me.txtContactName.Text.Trim
        .Contact_Number = Me.txtContactNumber.Text.Trim
        .SendoutInfo_Title = Me.txtSendOutTitle.Text.Trim

        sStr = ""

        Dim rr As GridEXRow
        Dim c As Integer
        Dim bAll_States As Boolean = True

        ' This builds one character per state ID from 1 to 62 (Setup_Special__State): "1" for checked,
        ' "0" otherwise. If state 5 alone is unchecked, the result is "1111011…1", 62 characters long.
        For c = 1 To 62

          ' Every state row is scanned again for each of the 62 IDs; the GoTo stops the scan at
          ' the first row with a matching ID.
          For Each rrx In rrs
            For Each rr In rrx.GetChildRows
              If sInt(rr.Cells("ID").Text) = c Then
                sStr &= IIf(rr.CheckState = RowCheckState.Checked, "1", "0")

                ' Only an explicitly Unchecked row clears bAll_States. A row in any other
                ' non-checked state writes "0" but leaves the flag set.
                If rr.CheckState = RowCheckState.Unchecked Then
                  bAll_States = False
                End If
                GoTo Found_State

              End If
            Next
          Next
          ' An ID with no row in gxStates writes "0" without clearing bAll_States, so missing rows
          ' alone do not prevent the empty "all states" value.
          sStr &= "0"

Found_State:

        Next

        ' When all states are checked the string is replaced by "", which
        ' Show_Account__Special_Info reads back as every state covered.
        If bAll_States Then
          sStr = ""
        End If

        .InState = sStr
      End If

    End With

    Return r
  End Function

#End Region
  Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

  End Sub

  Private Sub cmbAccountType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Rebuilds the account list after the account type changes.
    Refresh_AccountList()

    Me.Show_List()
  End Sub
  Private Sub Show_List()

  End Sub
  Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
    ' Only typing in the box counts as a change, because text copied in from txtAName leaves this
    ' box unfocused.
    If CType(sender, TextBox).Focused = True Then Changes_Made()
    ' The two name boxes copy into each other. The echo stops because setting a text box to the
    ' same text raises no second TextChanged.
    Me.txtAName.Text = Me.txtName.Text
    Me.lblSelectedAccount.Text = Me.txtName.Text

    Me.buttAddAccount.Text = "Add " & Me.txtAName.Text & " into the system"

  End Sub

  Private Sub txtAName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAName.TextChanged
    If Me.txtAName.Focused = True Then Changes_Made()

    Me.txtName.Text = Me.txtAName.Text

    ' A name that is blank after trimming disables the add button and explains why.
    If Me.txtName.Text.Trim <> "" Then
      Me.buttAddAccount.Text = "Add " & Me.txtAName.Text & " into the system"
      Me.buttAddAccount.Enabled = True
    Else
      Me.buttAddAccount.Text = "Must give this account a name before adding"
      Me.buttAddAccount.Enabled = False
    End If

  End Sub
  ''' <summary>
  ''' Any user edit enables saving; nothing in this file disables the save button again.
  ''' </summary>
  Private Sub Changes_Made()
    Me.buttSaveChanges.Enabled = True

  End Sub

  Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub


  Private Sub lvNewAccounts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvNewAccounts.SelectedIndexChanged
    If lvNewAccounts.SelectedItems.Count <> 0 Then
      lblAccName.Text = lvNewAccounts.SelectedItems(0).Text
      ' Sub-items 1, 3, 4 and 5 of the selected signup row supply type, link, initials and
      ' category. The special-info button works only when a link is present.
      Account_Type = lvNewAccounts.SelectedItems(0).SubItems(1).Text
      Account_Link = lvNewAccounts.SelectedItems(0).SubItems(3).Text
      Account_Init = lvNewAccounts.SelectedItems(0).SubItems(4).Text
      Account_Category = lvNewAccounts.SelectedItems(0).SubItems(5).Text

      buttAddSingup.Text = "Add this Account"
      buttSpecialInfo.Enabled = Account_Link <> ""
      buttAddSingup.Enabled = True
    End If
  End Sub


  Private Sub cmbLocTo_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocTo.SelectedIndexChanged

    ' Only a change made by the user rebuilds the area list. cmbArea always starts with a blank
    ' entry.
    If Me.cmbLocTo.Focused Then

      cmbArea.Items.Clear()
      cmbArea.Items.Add("")

      If Me.cmbLocTo.Text = "All Locations" Then


        ' "All Locations" clears Selected_Location and lists the areas of every available
        ' location. Last_Loc_ID is then saved as 0.
        Selected_Location = Nothing


        For Each sr As Area__Detail In Sub_Area_Mgr.SubArea_List
          If Available_Loc_IDs.Contains(sr.Loc_ID) Then
            cmbArea.Items.Add(sr.Area_Name)
          End If
        Next

        If IDSS.Settingsx.Accounts.Last_Loc_ID <> 0 Then
          IDSS.Settingsx.Accounts.Last_Loc_ID = 0
          IDSS.Settingsx.Mgr.Save()
        End If

      Else
        Selected_Location = Locations.Get_Location__By_FullName(Me.cmbLocTo.Text)

        ' An unmatched name leaves cmbArea holding only the blank entry and skips the account-list
        ' refresh.
        If IsNothing(Selected_Location) Then Exit Sub

        For Each sr As Area__Detail In Sub_Area_Mgr.SubArea_List
          If sr.Loc_ID = Selected_Location.Loc_ID Then
            cmbArea.Items.Add(sr.Area_Name)
          End If
        Next

        ' The settings are saved only when the remembered location actually changes.
        If IDSS.Settingsx.Accounts.Last_Loc_ID <> Selected_Location.Loc_ID Then
          IDSS.Settingsx.Accounts.Last_Loc_ID = Selected_Location.Loc_ID
          IDSS.Settingsx.Mgr.Save()
        End If

      End If

      Refresh_AccountList()
      Show_List()
    End If


  End Sub


  Private Sub buttNeedHelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttNeedHelp.MouseDown
    ' A right click opens the help page with the admin flag set; any other button opens it
    ' without.
    Dim asdmin As Boolean = (e.Button = Windows.Forms.MouseButtons.Right)
    Dim myInfoBox = New frm_Discussion_WebView("http://www.helpdesk.example/help/accounts/accounts.htm", asdmin, False)
    myInfoBox.Visible = True

  End Sub

  Private Sub buttNewAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewAccount.Click
    pAccountSignups.Visible = False
    ' The account type is set before Clear_Screen runs, and Clear_Screen does not touch
    ' cmbAccountType, so the value 2 survives the reset.
    Me.cmbAccountType.SelectedValue = 2
    Me.tcDetails.Visible = True
    Me.tpOptions.TabVisible = False
    Me.txtAName.Enabled = True
    Me.txtName.Enabled = True
    Me.txtInits.Enabled = True
    Me.cbAccActive.Checked = True
    Me.Clear_Screen()

    ' The add button stays disabled until a name is typed, which txtAName_TextChanged checks.
    Me.buttAddAccount.Enabled = False
    Me.buttAddAccount.Visible = True
    Me.buttAddAccount.Text = "Must give this account a name before adding"

    Me.buttSaveChanges.Visible = False

    Me.lblSelectedAccount.Text = ""

    Field_Notes__Reset()
    Me.tpField_Notes.Enabled = False
    Me.tpSites.Enabled = False

  End Sub

  Private Sub rbChangeCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub


  Private Sub gxAccounts_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAccounts.FormattingRow

  End Sub


End Class
