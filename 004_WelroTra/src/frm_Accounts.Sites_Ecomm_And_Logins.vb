Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Per
Imports Newtonsoft.Json
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Encryption
Imports WelroTra.PRIRELOR.Info_Sections

Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form

#Region "Locations"

#Region "Shared Locations"
    ''' <summary>
    ''' Backs the account editor's sites, logins, e-commerce price adjustment, payment options and
    ''' master account/location pickers. Most input handlers call Changes_Made only when the sending
    ''' control has focus, so values written by code while an account loads don't mark it as edited.
    ''' Site consoles (frm_Site) are opened non-modally and report back through
    ''' Site_Inserted/Updated/Deleted events; those handlers change Sites__List and redraw the grid
    ''' through Me.Invoke. Logins are built in the pLogin panel and appended to Login_List.
    ''' MA_Selected rebuilds the location combo, saves the last master account and location to
    ''' settings, and then reloads the account list.
    ''' </summary>
    Private Sub Refresh__Shared_Locations()
        Me.gxShared_Locations.ClearItems()
        ' Locs_Visible holds location IDs; any ID that Get_Location cannot resolve is skipped
        ' rather than shown as an empty row.
        For Each L In Locs_Visible
            Dim Loc = PRIRELOR.Location.Locations.Get_Location(L)
            If IsNothing(Loc) Then Continue For

            ' BeginEdit/EndEdit bracket the cell write so the grid commits the row once.
            Dim Row As Janus.Windows.GridEX.GridEXRow = Me.gxShared_Locations.AddItem
            Row.BeginEdit()
            Row.Cells("Location").Value = Loc.Loc_Name__Full
            Row.EndEdit()
        Next
        ' Autosized after every row is added so the column fits the longest full location name.
        gxShared_Locations.AutoSizeColumns()
    End Sub

#End Region

#End Region

#Region "Notes"

    ''' <summary>
    ''' Shared by both notes boxes; sender is used late-bound, and only typing into a focused box
    ''' counts as a change.
    ''' </summary>
    Private Sub txtTech_LS__Notes_TextChanged(sender As Object, e As EventArgs) Handles txtField_Notes.TextChanged, txtField_Notes__Static.TextChanged
        If sender.Focused = False Then Exit Sub
        Changes_Made()
    End Sub

#End Region

#Region "Sites"

    ''' <summary>
    ''' Rebuilds the grid from Sites__List each time; the "ID" cell carries ANum, which the
    ''' double-click handler uses to find the site again in the list.
    ''' </summary>
    Private Sub Sites__Refresh_List()
        Me.gxSites.ClearItems()
        For Each Site As Accountsx.Site__Detail In Sites__List
            Dim Row As Janus.Windows.GridEX.GridEXRow = Me.gxSites.AddItem
            Row.BeginEdit()
            Row.Cells("Account_ID").Value = Site.Account_ID
            Row.Cells("Address").Value = Site.Address
            Row.Cells("ID").Value = Site.ANum
            Row.Cells("GPS").Value = IIf(Site.is_GPSed, "GPS Recorded", "No GPS Recorded")
            Row.Cells("Notes").Value = Site.Notes
            Row.Cells("Title").Value = Site.Title
            Row.EndEdit()
        Next
        Me.gxSites.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' A new site gets ANum 0 and the selected account's UID; only Site_Inserted is wired here, so
    ''' that event is the only way it reaches Sites__List.
    ''' </summary>
    Private Sub NewSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSiteToolStripMenuItem.Click
        Dim Site As New Accountsx.Site__Detail
        Site.Account_ID = Selected_Account.UID
        Site.ANum = 0

        Dim Site_Console As New Accountsx.frm_Site(Site, Selected_Account, False)
        AddHandler Site_Console.Site_Inserted, AddressOf frm_Site__Inserted
        Site_Console.Visible = True
    End Sub

    Private Sub gxSites_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxSites.FormattingRow

    End Sub

    Private Sub gxSites_SelectionChanged(sender As Object, e As EventArgs) Handles gxSites.SelectionChanged
    End Sub

    Private Sub gxSites_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxSites.MouseDoubleClick
        If Me.gxSites.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is used; its ID cell holds the site's ANum.
        Dim Sel_Num As Long = Me.gxSites.SelectedItems(0).GetRow.Cells("ID").Value

        For Each Site As Accountsx.Site__Detail In Sites__List
            If Site.ANum <> Sel_Num Then Continue For

            Dim S As New Accountsx.Site__Detail
            ' S is a new object filled from the compiled form of the list entry, so the console
            ' edits S, and the list entry changes only when frm_Site__Updated copies the data
            ' back.
            S.DeCompile(Site.Compile)

            Dim Site_Console As New Accountsx.frm_Site(S, Selected_Account, True)
            AddHandler Site_Console.Site_Deleted, AddressOf frm_Site__Deleted
            AddHandler Site_Console.Site_Updated, AddressOf frm_Site__Updated
            Site_Console.Visible = True

            ' Stops at the first match, so only one console opens per double-click.
            Exit For
        Next
    End Sub

    ''' <summary>
    ''' Copies the edited data into the existing list entry matched by ANum instead of replacing the
    ''' object; Me.Invoke runs the grid refresh on the form's UI thread whichever thread raised the
    ''' event.
    ''' </summary>
    Private Sub frm_Site__Updated(s As Accountsx.Site__Detail)
        For Each Site As Accountsx.Site__Detail In Sites__List
            If Site.ANum <> s.ANum Then Continue For
            Site.DeCompile(s.Compile)
            Me.Invoke(New MethodInvoker(AddressOf Sites__Refresh_List))
            Exit For
        Next
    End Sub

    Private Sub frm_Site__Inserted(s As Accountsx.Site__Detail)
        Sites__List.Add(s)
        ' A count of 1 after the add means this was the account's first site, so the server is
        ' told with "True" and Sites__Included is set.
        If Sites__List.Count = 1 Then
            Send_Data__Phaseout(5075, Selected_Account.Loc_ID, Sections.Location_Settings, my_ID, {"True"}, {Selected_Account.Acc_ID}, {Selected_Account.UID})
            Selected_Account.Sites__Included = True
        End If

        Me.Invoke(New MethodInvoker(AddressOf Sites__Refresh_List))
    End Sub
    ''' <summary>
    ''' Mirror of the insert path: removing the last site (count reaches 0) sends "False" and clears
    ''' Sites__Included.
    ''' </summary>
    Private Sub frm_Site__Deleted(s As Accountsx.Site__Detail)
        For Each Site As Accountsx.Site__Detail In Sites__List
            If Site.ANum <> s.ANum Then Continue For


            ' The list is changed inside its own For Each; the Exit For below must stay, because
            ' the enumerator would throw on the next step after Remove.
            Sites__List.Remove(Site)
            If Sites__List.Count = 0 Then
                Send_Data__Phaseout(5075, Selected_Account.Loc_ID, Sections.Location_Settings, my_ID, {"False"}, {Selected_Account.Acc_ID}, {Selected_Account.UID})
                Selected_Account.Sites__Included = False
            End If
            Me.Invoke(New MethodInvoker(AddressOf Sites__Refresh_List))

            Exit For
        Next
    End Sub

#End Region

#Region "Visibility"

    Private Sub cbSite_Dispatch_Allowed_CheckedChanged(sender As Object, e As EventArgs) Handles cbSite_Dispatch_Allowed.CheckedChanged
        ' Same focus rule as the other inputs: a checked state set by code while loading does not
        ' count as an edit.
        If cbSite_Dispatch_Allowed.Focused = False Then Exit Sub
        Changes_Made()
    End Sub

    Private Sub buttForce_Has_Site_Update_Click(sender As Object, e As EventArgs) Handles buttForce_Has_Site_Update.Click

    End Sub

#End Region

#Region "Sign-up"

    ''' <summary>
    ''' Click is raised only by the user, so no focus test is needed here.
    ''' </summary>
    Private Sub cbAutoPopulateEmail_Click(sender As Object, e As EventArgs) Handles cbAutoPopulateEmail.Click
        Changes_Made()
    End Sub

    Private Sub txtBilling_EmailAddress_TextChanged(sender As Object, e As EventArgs) Handles txtBilling_EmailAddress.TextChanged
        If txtBilling_EmailAddress.Focused = False Then Exit Sub
        Changes_Made()
    End Sub

    Private Sub buttSignupAccount_Click(sender As Object, e As EventArgs) Handles buttSignupAccount.Click

    End Sub

    ''' <summary>
    ''' The sign-up choice is offered as a context menu at the mouse position on release.
    ''' </summary>
    Private Sub buttSignupAccount_MouseUp(sender As Object, e As MouseEventArgs) Handles buttSignupAccount.MouseUp
        Dim cm = New ContextMenu()
        cm.MenuItems.Add("LanneRo", Sub() menusignup__LanneRo())
        cm.Show(sender, e.Location)
    End Sub
    Private Sub menusignup__LanneRo()
        ' Opened non-modally for the selected location; the new account is shown only once
        ' Account_Created is raised.
        Dim F As New frm_New_Account_LanneRo(Selected_Location)
        AddHandler F.Account_Created, AddressOf Account_Created__LanneRo
        F.Show()
        F.BringToFront()
    End Sub
    Private Sub Account_Created__LanneRo(Account_ID As Guid)
        ' The list is reloaded first so that Get_Account can find the new ID; Selected_Account is
        ' overwritten even when the lookup returns Nothing.
        Refresh_AccountList()


        Selected_Account = Accounts.Get_Account(Account_ID)
        If IsNothing(Selected_Account) Then Exit Sub

        Show_Account()
    End Sub

#End Region

#Region "Digital Devices"


    ''' <summary>
    ''' With four radio buttons sharing this handler, a switch raises CheckedChanged on both the old
    ''' and the new button, but only the clicked one has focus, so Changes_Made runs once per
    ''' switch.
    ''' </summary>
    Private Sub rbDigital_Vis__Field_CheckedChanged(sender As Object, e As EventArgs) Handles rbDigital_Vis__Field.CheckedChanged, rbDigital_Vis__Disaptch.CheckedChanged, rbDigital_Vis__Both.CheckedChanged, rbDigital_Vis__Field_DispCDU.CheckedChanged
        If sender.Focused = False Then Exit Sub
        Changes_Made()
    End Sub
#End Region

#Region "Billable"

    Private Sub cmbBillable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBillable.SelectedIndexChanged
        If sender.Focused = False Then Exit Sub
        Changes_Made()
    End Sub

#End Region

#Region "ECommerce"


    Private Sub cbEComm_PriceAdjustmentHidden_CheckedChanged(sender As Object, e As EventArgs) Handles cbEComm_PriceAdjustmentHidden.CheckedChanged
        ' The reason box is only editable while the adjustment is visible.
        txtEcomm_Reason.Enabled = Not cbEComm_PriceAdjustmentHidden.Checked
    End Sub

    ''' <summary>
    ''' Branches on the current Checked state and sets the opposite value itself. Turning hiding on
    ''' needs a percent amount: "10%" passes, while "10" or "$10.00" shows the message and leaves
    ''' the box unchecked.
    ''' </summary>
    Private Sub cbEComm_PriceAdjustmentHidden_Click(sender As Object, e As EventArgs) Handles cbEComm_PriceAdjustmentHidden.Click
        If cbEComm_PriceAdjustmentHidden.Checked = False Then
            If txtEcommDiscount.Text.Contains("%") = False Then
                MessageBox.Show("Price adjustment amount must be a percentage to be hidden.")
                Exit Sub
            End If

            cbEComm_PriceAdjustmentHidden.Checked = True
            Changes_Made()
        Else
            cbEComm_PriceAdjustmentHidden.Checked = False
            Changes_Made()
        End If

        refresh_EComm_Price_Description()
    End Sub

    Private Sub txtEcommDiscount_TextChanged(sender As Object, e As EventArgs) Handles txtEcommDiscount.TextChanged
        If txtEcommDiscount.Focused = False Then Exit Sub

        ' Editing a hidden percent amount into a plain amount, for example "10%" to "10", unchecks
        ' the box; that also fires CheckedChanged and re-enables the reason box.
        If cbEComm_PriceAdjustmentHidden.Checked = True Then
            If txtEcommDiscount.Text.Contains("%") = False Then
                cbEComm_PriceAdjustmentHidden.Checked = False
            End If
        End If

        refresh_EComm_Price_Description()
        Changes_Made()
    End Sub
    ''' <summary>
    ''' Marks which unit the amount uses. With ScreenScalingSupport the active label is black and
    ''' the other DimGray; otherwise the active label is bold and the other regular. Empty text
    ''' leaves both neutral.
    ''' </summary>
    Private Sub refresh_EcommDiscount_Helper()
        If Settingsx.Core_Settings.ScreenScalingSupport Then
            If String.IsNullOrEmpty(txtEcommDiscount.Text) Then
                lblEcommDollar.ForeColor = Color.Black
                lblEcommPercent.ForeColor = Color.Black
                Exit Sub
            End If

            If txtEcommDiscount.Text.Contains("%") = True Then
                lblEcommDollar.ForeColor = Color.DimGray
                lblEcommPercent.ForeColor = Color.Black
            Else
                lblEcommDollar.ForeColor = Color.Black
                lblEcommPercent.ForeColor = Color.DimGray
            End If
        Else
            If String.IsNullOrEmpty(txtEcommDiscount.Text) Then
                lblEcommDollar.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Regular)
                ' Both labels take the dollar label's font family and size, so the percent label
                ' ends up matching it.
                lblEcommPercent.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Regular)
                Exit Sub
            End If

            If txtEcommDiscount.Text.Contains("%") = True Then
                lblEcommDollar.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Regular)
                lblEcommPercent.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Bold)
            Else
                lblEcommDollar.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Bold)
                lblEcommPercent.Font = New Drawing.Font(lblEcommDollar.Font.FontFamily, lblEcommDollar.Font.Size, FontStyle.Regular)
            End If
        End If
    End Sub
    Private Sub refresh_EComm_Price_Description()
        ' Currency.Cleand turns the text into a number; zero, including empty text, gives the "no
        ' change" wording.
        Dim mm = Currency.Cleand(txtEcommDiscount.Text)
        If mm = 0 Then
            lblECommDesc.Text = "No Ecomm Prices Changes"
            refresh_EcommDiscount_Helper()
            Exit Sub
        Else
            ' The sign of mm picks the wording, and a negative value is negated for display: mm =
            ' -15 with "%" reads "discount of 15%".
            If txtEcommDiscount.Text.Contains("%") = True Then 'we are talking percentage discount

                If cbEComm_PriceAdjustmentHidden.Checked = True Then
                    If mm > 0 Then
                        lblECommDesc.Text = "Ecomm prices will be secretly increased of " & mm.ToString & "%"
                    Else
                        lblECommDesc.Text = "Ecomm prices will be secretly descreased of " & (mm * -1).ToString & "%"
                    End If
                Else

                    If mm > 0 Then
                        lblECommDesc.Text = "Ecomm prices will reflect a increase of " & mm.ToString & "%"
                    Else
                        lblECommDesc.Text = "Ecomm prices will reflect a discount of " & (mm * -1).ToString & "%"
                    End If
                End If
            Else
                ' A non-percent amount cannot be hidden, so the box is forced off here too, which
                ' also covers text set by code.
                If cbEComm_PriceAdjustmentHidden.Checked = True Then cbEComm_PriceAdjustmentHidden.Checked = False

                If mm > 0 Then
                    ' The "c" format renders the amount in the current culture's currency style.
                    lblECommDesc.Text = "Ecomm prices will reflect a increase of " & mm.ToString("c")
                Else
                    lblECommDesc.Text = "Ecomm prices will reflect a discount of " & (mm * -1).ToString("c")
                End If

            End If
        End If

        ' The zero path calls the helper before it exits, so the labels are updated on every path.
        refresh_EcommDiscount_Helper()
    End Sub
    Private Sub txtEcommDiscount_Leave(sender As Object, e As EventArgs) Handles txtEcommDiscount.Leave
        ' Normalizes the typed amount once the box loses focus.
        txtEcommDiscount.Text = Currency.Empty_Or_Money_Or_Percent(txtEcommDiscount.Text)
    End Sub

    Private Sub lblEcommPercent_Click(sender As Object, e As EventArgs) Handles lblEcommPercent.Click
        ' Already a percent: nothing to convert. Otherwise the cleaned number gets "%" appended,
        ' for example "$10.00" becomes "10%" if Clean strips the symbol.
        If txtEcommDiscount.Text.Contains("%") Then Exit Sub
        txtEcommDiscount.Text = Currency.Clean(txtEcommDiscount.Text) & "%"
        Changes_Made()

        refresh_EComm_Price_Description()
        refresh_EcommDiscount_Helper()
    End Sub


    Private Sub lblEcommDollar_Click(sender As Object, e As EventArgs) Handles lblEcommDollar.Click
        ' Reverse of the percent conversion; it only acts when the text currently holds "%".
        If txtEcommDiscount.Text.Contains("%") = False Then Exit Sub
        txtEcommDiscount.Text = Currency.Empty_Or_Money_String(txtEcommDiscount.Text)
        Changes_Made()

        refresh_EComm_Price_Description()
        refresh_EcommDiscount_Helper()
    End Sub


    Private Sub txtEcomm_Reason_TextChanged(sender As Object, e As EventArgs) Handles txtEcomm_Reason.TextChanged
        If txtEcomm_Reason.Focused = False Then Exit Sub
        Changes_Made()
    End Sub
#End Region

#Region "Logins"

    Private Sub buttNewLogin_Click(sender As Object, e As EventArgs) Handles buttNewLogin.Click
        ' Clears the panel inputs and resets the location caption to its default before showing
        ' the panel.
        txtLogin_PW.Text = ""
        txtLogin_User.Text = ""
        cmbLogin_Sources.Text = ""
        llLogin.Text = ""
        buttLogin_AllLocations.Text = "All Locations"
        pLogin.Visible = True
    End Sub

    Private Sub buttCancelLogin_Click(sender As Object, e As EventArgs) Handles buttCancelLogin.Click
        pLogin.Visible = False
    End Sub

    Private Sub buttSaveLogin_Click(sender As Object, e As EventArgs) Handles buttSaveLogin.Click
        ' The source is checked first and the list is dropped open to prompt a pick; then both
        ' fields must be non-blank after trimming.
        If cmbLogin_Sources.Text = "" Then
            cmbLogin_Sources.Focus()
            cmbLogin_Sources.DroppedDown = True
            Exit Sub
        End If

        If txtLogin_PW.Text.Trim = "" Or txtLogin_User.Text.Trim = "" Then
            MessageBox.Show("You must have both a username and a password set")
            Exit Sub
        End If

        Dim Login As New Accountsx.Login_Detail
        Login.Source = cmbLogin_Sources.Text
        Dim Encrypt As New TripleDes("ENCRYPTION_KEY_PLACEHOLDER")
        ' The trimmed username and password are joined with "*" into one string, and only its
        ' encrypted form is kept, in Creds.
        Login.Creds = Encrypt.Encrypt(txtLogin_User.Text.Trim & "*" & txtLogin_PW.Text.Trim)
        ' Copies the locations chosen with the location picker; an empty list goes with the "All
        ' Locations" caption.
        Login.Locations.AddRange(Login_Locations.ToArray)
        Login.ID = getLoginID()
        ' Changes_Made below marks the account as edited; the grid is redrawn from Login_List.
        Login_List.Add(Login)

        pLogin.Visible = False
        refresh_Login_List()
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Rnd gives a value in [0, 1), so CInt(Rnd * 100000) lies in 0..100000; for example 0.123456
    ''' gives 12345.6, which rounds to 12346. GoTo Again retries until no existing login uses the
    ''' ID.
    ''' </summary>
    Private Function getLoginID() As Integer
        Again:
        Dim ID = CInt(Rnd() * 100000)
        For Each L In Login_List
            If L.ID = ID Then GoTo Again
        Next

        Return ID
    End Function

    Private Sub refresh_Login_List()
        Me.gxLogins.ClearItems()
        For Each Login In Login_List
            Dim Row As Janus.Windows.GridEX.GridEXRow = Me.gxLogins.AddItem
            Row.BeginEdit()
            Row.Cells("ID").Value = Login.ID
            Row.Cells("Source").Value = Login.Source
            ' The locations text comes from Login_Detail.getLocations.
            Row.Cells("Location(s)").Value = Login.getLocations
            Row.EndEdit()
        Next
        Me.gxLogins.AutoSizeColumns()
    End Sub

    Private Sub cmbLogin_Sources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLogin_Sources.SelectedIndexChanged
        ' Only one source has a dispatch link; every other source clears the link label.
        If cmbLogin_Sources.Text = "Swoop" Then
            llLogin.Text = "https://app.joinswoop.com/partner/dispatch"
        Else
            llLogin.Text = ""
        End If
    End Sub

    Private Sub llLogin_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLogin.LinkClicked
        ' Process.Start hands the link text to the shell, which opens it in the default handler.
        System.Diagnostics.Process.Start(llLogin.Text)
    End Sub

    Private Sub buttLogin_AllLocations_Click(sender As Object, e As EventArgs) Handles buttLogin_AllLocations.Click
        ' The picker is seeded with the master account that owns the selected account's location
        ' and with the current selection; the list is replaced only on OK.
        Dim F As New frm_Location_Selection(Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Account.Loc_ID), Login_Locations)
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            Login_Locations.Clear()
            Login_Locations.AddRange(F.Selected_Locations.ToArray)
        End If

        ' The caption is updated whatever the dialog returned, so it always matches
        ' Login_Locations.
        If Login_Locations.Count > 0 Then
            buttLogin_AllLocations.Text = "Selected Locations"
        Else
            buttLogin_AllLocations.Text = "All Locations"
        End If
    End Sub

    Private Sub gxLogins_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxLogins.FormattingRow

    End Sub

    Private Sub buttLogin_AllLocations_MouseUp(sender As Object, e As MouseEventArgs) Handles buttLogin_AllLocations.MouseUp

    End Sub
#End Region

#Region "Admin"
    Private Sub buttAdmin_Create_Accounts_Click(sender As Object, e As EventArgs) Handles buttAdmin_Create_Accounts.Click
        ' Anything but Yes, including Cancel, aborts.
        If MessageBox.Show("This account will be created for every location, Continue?", "Create Accounts", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub


        ' One account object is built from the screen and reused: each pass overwrites its
        ' location and ID fields, then compiles and sends it.
        Dim New_Acc As Accountsx.Account__Detail = Get_Screen(4, 4, True)


        Dim oLoc As Location.Location__Detail = Nothing
        ' One Group_UID is shared by every account made in this run; it is put on the clipboard
        ' and a beep signals that it is ready.
        Dim G As Guid = Guid.NewGuid

        Clipboard.SetText(G.ToString)
        Beep()

        For Each MA In Master_Account.MA_Mgr.Master_Accounts
            If MA.Locations.Count = 0 Then Continue For


            ' Picks the first location that is not disabled. If every location is disabled, oLoc
            ' is left on the last one, still disabled, and the check below skips this master
            ' account.
            For Each oLoc In MA.Locations
                If Not oLoc.Disabled Then Exit For
            Next

            If IsNothing(oLoc) OrElse oLoc.Disabled Then Continue For


            ' Lists every location of the master account separated by "*", with a trailing star:
            ' IDs 3 and 7 give "3*7*". It stays empty when there is only one location.
            New_Acc.Locs_Vis = ""
            If MA.Loc_List.Count > 1 Then
                For Each B In MA.Loc_List
                    New_Acc.Locs_Vis &= B.ToString & "*"
                Next
            End If

            New_Acc.Loc_ID__Old = oLoc.ID_Num
            New_Acc.Loc_ID = oLoc.Loc_ID
            New_Acc.Location = oLoc.Loc_Name
            ' A fresh UID and Acc_ID on each pass keep the per-location copies distinct.
            New_Acc.UID = Guid.NewGuid
            New_Acc.Acc_ID = IDSS.Misc.Get_Special_ID()
            New_Acc.Group_UID = G


            ' Sent to the chosen location with the v5 compiled form of the account.
            SendData(5050, Sections.Location_Settings, New_Acc.Loc_ID, my_ID, {New_Acc.Compile_v5}, Nothing, Nothing)
        Next

        MsgBox("done")

    End Sub


#End Region


#Region "Pay"

    Private Sub cbPay_Enable_CheckedChanged(sender As Object, e As EventArgs) Handles cbPay_Enable.CheckedChanged
        ' cbPay_Enable is also handled by the shared handler below, so both run on each toggle.
        gbPay.Enabled = cbPay_Enable.Checked
    End Sub


    Private Sub rbPay_Customer_CheckedChanged(sender As Object, e As EventArgs) Handles rbPay_Customer.CheckedChanged, rbPay_Ether.CheckedChanged, rbPay_Account.CheckedChanged, cbPay_Enable.CheckedChanged, cbPay_DispatcherDecides.CheckedChanged, cbPay_Tech_Check.CheckedChanged, txtPaymentLineItem.TextChanged
        ' Shared by all payment inputs; only a focused sender counts as an edit, but the
        ' description is recalculated on every change.
        If sender.Focused Then Changes_Made()

        If rbPay_Account.Checked = True Then
            lblDescription.Text = "Tech will Not be able to select a payment type when creating a Digital Invoice."
        ElseIf rbPay_Ether.Checked = True Then
            lblDescription.Text = ""
        ElseIf rbPay_Customer.Checked = True Then
            lblDescription.Text = ""
        End If
    End Sub


#End Region


#Region "Notes"

    Private Sub txtPays_Notes_TextChanged(sender As Object, e As EventArgs) Handles txtPays_Notes.TextChanged
        If sender.focused = False Then Exit Sub

        Changes_Made()
    End Sub

#End Region

    Private Sub cmbMA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMA.SelectedIndexChanged
        ' A change made by code does not pass this test; callers that set cmbMA.Text call
        ' MA_Selected themselves.
        If cmbMA.Focused = False Then Exit Sub
        MA_Selected()
    End Sub

    Private Sub MA_Selected()
        Selected_Master_Account = Master_Account.MA_Mgr.Get_MA(cmbMA.Text)
        If IsNothing(Selected_Master_Account) Then Exit Sub

        ' "All Locations" is entry 0, followed by each enabled location the user may access for
        ' Accounts; Available_Locations and Available_Loc_IDs are filled in the same order.
        cmbLocTo.Items.Clear()
        cmbLocTo.Items.Add("All Locations")
        Available_Locations.Clear()
        Available_Loc_IDs.Clear()
        For Each Loc As IDSS.Location.Location__Detail In Selected_Master_Account.Locations
            If Loc.Disabled Then Continue For
            If Not Check_My_Access(Per.mod_Per.Access_Levels.Accounts, Loc) Then Continue For

            Available_Locations.Add(Loc)
            Available_Loc_IDs.Add(Loc.Loc_ID)
            cmbLocTo.Items.Add(Loc.Loc_Name__Full, Loc.Loc_ID)
        Next

        Selected_Location = Nothing


        ' Loc_to_Select is a one-shot request set by Location_Filter__Selected2; it is used once
        ' and reset to 0.
        If Loc_to_Select > 0 Then
            Selected_Location = PRIRELOR.Location.Locations.Get_Location(Loc_to_Select)
            Loc_to_Select = 0
        Else
            Selected_Location = Nothing
        End If

        If IsNothing(Selected_Location) Then
            ' No location selected is stored as 0.
            Settingsx.Accounts.Last_Loc_ID = 0
        Else
            Settingsx.Accounts.Last_Loc_ID = Selected_Location.Loc_ID
        End If

        If Settingsx.Accounts.Last_MA <> Selected_Master_Account.MA_ID Then
            Settingsx.Accounts.Last_MA = Selected_Master_Account.MA_ID
        End If

        Settingsx.Mgr.Save()


        ' setup_Run is cleared after the first pass, so this only runs once; a nonzero Last_Loc_ID
        ' counts as True here.
        If setup_Run = True Then
            If IsNothing(Selected_Location) AndAlso Settingsx.Accounts.Last_Loc_ID Then Selected_Location = PRIRELOR.Location.Locations.Get_Location(Settingsx.Accounts.Last_Loc_ID)
            setup_Run = False
        End If

        ' The combo text is set to match the selection before the account list is reloaded for it.
        If IsNothing(Selected_Location) Then
            cmbLocTo.Text = "All Locations"
        Else
            cmbLocTo.Text = Selected_Location.Loc_Name__Full
        End If

        Refresh_AccountList()
    End Sub

    Private Sub buttMALookup_Click(sender As Object, e As EventArgs) Handles buttMALookup.Click
        Dim F As New frm_Location__Search
        ' The search form reports a location, and this handler switches to that location's master
        ' account with "All Locations".
        AddHandler F.Location_Selected, AddressOf Location_Filter__Selected
        F.Visible = True
        F.txtFilter.Focus()
    End Sub
    Private Sub Location_Filter__Selected(loc_id As Long)
        Dim Loc = PRIRELOR.Location.Locations.Get_Location(loc_id)
        If IsNothing(Loc) Then Exit Sub

        Dim MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Loc.MA_ID)
        If IsNothing(MA) Then Exit Sub

        Selected_Location = Nothing
        ' Setting the text may fire SelectedIndexChanged, but that handler returns unless cmbMA
        ' has focus, so MA_Selected is called directly.
        cmbMA.Text = MA.Title
        MA_Selected()
    End Sub
    Private Sub Location_Filter__Selected2(loc_id As Long)
        Dim Loc = PRIRELOR.Location.Locations.Get_Location(loc_id)
        If IsNothing(Loc) Then Exit Sub

        Dim MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Loc.MA_ID)
        If IsNothing(MA) Then Exit Sub

        ' The only difference from Location_Filter__Selected: MA_Selected will also select this
        ' location.
        Loc_to_Select = Loc.Loc_ID


        Selected_Location = Nothing
        cmbMA.Text = MA.Title

        MA_Selected()
    End Sub

    Private Sub buttLocLookup_Click(sender As Object, e As EventArgs) Handles buttLocLookup.Click
        Dim F As New frm_Location__Search
        AddHandler F.Location_Selected, AddressOf Location_Filter__Selected2
        F.Visible = True
        F.txtFilter.Focus()
    End Sub

    Private Sub cbGroupByAccountType_Click(sender As Object, e As EventArgs) Handles cbGroupByAccountType.Click
        ' The Click handler flips Checked itself, then saves the choice before applying it to the
        ' grid.
        cbGroupByAccountType.Checked = Not cbGroupByAccountType.Checked
        Settingsx.Accounts.Lst_Group_by_type = cbGroupByAccountType.Checked
        Settingsx.Mgr.Save()

        If cbGroupByAccountType.Checked Then
            gxAccounts.RootTable.Groups.Add("Type")
        Else
            ' Clear removes every grouping, not only the "Type" group added above.
            gxAccounts.RootTable.Groups.Clear()
        End If
    End Sub


    Private Sub gxShared_Locations_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxShared_Locations.FormattingRow
        ' Only data rows are tinted; group headers and other row types keep their default style.
        If e.Row.RowType <> RowType.Record Then Exit Sub
        e.Row.RowStyle = New GridEXFormatStyle() With {.BackColor = Color.AliceBlue}
    End Sub

    Private Sub buttEcomm_Click(sender As Object, e As EventArgs) Handles buttEcomm.Click
        If IsNothing(Selected_Account) Then Exit Sub

        ' The master account's key is asked for once and saved only if non-empty; if the prompt is
        ' left blank, the URL below is still built, with an empty key.
        Dim MKEY As String = Selected_Master_Account.EComm__IDKey
        If String.IsNullOrEmpty(MKEY) Then
            MKEY = InputBox("Please jump through 10 hoops").Trim
            If Not String.IsNullOrEmpty(MKEY) Then
                Selected_Master_Account.EComm__IDKey = MKEY
                Selected_Master_Account.Save_Settings_EComm()
            End If
        End If

        ' The URL is built from the master account key and the selected account's UID.
        Clipboard.SetText($"https://s.portal.example/keycom.ashx?akey={MKEY}&acn=" & Selected_Account.UID.ToString)
        MessageBox.Show("Account based URL is now on your clipboard")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        MessageBox.Show("Bad stuff is happening now!")


        MsgBox("done")
    End Sub
End Class
