''' <summary>
''' Keeps the list of digital accounts for one selected location and lets the user add, delete,
''' register and unregister them. Requests go out through PRIRELOR.WCF_Engine.SendData tagged with
''' My_ID. Replies come back through the shared Response event, are moved to the UI thread, and are
''' handled by header code in Connection__Response__Action, which updates Digitals and redraws
''' lvDigitals. Registration calls go straight to PRIRELOR.Digital.SELVATIA or
''' PRIRELOR.Outbound.Actions and show their result at once. A three-step wizard driven by
''' Swoop_Step creates an account, waits for an external confirmation and then adds a matching
''' Accounts record.
''' </summary>
Public Class uc_Digital_Settings

    ''' <summary>
    ''' Local copy of the accounts for Selected_Location_ID. A 6500 reply replaces it, a 6510 reply
    ''' adds to it and a 6520 reply removes from it. Refresh_Digitals redraws lvDigitals from it
    ''' after each change.
    ''' </summary>
    Private Digitals As List(Of PRIRELOR.Digital.Account__Detail)
    ''' <summary>
    ''' Starts at 0, so a first Refresh_List(0, name) call matches and sends no request.
    ''' </summary>
    Private Selected_Location_ID As Long = 0
    Private Selected_Location_Name As String = ""
    ''' <summary>
    ''' Sent as the page ID with every request; Connection__Response drops replies whose Page_ID
    ''' differs, so replies meant for other pages never reach this control.
    ''' </summary>
    Private My_ID As Long = PRIRELOR.Misc.Get_Special_ID

#Region "Declarations"
    ''' <summary>
    ''' Passed to the logger so recorded exceptions carry this control's name.
    ''' </summary>
    Private Const FILE_TAG As String = "uc_Digital_Settings"

    ''' <summary>
    ''' Set only by lvDigitals__SelectedIndexChanged. It keeps the last chosen account after the
    ''' list is cleared or reloaded, until another row is selected.
    ''' </summary>
    Private Selected_Digital_Account As PRIRELOR.Digital.Account__Detail = Nothing
    ''' <summary>
    ''' The account built at wizard step 0; its Account_UID is reused by step 1, step 2 and the
    ''' cancel button.
    ''' </summary>
    Private New_Account As PRIRELOR.Digital.Account__Detail = Nothing
    ''' <summary>
    ''' Wizard position: 0 before the account exists, 1 once the server accepted the 6510 insert and
    ''' the link was opened, 2 once the 6530 reply carried a result. ButtSwoopNext_Click branches on
    ''' it.
    ''' </summary>
    Private Swoop_Step As Integer = 0
    ''' <summary>
    ''' Set at step 0 from the admin prompt; it selects the staging account name, the staging link
    ''' in Swoop__Step2 and which Accounts record step 2 looks for.
    ''' </summary>
    Private Swoop_Is_Test As Boolean = False

#End Region
    ''' <summary>
    ''' Raised by buttAddDigital__Click when the location's contact number is not a phone number, so
    ''' the host can draw attention to that field.
    ''' </summary>
    Public Event Highlight_Contact_Number()


    ''' <summary>
    ''' Builds the control, shows the admin panel only for JobTitle 100 and subscribes to the shared
    ''' reply event.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Digitals = New List(Of PRIRELOR.Digital.Account__Detail)
        ' JobTitle 100 is the admin test used throughout: it also unmasks Tax ID, always enables
        ' Register and allows the right-click menu.
        If My_Settings.MeMe.JobTitle = 100 Then
            pObnolioAdmin.Visible = True
        Else
            pObnolioAdmin.Visible = False
        End If

        ' Every reply for every page is raised through this one event, so the handler filters by
        ' My_ID; uc_Digital_Settings_Disposed removes it again.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Reloads only when the location changes; calling again with the same ID sends nothing.
    ''' buttRefresh calls the parameterless overload to force a reload.
    ''' </summary>
    Sub Refresh_List(ByVal Loc_ID As Long, ByVal Loc_Name As String)
        If Me.Selected_Location_ID <> Loc_ID Then
            Me.Selected_Location_ID = Loc_ID
            Me.Selected_Location_Name = Loc_Name
            Refresh_List()
        End If
    End Sub
    Private Sub Refresh_List()
        ' Stays disabled until the 6500 reply re-enables it, so a second list request cannot be
        ' sent while one is outstanding.
        buttRefresh.Enabled = False
        ' The data is cleared now, but lvDigitals keeps showing the old rows until the reply runs
        ' Refresh_Digitals.
        Me.Digitals.Clear()
        ' Request 6500 carries the location ID both as the routing value and in the Long array;
        ' case 6500 parses the reply.
        PRIRELOR.WCF_Engine.SendData(6500, PRIRELOR.WCF_Engine.Sections.Location_Settings, Me.Selected_Location_ID, My_ID, {CStr(0)}, {Me.Selected_Location_ID})
    End Sub

    Private Sub buttRemoveDigital__Click(sender As Object, e As EventArgs) Handles buttRemoveDigital.Click
        ' Every path below reads the selected account, so nothing is sent without one.
        If IsNothing(Me.Selected_Digital_Account) Then
            MessageBox.Show("1st select a digital from the list.", "Delete Digital")
            Return
        End If
        ' is_TowMagic accounts are deleted at once, with no online check and no confirmation
        ' prompt.
        If Me.Selected_Digital_Account.is_TowMagic Then
            Dim lvItem As ListViewItem = If(Me.lvDigitals.SelectedItems.Count > 0, Me.lvDigitals.SelectedItems(0), Nothing)
            PRIRELOR.WCF_Engine.SendData(6520, PRIRELOR.WCF_Engine.Sections.Location_Settings, Me.Selected_Location_ID, My_ID, {My_Settings.MeMe.Display_Name}, Nothing, {Me.Selected_Digital_Account.Account_UID})
            Me.buttRemoveDigital.Enabled = False
            Return
        End If
        ' Any other account must not be online before it can be deleted.
        If Me.Selected_Digital_Account.Status = "Online" Then
            MessageBox.Show("You must log this account off before deleteing it.")
            Return
        End If
        If MessageBox.Show("Are you sure you want to delete this account?" & vbCrLf & vbCrLf &
                           "Account: " & Me.Selected_Digital_Account.Account & vbCrLf &
                           "Vendor ID:" & Me.Selected_Digital_Account.Vendor_ID,
                           "Delete Account", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            ' An offline account of this type also gets request 6625, with Option1 and its UID and
            ' location 0, sent before the 6520 delete request.
            If Me.Selected_Digital_Account.Account = "Sybevia-Swoop" Then
                If Me.Selected_Digital_Account.Status = "Offline" Then
                    PRIRELOR.WCF_Engine.SendData(6625, PRIRELOR.WCF_Engine.Sections.Location_Settings, 0, My_ID, {Me.Selected_Digital_Account.Option1}, Nothing, {Me.Selected_Digital_Account.Account_UID})
                End If
            End If

            Dim lvItem As ListViewItem = If(Me.lvDigitals.SelectedItems.Count > 0, Me.lvDigitals.SelectedItems(0), Nothing)
            ' The delete request carries the user's display name and the account UID in the Guid
            ' array. Case 6520 removes the matching entry from Digitals and re-enables the button.
            PRIRELOR.WCF_Engine.SendData(6520, PRIRELOR.WCF_Engine.Sections.Location_Settings, Me.Selected_Location_ID, My_ID, {My_Settings.MeMe.Display_Name}, Nothing, {Me.Selected_Digital_Account.Account_UID})
            Me.buttRemoveDigital.Enabled = False
        End If
    End Sub

    Private Sub buttAddDigital__Click(sender As Object, e As EventArgs) Handles buttAddDigital.Click
        ' An unknown location ends the click silently.
        Dim _Loc As PRIRELOR.Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(Me.Selected_Location_ID)
        If IsNothing(_Loc) Then
            Return
        End If

        ' The location's Contact__Motorclub must pass is_PhoneNumber before the new-account panel
        ' opens.
        If PRIRELOR.Misc.is_PhoneNumber(_Loc.Contact__Motorclub) = False Then
            RaiseEvent Highlight_Contact_Number()
            MessageBox.Show("Please provide a Phone number you would want a digital account to use.", "Add Account")
            Return
        End If

        ' Clears the previous entry so the panel starts blank; cmbClub_SelectedIndexChanged clears
        ' most of the same boxes again when a club is picked.
        cmbClub.Text = ""

        txtVendorID.Text = ""
        txtClubLocID.Text = ""
        txtTaxID.Text = ""
        txtContact_Name.Text = ""
        txtContact_Phone.Text = ""
        txtProvider_Name.Text = ""
        txtProvider_Phone.Text = ""

        ' buttDigital_Accept__Click reads this panel when the user accepts.
        pNewDigital.Visible = True
    End Sub


    ''' <summary>
    ''' Rebuilds lvDigitals from Digitals. Columns run Account, Vendor ID, created time, Status, Tax
    ''' ID, Club Loc ID, Option1, Client ID, contact name, contact phone, provider name, provider
    ''' phone and UID. The selection handler reads index 3 as Status, so this order must stay.
    ''' </summary>
    Private Sub Refresh_Digitals()
        Try
            lvDigitals.Items.Clear()
            For Each d As PRIRELOR.Digital.Account__Detail In Me.Digitals
                Dim LvItem = New ListViewItem(d.Account)
                ' The row Tag holds Account_UID, which get_Digital uses to find the account again
                ' on selection.
                LvItem.Tag = d.Account_UID

                LvItem.SubItems.Add(d.Vendor_ID)
                ' Created_On is stored in UTC and shown as local time.
                LvItem.SubItems.Add(CStr(d.Created_On.ToLocalTime))
                LvItem.SubItems.Add(d.Status)
                ' Non-admins see asterisks, but the sub-item Tag holds the real Tax ID in both
                ' branches.
                If My_Settings.MeMe.JobTitle = 100 Then
                    LvItem.SubItems.Add(d.Tax_ID).Tag = d.Tax_ID
                Else
                    LvItem.SubItems.Add("******").Tag = d.Tax_ID
                End If
                LvItem.SubItems.Add(d.Club_Loc_ID)
                LvItem.SubItems.Add(d.Option1)
                LvItem.SubItems.Add(d.Client_ID)
                LvItem.SubItems.Add(d.Contact_Name)
                LvItem.SubItems.Add(d.Contact_Phone)
                LvItem.SubItems.Add(d.Provider_Name)
                LvItem.SubItems.Add(d.Provider_Phone)
                LvItem.SubItems.Add(d.Account_UID.ToString)
                lvDigitals.Items.Add(LvItem)
            Next
        Catch ex As Exception
            ' Any exception stops the rebuild part-way; rows added before it stay in the view.
            MessageBox.Show("Refresh Digitals: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Linear search of Digitals by UID; returns Nothing when no entry matches, for example after a
    ''' reload has replaced the list.
    ''' </summary>
    Private Function get_Digital(g As Guid) As PRIRELOR.Digital.Account__Detail
        For Each d As PRIRELOR.Digital.Account__Detail In Me.Digitals
            If d.Account_UID = g Then Return d
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' An empty box turns red, takes focus and returns False; a filled box is reset to white. Only
    ''' null and empty are checked, so spaces alone count as filled. Callers chain calls with Exit
    ''' Sub, so focus lands on the first empty box in their order.
    ''' </summary>
    Private Function Check_Box(ByRef txtbox As TextBox) As Boolean
        If String.IsNullOrEmpty(txtbox.Text) Then
            txtbox.BackColor = Color.Red
            txtbox.Focus()
            Return False
        Else
            txtbox.BackColor = Color.White
            Return True
        End If
    End Function
    ''' <summary>
    ''' Validates the panel, builds a new account, asks for confirmation and sends it as request
    ''' 6510. The 6510 reply adds the server's copy to Digitals and hides the panel.
    ''' </summary>
    Private Sub buttDigital_Accept__Click(sender As Object, e As EventArgs) Handles buttDigital__Accept.Click
        Dim go_Live As Boolean = False
        Dim _Digital As New PRIRELOR.Digital.Account__Detail
        ' An MA_ID of 0 means the location has no master account, so nothing is read or sent.
        _Digital.MA_ID = PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Me.Selected_Location_ID)
        If _Digital.MA_ID = 0 Then
            MessageBox.Show("Master Account Missing Error")
            Exit Sub
        End If
        ' Defaults that the club branches below may overwrite.
        _Digital.Status = "Offline"
        _Digital.Club_Loc_ID = ""
        _Digital.Tax_ID = ""
        _Digital.Created_On = Now.ToUniversalTime
        ' The branch is chosen by exact combo text; any text that matches no branch reaches the
        ' final Else and stops.
        If cmbClub.Text = "Tow Magic" Then
            _Digital.Account = "Tow Magic"
            _Digital.Status = "Online"
            _Digital.Club_Loc_ID = ""
            _Digital.Tax_ID = ""
            _Digital.Contact_Name = Me.txtContact_Name.Text.Trim
            _Digital.Contact_Phone = Me.txtContact_Phone.Text.Trim
            _Digital.Digital_Host = "Beacon"
        ElseIf cmbClub.Text = "Sybevia" Then
            _Digital.Account = "Sybevia"
            _Digital.Status = "Unregistered"
            _Digital.Club_Loc_ID = ""
            _Digital.Tax_ID = ""
            _Digital.Contact_Name = Me.txtContact_Name.Text.Trim
            _Digital.Contact_Phone = Me.txtContact_Phone.Text.Trim
            _Digital.Digital_Host = "Pulsar"
            If Not Check_Box(Me.txtContact_Name) Then Exit Sub
            If Not Check_Box(txtContact_Phone) Then Exit Sub
            If _Digital.Contact_Name.Contains("@") = False Or _Digital.Contact_Name.Contains(".") = False Then
                MessageBox.Show("Contact Email must contain a valid email address.")
                Exit Sub
            End If
        ElseIf cmbClub.Text = "Sybevia-Swoop" Then
            _Digital.Account = "Sybevia-Swoop"
            _Digital.Status = "Unregistered"
            _Digital.Club_Loc_ID = ""
            _Digital.Tax_ID = ""
            _Digital.Contact_Name = Me.txtContact_Name.Text.Trim
            _Digital.Contact_Phone = Me.txtContact_Phone.Text.Trim
            _Digital.Digital_Host = "Pulsar"
            If Not Check_Box(Me.txtContact_Name) Then Exit Sub
            If Not Check_Box(txtContact_Phone) Then Exit Sub
            ' Same two-character test as the branch above.
            If _Digital.Contact_Name.Contains("@") = False Or _Digital.Contact_Name.Contains(".") = False Then
                MessageBox.Show("Contact Email must contain a valid email address.")
                Exit Sub
            End If
        ElseIf cmbClub.Text = "Torsarix" Then
            _Digital.Account = "Torsarix"
            _Digital.Status = "Offline"
            _Digital.Club_Loc_ID = ""
            _Digital.Tax_ID = ""
            _Digital.Digital_Host = "Pulsar"

        ElseIf cmbClub.Text = "Allied" Then
            _Digital.Account = "Allied"
            _Digital.Client_ID = "ADS"
            ' go_Live marks clubs that take the Tax ID and Club Loc ID from the boxes and need all
            ' four contact and provider fields.
            go_Live = True

        ElseIf cmbClub.Text = "Obnolio" Then
            _Digital.Account = "Obnolio"
            go_Live = True
            _Digital.Club_Loc_ID = Me.txtClubLocID.Text.Trim
            _Digital.Client_ID = "GCOAPI"
            ' The Club Loc ID is expected to contain a colon; without one the user may still
            ' continue by answering Yes.
            If _Digital.Club_Loc_ID Is Nothing OrElse _Digital.Club_Loc_ID.Contains(":") = False Then
                If MessageBox.Show("Invalid Loc ID, please contact support@dispatch.example for details. Continue?", "Add Account", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then
                    Exit Sub
                End If
            End If
        ElseIf cmbClub.Text = "Road America" Then
            _Digital.Account = "Road America"
            _Digital.Client_ID = "RDAM"
            go_Live = True

        ElseIf cmbClub.Text = "Nation Safe Drivers" Then
            _Digital.Account = "Nation Safe Drivers"
            _Digital.Client_ID = "NSD"
            _Digital.Club_Username = txtUsername.Text.Trim
            _Digital.Club_Password = txtPassword.Text.Trim
            ' Both credentials must be non-empty after trimming, or nothing is sent.
            If String.IsNullOrEmpty(_Digital.Club_Username) Or String.IsNullOrEmpty(_Digital.Club_Password) Then
                MessageBox.Show("You must enter your username and password for NSD.", "New Digital Account")
                Exit Sub
            End If
            go_Live = True

        ElseIf cmbClub.Text = "Quest" Then
            _Digital.Account = "Quest"
            _Digital.Client_ID = "QUEST"
            go_Live = True

        ElseIf cmbClub.Text = "Roadside Protect" Then
            _Digital.Account = "Roadside Protect"
            _Digital.Client_ID = "RP"
            go_Live = True

        ElseIf cmbClub.Text = "USAC" Then
            _Digital.Account = "USAC"
            _Digital.Client_ID = "USAC"
            ' All four address parts must be filled before the account can be built.
            If Not Check_Box(txtBA_Address) Then Exit Sub
            If Not Check_Box(txtBA_City) Then Exit Sub
            If Not Check_Box(txtBA_State) Then Exit Sub
            If Not Check_Box(txtBA_Zip) Then Exit Sub
            go_Live = True
            ' The parts are joined with "*", so "A", "B", "C" and "D" give "A*B*C*D". The USAC
            ' register branch later sends this string as a single field.
            _Digital.Business_Address = txtBA_Address.Text.Trim & "*" & txtBA_City.Text.Trim & "*" & txtBA_State.Text.Trim & "*" & txtBA_Zip.Text.Trim
        Else
            ' Reached when the combo is empty or holds text no branch knows.
            MessageBox.Show("You must select one of the motorclubs", "New Digital Account")
            Exit Sub
        End If

        ' For every go_Live club the status becomes "Unregistered", and the Club Loc ID and Tax ID
        ' come from the boxes whatever the branch set.
        If go_Live Then

            _Digital.Status = "Unregistered"
            _Digital.Club_Loc_ID = txtClubLocID.Text.Trim
            _Digital.Tax_ID = txtTaxID.Text.Trim

            ' Only dashes are removed before the length test, so "12-3456789" becomes "123456789"
            ' (9 characters) and passes. "12-345678" gives 8 and stops, and any inner spaces still
            ' count toward the length.
            If _Digital.Tax_ID.Replace("-", "").Trim.Length <> 9 Then
                Check_Box(txtTaxID)
                Exit Sub
            End If

        End If


        If go_Live Then
            ' go_Live accounts get the SELVATIA host and must have contact and provider names and
            ' phones.
            _Digital.Digital_Host = "SELVATIA"
            If Not Check_Box(txtContact_Name) Then Exit Sub
            If Not Check_Box(txtContact_Phone) Then Exit Sub
            If Not Check_Box(txtProvider_Name) Then Exit Sub
            If Not Check_Box(txtProvider_Phone) Then Exit Sub
        End If
        ' Every club needs a Vendor ID.
        If Not Check_Box(txtVendorID) Then Exit Sub
        _Digital.Vendor_ID = txtVendorID.Text.Trim
        ' These copy the boxes over whatever the branch set. Boxes that are disabled for a club
        ' are cleared on club change, so they give empty values.
        _Digital.Provider_Name = txtProvider_Name.Text.Trim
        _Digital.Provider_Phone = txtProvider_Phone.Text.Trim
        _Digital.Contact_Name = txtContact_Name.Text.Trim
        _Digital.Contact_Phone = txtContact_Phone.Text.Trim
        ' The UID is made here on the client, and the reply is matched by the record it returns.
        _Digital.Account_UID = Guid.NewGuid
        ' Any answer other than Yes leaves the panel open and sends nothing.
        If MessageBox.Show("Is this correct?" & vbCrLf & vbCrLf &
                           "Title: " & _Digital.Account & vbCrLf &
                           "ID: " & _Digital.Vendor_ID & vbCrLf _
                           & vbCrLf,
                           "New Digital", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then

            _Digital.Loc_ID = Me.Selected_Location_ID
            _Digital.Option1 = ""
            ' Created_On is set again so it records when the user confirmed.
            _Digital.Created_On = Now.ToUniversalTime
            ' The panel stays disabled until the 6510 reply re-enables it, which stops a duplicate
            ' submit.
            Me.pNewDigital.Enabled = False
            ' Compile_v2 turns the account into the string the server parses; the reply comes back
            ' as header 6510.
            PRIRELOR.WCF_Engine.SendData(6510, PRIRELOR.WCF_Engine.Sections.Location_Settings, _Digital.Loc_ID, My_ID, {_Digital.Compile_v2})

        End If
    End Sub
    Private Sub buttDigital_Cancel__Click(sender As Object, e As EventArgs) Handles buttDigital__Cancel.Click
        ' Only hides the panel; the entered values stay until the next Add or club change.
        pNewDigital.Visible = False
    End Sub

    '   *************************
    '   ***   Digital Stuff   ***
    '   *************************

    Private Sub lvDigitals__SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDigitals.SelectedIndexChanged
        ' The event also fires while the selection is empty during a change, so that pass is
        ' ignored.
        If Me.lvDigitals.SelectedItems.Count = 0 Then Exit Sub
        ' The row Tag holds the UID set in Refresh_Digitals.
        Me.Selected_Digital_Account = get_Digital(Me.lvDigitals.SelectedItems(0).Tag)
        ' Unregister is enabled for any selected account.
        buttUnregister.Enabled = True
        ' The index here must follow the column order built in Refresh_Digitals: 3 is Status. The
        ' other handlers read the account object instead.
        If Me.lvDigitals.SelectedItems(0).SubItems(3).Text = "Unregistered" Then
            buttRegister.Enabled = True
        Else
            buttRegister.Enabled = False
        End If
        ' Admins can always register, whatever the status.
        If My_Settings.MeMe.JobTitle = 100 Then
            buttRegister.Enabled = True
        End If
    End Sub


#Region "Button Changed Calls - Send Request"

    ''' <summary>
    ''' Forces a reload of the current location even though it has not changed.
    ''' </summary>
    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Me.Refresh_List()
    End Sub

    ''' <summary>
    ''' Sends a fixed JSON connection config to SELVATIA and reports the Boolean result. The three
    ''' other connect and disconnect buttons send the same JSON except for the Webhook value.
    ''' </summary>
    Private Sub buttConnect_Click(sender As Object, e As EventArgs) Handles buttConnect_Obnolio.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Connect("{" & vbCrLf &
                               """Webhook"": ""https://hook-backup.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("connected")
        Else
            MessageBox.Show("Negative: ")
        End If
    End Sub


    ''' <summary>
    ''' Clears the data and the view but keeps Selected_Location_ID, so a later Refresh_List with
    ''' the same ID sends no request.
    ''' </summary>
    Friend Sub Reset_Screen()
        Me.Digitals.Clear()
        lvDigitals.Items.Clear()
    End Sub

    ''' <summary>
    ''' Builds a JSON unregister body from the selected account and sends it through
    ''' SELVATIA.send_DeRegister.
    ''' </summary>
    Private Sub buttUnregister_Click(sender As Object, e As EventArgs) Handles buttUnregister.Click
        If IsNothing(Me.Selected_Digital_Account) = False Then
            'send unregistration notice
            Dim _Account = Me.Selected_Digital_Account
            ' Values are read from the account object.
            ' Only Client IDs "GCOAPI" and "RDAM" send a LocationID.
            Dim AssetCenterID As String = _Account.Club_Loc_ID
            ' For other clients the result looks like {"ClientID": "X","ContractorID":
            ' "V1","Token": "T"}, with the Token taken from Option1.
            Dim newURL As String = ""
            If _Account.Client_ID = "GCOAPI" Or _Account.Client_ID = "RDAM" Then
                newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
                newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
                newURL = newURL & """LocationID"": """ & AssetCenterID & ""","
                newURL = newURL & """Token"": """ & _Account.Option1 & """"
                newURL = "{" & newURL & "}"
            Else
                newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
                newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
                newURL = newURL & """Token"": """ & _Account.Option1 & """"
                newURL = "{" & newURL & "}"
            End If

            ' The result comes back at once as a Boolean; no reply header is involved.
            If PRIRELOR.Digital.SELVATIA.send_DeRegister(newURL) Then
                MessageBox.Show("Registration has been sent and can take up to 5 mins to complete.  Exiting Pulsar during this time does not affect registration.")
            Else
                MessageBox.Show("There was an error processing registration.")
            End If

        End If
    End Sub

    ''' <summary>
    ''' The disconnect counterpart of buttConnect_Obnolio, with the same config JSON.
    ''' </summary>
    Private Sub buttDisConnect_Obnolio_Click(sender As Object, e As EventArgs) Handles buttDisConnect_Obnolio.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Disconect("{" & vbCrLf &
                               """Webhook"": ""https://hook-backup.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("disconnected")
        Else
            MessageBox.Show("Negative: ")
        End If


    End Sub

    ''' <summary>
    ''' Test registration for any client: it sends the contact and provider details with no
    ''' LocationID and no Token.
    ''' </summary>
    Private Sub buttRegisterTest_Click(sender As Object, e As EventArgs) Handles buttRegisterTest.Click
        If IsNothing(Me.Selected_Digital_Account) = False Then
            Dim _Account = Me.Selected_Digital_Account
            Dim newURL As String = ""
            newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
            newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
            newURL = newURL & """TaxID"": """ & _Account.Tax_ID & ""","
            newURL = newURL & """ContactName"": """ & _Account.Contact_Name & ""","
            newURL = newURL & """ContactPhone"": """ & _Account.Contact_Phone & ""","
            newURL = newURL & """ProviderName"": """ & _Account.Provider_Name & ""","
            newURL = newURL & """ProviderPhone"": """ & _Account.Provider_Phone & """"
            newURL = "{" & newURL & "}"
            If PRIRELOR.Digital.SELVATIA.send_Register(newURL) Then
                MessageBox.Show("Success")
            Else
                MessageBox.Show("Error: ")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Test login: it always sends LocationID and the Option1 token, whatever the Client_ID.
    ''' </summary>
    Private Sub buttLoginTest_Click(sender As Object, e As EventArgs) Handles buttLoginTest.Click
        If IsNothing(Me.Selected_Digital_Account) = False Then
            Dim _Account = Me.Selected_Digital_Account
            Dim newURL As String = ""
            newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
            newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
            newURL = newURL & """LocationID"": """ & _Account.Club_Loc_ID & ""","
            newURL = newURL & """Token"": """ & _Account.Option1 & """"
            newURL = "{" & newURL & "}"
            If PRIRELOR.Digital.SELVATIA.send_Login(newURL) Then
                MessageBox.Show("Success")
            Else
                MessageBox.Show("Error: ")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Same body as the login test, sent through send_Logout instead.
    ''' </summary>
    Private Sub buttLogoffTest_Click(sender As Object, e As EventArgs) Handles buttLogoffTest.Click
        If IsNothing(Me.Selected_Digital_Account) = False Then
            Dim _Account = Me.Selected_Digital_Account
            Dim newURL As String = ""
            newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
            newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
            newURL = newURL & """LocationID"": """ & _Account.Club_Loc_ID & ""","
            newURL = newURL & """Token"": """ & _Account.Option1 & """"
            newURL = "{" & newURL & "}"
            If PRIRELOR.Digital.SELVATIA.send_Logout(newURL) Then
                MessageBox.Show("Success")
            Else
                MessageBox.Show("Error: ")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Registers through SELVATIA with contact, provider and Tax ID details; GCOAPI and RDAM also
    ''' send LocationID. Accounts whose Account is "Sybevia" are skipped without a message.
    ''' </summary>
    Private Sub buttRegisterNew_Click(sender As Object, e As EventArgs) Handles buttRegisterNew.Click
        If IsNothing(Me.Selected_Digital_Account) = False Then
            Dim _Account = Me.Selected_Digital_Account
            Dim AssetCenterID As String = _Account.Club_Loc_ID
            If _Account.Account <> "Sybevia" Then
                If _Account.Client_ID = "GCOAPI" Or _Account.Client_ID = "RDAM" Then
                    Dim newURL As String = ""
                    newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
                    newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
                    newURL = newURL & """LocationID"": """ & AssetCenterID & ""","
                    newURL = newURL & """TaxID"": """ & _Account.Tax_ID & ""","
                    newURL = newURL & """ContactName"": """ & _Account.Contact_Name & ""","
                    newURL = newURL & """ContactPhone"": """ & _Account.Contact_Phone & ""","
                    newURL = newURL & """ProviderName"": """ & _Account.Provider_Name & ""","
                    newURL = newURL & """ProviderPhone"": """ & _Account.Provider_Phone & """"
                    newURL = "{" & newURL & "}"

                    If PRIRELOR.Digital.SELVATIA.send_Register(newURL) Then
                        MessageBox.Show("Registration has been sent and can take up to 5 mins to complete.  Exiting Pulsar during this time does not affect registration.")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If
                Else
                    Dim newURL As String = ""
                    newURL = newURL & """ClientID"": """ & _Account.Client_ID & ""","
                    newURL = newURL & """ContractorID"": """ & _Account.Vendor_ID & ""","
                    newURL = newURL & """TaxID"": """ & _Account.Tax_ID & ""","
                    newURL = newURL & """ContactName"": """ & _Account.Contact_Name & ""","
                    newURL = newURL & """ContactPhone"": """ & _Account.Contact_Phone & ""","
                    newURL = newURL & """ProviderName"": """ & _Account.Provider_Name & ""","
                    newURL = newURL & """ProviderPhone"": """ & _Account.Provider_Phone & """"
                    newURL = "{" & newURL & "}"

                    If PRIRELOR.Digital.SELVATIA.send_Register(newURL) Then
                        MessageBox.Show("Registration has been sent and can take up to 5 mins to complete.  Exiting Pulsar during this time does not affect registration.")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                End If

            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The menu opens only on right-click, only with a row selected and only for JobTitle 100.
    ''' </summary>
    Private Sub lvDigitals_MouseUp(sender As Object, e As MouseEventArgs) Handles lvDigitals.MouseUp
        If Me.lvDigitals.SelectedItems.Count = 0 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If My_Settings.MeMe.JobTitle <> 100 Then Exit Sub
            Dim cMenu As ContextMenu
            cMenu = New ContextMenu

            ' The heading and the separators have no handler, so clicking them does nothing.
            cMenu.MenuItems.Add("Copy to Clipboard")
            cMenu.MenuItems.Add("-")
            ' All copy items share Copy_Lv_item, which picks the field by caption, so each caption
            ' must match a Case label there.
            cMenu.MenuItems.Add("Tax ID", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Club Loc ID", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Contact Name", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Contact Number", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Provider Name", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Provider Phone", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("Vendor ID", AddressOf Copy_Lv_item)
            cMenu.MenuItems.Add("-")
            ' Copies the selected account's details into the new-account panel.
            cMenu.MenuItems.Add("Fill new", AddressOf Copy_Lv_item_Fill)

            ' Shown at the mouse position relative to the list.
            cMenu.Show(sender, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Fills the contact, provider and Tax ID boxes from the selected account; Vendor ID and Club
    ''' Loc ID are not copied. cmbClub_SelectedIndexChanged clears these boxes, so the club must be
    ''' chosen before using Fill new or the values are lost.
    ''' </summary>
    Private Sub Copy_Lv_item_Fill(sender As Object, e As EventArgs)
        If IsNothing(Me.Selected_Digital_Account) Then Exit Sub
        Dim _Digital = Me.Selected_Digital_Account
        Me.txtContact_Name.Text = _Digital.Contact_Name
        Me.txtContact_Phone.Text = _Digital.Contact_Phone
        Me.txtProvider_Name.Text = _Digital.Provider_Name
        Me.txtProvider_Phone.Text = _Digital.Provider_Phone
        Me.txtTaxID.Text = _Digital.Tax_ID
    End Sub
    ''' <summary>
    ''' Clipboard.SetText throws on null or empty text, and the Catch returns quietly, so copying an
    ''' empty field just does nothing.
    ''' </summary>
    Private Sub Copy_Lv_item(sender As MenuItem, e As EventArgs)
        If IsNothing(Me.Selected_Digital_Account) Then Exit Sub
        Dim _Digital = Me.Selected_Digital_Account
        Try
            Select Case sender.Text
                Case "Tax ID"
                    Clipboard.SetText(_Digital.Tax_ID)
                Case "Club Loc ID"
                    Clipboard.SetText(_Digital.Club_Loc_ID)
                Case "Contact Name"
                    Clipboard.SetText(_Digital.Contact_Name)
                Case "Contact Number"
                    Clipboard.SetText(_Digital.Contact_Phone)
                Case "Provider Name"
                    Clipboard.SetText(_Digital.Provider_Name)
                Case "Provider Phone"
                    Clipboard.SetText(_Digital.Provider_Phone)
                Case "Vendor ID"
                    Clipboard.SetText(_Digital.Vendor_ID)
            End Select
        Catch ex As Exception
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Each club change first clears and disables the optional inputs, then enables only those the
    ''' chosen club uses in buttDigital_Accept__Click.
    ''' </summary>
    Private Sub cmbClub_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbClub.SelectedIndexChanged
        txtTaxID.Text = ""
        txtClubLocID.Text = ""
        txtContact_Name.Text = ""
        txtContact_Phone.Text = ""
        txtProvider_Name.Text = ""
        txtProvider_Phone.Text = ""
        lblExample_ClubLoc.Text = ""
        txtPassword.Enabled = False
        txtUsername.Enabled = False
        pBusiness_Address.Enabled = False
        txtBA_Address.Text = ""
        txtBA_City.Text = ""
        txtBA_State.Text = ""
        txtBA_Zip.Text = ""
        ' The Swoop panel is hidden unless its own club is picked; the 6510 reply uses its
        ' visibility to tell the two add paths apart.
        pSwoop.Visible = False

        ' This branch needs only a Vendor ID.
        If cmbClub.Text = "Tow Magic" Then
            txtVendorID.Enabled = True
            txtTaxID.Enabled = False
            txtClubLocID.Enabled = False
            txtContact_Name.Enabled = False
            txtContact_Phone.Enabled = False
            txtProvider_Name.Enabled = False
            txtProvider_Phone.Enabled = False
        ElseIf cmbClub.Text = "Obnolio" Then
            txtClubLocID.Enabled = True
            txtTaxID.Enabled = True
            txtVendorID.Enabled = True
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = True
            txtProvider_Phone.Enabled = True
            lblContactDesc.Text = " * Name And Number Of who will be taking digitals"
            lblContactName.Text = "Contact Name"
        ElseIf cmbClub.Text = "Sybevia-Swoop" Then
            ' The wizard restarts at step 0 each time this club is picked.
            Swoop_Reset()
            pSwoop.Visible = True
            pSwoop.BringToFront()
        ElseIf cmbClub.Text = "Road America" Then
            txtClubLocID.Enabled = True
            lblExample_ClubLoc.Text = "001, 002, etc.."
            txtTaxID.Enabled = True
            txtVendorID.Enabled = True
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = True
            txtProvider_Phone.Enabled = True
            lblContactDesc.Text = "*Name And Number Of who will be taking digitals"
            lblContactName.Text = "Contact Name"
        ElseIf cmbClub.Text = "Quest" Or cmbClub.Text = "Allied" Or cmbClub.Text = "Roadside Protect" Then
            txtClubLocID.Enabled = False
            txtTaxID.Enabled = True
            txtVendorID.Enabled = True
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = True
            txtProvider_Phone.Enabled = True
            lblContactDesc.Text = "*Name And Number Of who will be taking digitals"
            lblContactName.Text = "Contact Name"
        ElseIf cmbClub.Text = "Nation Safe Drivers" Then
            txtClubLocID.Enabled = False
            txtTaxID.Enabled = True
            txtVendorID.Enabled = True
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = True
            txtProvider_Phone.Enabled = True
            lblContactDesc.Text = "*Name And Number Of who will be taking digitals"
            lblContactName.Text = "Contact Name"
            ' Only this club uses a username and password.
            txtPassword.Enabled = True
            txtUsername.Enabled = True
        ElseIf cmbClub.Text = "USAC" Then
            txtClubLocID.Enabled = False
            txtTaxID.Enabled = True
            txtVendorID.Enabled = True
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = True
            txtProvider_Phone.Enabled = True
            lblContactDesc.Text = "*Name And Number Of who will be taking digitals"
            lblContactName.Text = "Contact Name"
            ' Only this club uses the business address panel.
            pBusiness_Address.Enabled = True
        ElseIf cmbClub.Text = "Sybevia" Then
            txtVendorID.Enabled = True
            txtTaxID.Enabled = False
            txtClubLocID.Enabled = False
            txtContact_Name.Enabled = True
            txtContact_Phone.Enabled = True
            txtProvider_Name.Enabled = False
            txtProvider_Phone.Enabled = False
            ' The contact name box is relabelled to hold an email, which the accept handler checks
            ' for "@" and ".".
            lblContactName.Text = "Contact Email"
            lblContactDesc.Text = "*Email and Number of who will be taking digitals"
        Else
            txtVendorID.Enabled = True
            txtTaxID.Enabled = False
            txtClubLocID.Enabled = False
            txtContact_Name.Enabled = False
            txtContact_Phone.Enabled = False
            txtProvider_Name.Enabled = False
            txtProvider_Phone.Enabled = False
        End If
    End Sub

    Private Sub uc_Digital_Settings_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Stops the shared event from calling into a disposed control, where Invoke would fail.
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub uc_Digital_Settings_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' Replies for other pages are dropped here; Invoke runs the action on the control's UI thread
    ''' and waits for it to finish.
    ''' </summary>
    Private Sub Connection__Response(r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Page_ID <> My_ID Then Exit Sub
        Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub
    Private Sub Connection__Response__Action(r As PRIRELOR.WCF_Engine.Request_Details)
        Try
            ' Replies for other sections are ignored even when the page ID matches.
            If r.Section <> PRIRELOR.WCF_Engine.Sections.Location_Settings Then Exit Sub
            Select Case r.header
                ' The reply to the 5050 request sent at wizard step 2; s1 is stored in the local
                ' Accounts data.
                Case 5050
                    'update local db
                    PRIRELOR.Accounts.Add_Update(r.s1, False)

                ' The list reply; re-enabling Refresh here ends the lock set in Refresh_List.
                Case 6500
                    Decompile_New_List(r.Results)
                    buttRefresh.Enabled = True

                ' Both add paths send 6510, so the Swoop panel's visibility decides whether the
                ' wizard or the normal panel handles the reply.
                Case 6510
                    'Result_GUID Is AccountID
                    'r.Result_to_Boolean = Is Success
                    If Me.pSwoop.Visible = True Then
                        Swoop__Step2(r.Result_to_Boolean)

                    Else

                        Me.pNewDigital.Enabled = True
                        If r.Result_to_Boolean Then
                            Dim _d As New PRIRELOR.Digital.Account__Detail
                            ' The list takes the record the server returned in s(0), not the one
                            ' built locally.
                            _d.DeCompile_v2(r.s(0).ToString)

                            If _d.Account = "Sybevia" Then _d.Club_Loc_ID = ""
                            Me.Digitals.Add(_d)
                            Refresh_Digitals()
                            pNewDigital.Visible = False
                        Else
                            MessageBox.Show("Could not insert this account at this time, please try again.", "New Digital")
                        End If

                    End If
                ' Removes the account with the returned UID. Exit For right after Remove stops the
                ' For Each from moving on over a changed list, which would throw. The delete
                ' button is re-enabled whether or not it succeeded.
                Case 6520
                    'g1 = account_uid
                    'result_boolean = success
                    Me.buttRemoveDigital.Enabled = True
                    If r.Result_to_Boolean Then
                        For Each d In Me.Digitals
                            If d.Account_UID = r.g(0) Then
                                Me.Digitals.Remove(d)
                                Exit For
                            End If
                        Next
                        Refresh_Digitals()
                    Else
                        MessageBox.Show("Could not delete this account at this time, please try again.", "Delete Digital")
                    End If

                ' An empty result means the external confirmation has not arrived yet. Next is
                ' re-enabled in both cases so the user can retry step 1.
                Case 6530
                    'swoop register response.
                    'results = swoop string
                    If r.Result_Is_Empty Then
                        MessageBox.Show("If you have followed the instructions above, Swoop has sent you an Email for confirmation.  Please open that email and click on the link.", "Register Account")
                    Else

                        Swoop_Step = 2
                        lblSwoop.Text = "Account is ready to be used"
                        buttSwoop_Cancel.Enabled = False
                        Refresh_List()
                    End If
                    buttSwoopNext.Enabled = True

            End Select
        Catch ex As Exception
            ' Exceptions are logged with this control's tag instead of being shown.
            PRIRELOR.Loggingx.Logger.Record(ex, "Connection__Response__Action", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Decompile_New_List(s As String)
        Me.Digitals.Clear()
        Dim _d As New PRIRELOR.Digital.Account__Detail
        Do While String.IsNullOrEmpty(s) = False
            _d = New PRIRELOR.Digital.Account__Detail
            _d.DeCompile_v2(s)
            Me.Digitals.Add(_d)
            PRIRELOR.Digital.RSO.set_Digital_Account(_d)
        Loop
        Refresh_Digitals()

    End Sub


    ''' <summary>
    ''' The same connect call as buttConnect_Obnolio but with the other Webhook value;
    ''' buttConnectTest sends the same JSON as this.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles buttConnectNew.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Connect("{" & vbCrLf &
                               """Webhook"": ""https://hook-primary.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("connected")
        Else
            MessageBox.Show("Negative: ")
        End If
    End Sub

    ''' <summary>
    ''' Disconnect with the same JSON as Button1_Click.
    ''' </summary>
    Private Sub buttDisconnect_v6_Click(sender As Object, e As EventArgs) Handles buttDisconnect_v6.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Disconect("{" & vbCrLf &
                               """Webhook"": ""https://hook-primary.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("disconnected")
        Else
            MessageBox.Show("Negative: ")
        End If
    End Sub

    ''' <summary>
    ''' Same JSON and call as Button1_Click.
    ''' </summary>
    Private Sub buttConnectTest_Click(sender As Object, e As EventArgs) Handles buttConnectTest.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Connect("{" & vbCrLf &
                               """Webhook"": ""https://hook-primary.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("connected")
        Else
            MessageBox.Show("Negative: ")
        End If
    End Sub

    ''' <summary>
    ''' Same JSON and call as buttDisconnect_v6_Click.
    ''' </summary>
    Private Sub buttDisconnectTest_Click(sender As Object, e As EventArgs) Handles buttDisconnectTest.Click
        Dim b As Boolean = PRIRELOR.Digital.SELVATIA.send_Disconect("{" & vbCrLf &
                               """Webhook"": ""https://hook-primary.example/catcher.aspx""," & vbCrLf &
                               """RetryCount"": 10," & vbCrLf &
                               """RetryInterval"": 30," & vbCrLf &
                               """HeartbeatInterval"": 120," & vbCrLf &
                               """EscalateMethod"": ""voice""," & vbCrLf &
                               """EscalatePhoneNumber"": ""5550100000""" & vbCrLf &
                               "}")
        If b = True Then
            MsgBox("disconnected")
        Else
            MessageBox.Show("Negative: ")
        End If
    End Sub


    ''' <summary>
    ''' Handles both wizard boxes; Next is enabled only while the email and the phone number are
    ''' both valid. Step 0 checks them again.
    ''' </summary>
    Private Sub TxtEmailAddress_TextChanged(sender As Object, e As EventArgs) Handles txtSwoop_EmailAddress.TextChanged, txtSwoopContact.TextChanged
        If PRIRELOR.Misc.is_Email(txtSwoop_EmailAddress.Text.Trim) AndAlso PRIRELOR.Misc.is_PhoneNumber(txtSwoopContact.Text.Trim) Then
            buttSwoopNext.Enabled = True
        Else
            buttSwoopNext.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Opens whatever link is in the Tag; Swoop_Reset and Swoop__Step2 set it.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSwoop.LinkClicked
        System.Diagnostics.Process.Start(llSwoop.Tag)
    End Sub

    ''' <summary>
    ''' Three-step wizard keyed on Swoop_Step. Step 0 creates the account with 6510, step 1 asks the
    ''' server for the result with 6530, and step 2 closes the wizard and makes sure a matching
    ''' Accounts record exists.
    ''' </summary>
    Private Sub ButtSwoopNext_Click(sender As Object, e As EventArgs) Handles buttSwoopNext.Click
        If Me.Swoop_Step = 0 Then
            Dim Swoop As New PRIRELOR.Digital.Account__Detail
            ' A location with no master account cannot start the wizard.
            Swoop.MA_ID = PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Me.Selected_Location_ID)
            If Swoop.MA_ID = 0 Then
                MessageBox.Show("Missing Master Account Error")
                Exit Sub
            End If
            Swoop.Club_Loc_ID = ""
            Swoop.Tax_ID = ""
            Swoop.Created_On = Now.ToUniversalTime

            ' Non-admins always create the production account; only admins are asked about a test
            ' account.
            Me.Swoop_Is_Test = False
            Swoop.Account = "Sybevia-Swoop"
            If My_Settings.is_Admin Then
                'admin
                If MessageBox.Show("Admin Question, is this a test account?", "New Swoop", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Me.Swoop_Is_Test = True
                    Swoop.Account = "Sybevia-Swoop.STAGING"
                Else
                    Me.Swoop_Is_Test = False
                    Swoop.Account = "Sybevia-Swoop"
                End If

            End If
            Swoop.Status = "Unregistered"
            Swoop.Club_Loc_ID = ""
            Swoop.Tax_ID = ""
            Swoop.Contact_Name = ""
            Swoop.Email_Address = Me.txtSwoop_EmailAddress.Text.Trim
            ' The phone number is cleaned first, and the cleaned value is what gets validated and
            ' stored.
            Swoop.Contact_Phone = PRIRELOR.Misc.PhoneNumber_Clean(Me.txtSwoopContact.Text.Trim)
            Swoop.Digital_Host = "Pulsar"
            ' A second email check, this time through mod_General.Is_Email.
            If mod_General.Is_Email(Swoop.Email_Address) = False Then
                MessageBox.Show("Contact Email must contain a valid email address.")
                Exit Sub
            End If
            If PRIRELOR.Misc.is_PhoneNumber(Swoop.Contact_Phone) = False Then
                MessageBox.Show("Contact Number must contain a valid phone number.")
                Exit Sub
            End If
            ' Contact_Name was set to "" above, so Vendor_ID is empty.
            Swoop.Vendor_ID = Swoop.Contact_Name
            Swoop.Account_UID = Guid.NewGuid
            Swoop.Loc_ID = Me.Selected_Location_ID
            Swoop.Option1 = ""
            Swoop.Option2 = ""
            Swoop.Created_On = Now.ToUniversalTime

            ' Next and the club combo stay locked until the reply; Swoop_Close unlocks the combo.
            Me.buttSwoopNext.Enabled = False
            Me.New_Account = Swoop
            Me.cmbClub.Enabled = False

            ' The reply to this returns as 6510 and, because pSwoop is visible, goes to
            ' Swoop__Step2.
            PRIRELOR.WCF_Engine.SendData(6510, PRIRELOR.WCF_Engine.Sections.Location_Settings, Swoop.Loc_ID, My_ID, {Swoop.Compile_v2})
            Exit Sub

        ElseIf Me.Swoop_Step = 1 Then
            Me.buttSwoopNext.Enabled = False
            PRIRELOR.WCF_Engine.SendData(6530, PRIRELOR.WCF_Engine.Sections.Location_Settings, 0, My_ID, Nothing, Nothing, {Me.New_Account.Account_UID})
            Exit Sub
        ElseIf Me.Swoop_Step = 2 Then
            ' The wizard is closed first; the sites form opens only if the RSO lookup finds the
            ' account loaded by the reload at step 1.
            Swoop_Close()
            Dim _Account = PRIRELOR.Digital.RSO.get_Digital_Account(Me.New_Account.Account_UID)
            If IsNothing(_Account) = False Then
                Dim f = New frm_Swoop_Sites(_Account) With {.Visible = True}
                f.BringToFront()
            End If

            Dim _Sybevia As PRIRELOR.Accountsx.Account__Detail
            ' The record name depends on the test flag chosen at step 0.
            If Me.Swoop_Is_Test Then
                _Sybevia = PRIRELOR.Accounts.Get_Account(Me.New_Account.Loc_ID, "Sybevia-Swoop.STAGING")
            Else
                _Sybevia = PRIRELOR.Accounts.Get_Account(Me.New_Account.Loc_ID, "Sybevia-Swoop")
            End If
            ' Only when no record exists, a new one is made, copying fields from the location's
            ' "Sybevia" record if there is one. It then gets a fresh UID and ID, the location and
            ' its name, and is sent as 5050; that reply stores it locally.
            If IsNothing(_Sybevia) Then
                _Sybevia = New PRIRELOR.Accountsx.Account__Detail
                Dim AgereForm = PRIRELOR.Accounts.Get_Account(Me.New_Account.Loc_ID, "Sybevia")
                If Not IsNothing(AgereForm) Then
                    _Sybevia.DeCompile_v5(AgereForm.Compile_v5)
                End If
                With _Sybevia
                    .UID = Guid.NewGuid
                    .Acc_ID = PRIRELOR.Misc.Get_Special_ID
                    .Loc_ID = Me.New_Account.Loc_ID
                    If Me.Swoop_Is_Test = True Then
                        .Account_Name = "Sybevia-Swoop.STAGING"
                    Else
                        .Account_Name = "Sybevia-Swoop"
                    End If
                End With
                PRIRELOR.WCF_Engine.SendData(5050, PRIRELOR.WCF_Engine.Sections.Location_Settings, _Sybevia.Loc_ID, My_ID, {_Sybevia.Compile_v5})
            End If

        End If


    End Sub

    ''' <summary>
    ''' Advances the wizard to step 1 after a successful 6510 insert; does nothing when wasSuccess
    ''' is False.
    ''' </summary>
    Private Sub Swoop__Step2(wasSuccess As Boolean)
        If wasSuccess Then
            buttSwoopNext.Enabled = True
            ' The email and phone are locked because the account now exists with them.
            Me.Swoop_Step = 1
            Me.txtSwoop_EmailAddress.Enabled = False
            Me.txtSwoopContact.Enabled = False
            Me.llSwoop.Text = "Registration Webpage"
            If Me.Swoop_Is_Test Then
                ' Both links end with the new Account_UID; the test flag chooses the variant.
                llSwoop.Tag = "https://staging.joinswoop.com/auth/partner?client_id=YOUR_SWOOP_STAGING_CLIENT_ID&redirect_uri=https://swoop-staging.example/swoop.ashx?vid=" & Me.New_Account.Account_UID.ToString
            Else
                llSwoop.Tag = "https://app.joinswoop.com/auth/partner?client_id=YOUR_SWOOP_CLIENT_ID&redirect_uri=https://swoop-callback.example/swoop.ashx?vid=" & Me.New_Account.Account_UID.ToString
            End If
            lblSwoop.Text = "Please click on the link below to connect your Swoop Account to Pulsar."
            llSwoop.Visible = True

            ' Opens the link at once; the link label stays visible so the user can open it again.
            System.Diagnostics.Process.Start(llSwoop.Tag)
        End If
    End Sub

    ''' <summary>
    ''' At step 1 the account already exists on the server, so it is deleted with 6520. At step 0
    ''' nothing was created, and at step 2 the cancel button is disabled.
    ''' </summary>
    Private Sub ButtSwoop_Cancel_Click(sender As Object, e As EventArgs) Handles buttSwoop_Cancel.Click
        If Me.Swoop_Step = 1 Then
            PRIRELOR.WCF_Engine.SendData(6520, PRIRELOR.WCF_Engine.Sections.Location_Settings, Me.Selected_Location_ID, My_ID, {My_Settings.MeMe.Display_Name}, Nothing, {Me.New_Account.Account_UID})
        End If
        Swoop_Close()
    End Sub
    ''' <summary>
    ''' Hides the new-account panel, unlocks and clears the club combo, and returns the wizard to
    ''' step 0.
    ''' </summary>
    Private Sub Swoop_Close()
        pNewDigital.Visible = False
        Me.cmbClub.Text = ""
        Me.cmbClub.Enabled = True
        Swoop_Reset()
    End Sub
    ''' <summary>
    ''' Puts every wizard control back to its step 0 state.
    ''' </summary>
    Private Sub Swoop_Reset()
        Swoop_Step = 0
        buttSwoopNext.Text = "Next"
        txtSwoop_EmailAddress.Enabled = True
        txtSwoopContact.Enabled = True
        lblSwoop.Text = "Please enter the email address associated with your Swoop account."
        llSwoop.Text = "Swoop Webpage"
        llSwoop.Tag = "https://joinswoop.com"
        llSwoop.Visible = False
        buttSwoop_Cancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Builds a packet by joining fields with a splitter string, placing it after every field
    ''' including the last. It sends the packet with a code chosen by Client_ID, then shows the
    ''' sBool result. Accounts named "Sybevia" and unknown Client_IDs send nothing.
    ''' </summary>
    Private Async Sub buttRegister__Click(sender As Object, e As EventArgs) Handles buttRegister.Click
        If Not (IsNothing(Me.Selected_Digital_Account)) Then
            Dim _Account = Me.Selected_Digital_Account
            If _Account.Account <> "Sybevia" Then
                If _Account.Client_ID = "RFS" Then
                    Dim newURL As String = ""
                    Dim splitter As String = "*Ak33%"
                    newURL = newURL & "RFS" & splitter
                    newURL = newURL & "RFS12345" & splitter
                    newURL = newURL & "11-1100110" & splitter
                    newURL = newURL & "Jordan" & splitter
                    newURL = newURL & "555-010-0000" & splitter
                    newURL = newURL & "Jordan" & splitter
                    newURL = newURL & "555-010-0000" & splitter
                    Dim s As String = Await PRIRELOR.Outbound.Actions.send_PacketAsync(12000, {newURL, CStr(False)})
                    If sBool(s) Then
                        MessageBox.Show("Registration Complete")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                ElseIf _Account.Client_ID = "USAC" Then
                    Dim newURL As String = ""
                    Dim splitter As String = "*Ak33%"
                    newURL = newURL & _Account.Client_ID & splitter
                    newURL = newURL & _Account.Vendor_ID & splitter
                    newURL = newURL & _Account.Tax_ID & splitter
                    newURL = newURL & _Account.Contact_Name & splitter
                    newURL = newURL & _Account.Contact_Phone & splitter
                    newURL = newURL & _Account.Provider_Name & splitter
                    newURL = newURL & _Account.Provider_Phone & splitter
                    newURL = newURL & _Account.Business_Address & splitter

                    Dim s As String = Await PRIRELOR.Outbound.Actions.send_PacketAsync(12020, {newURL, CStr(False)})
                    If sBool(s) Then
                        MessageBox.Show("Registration Complete")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                ElseIf _Account.Client_ID = "GCO" Or _Account.Client_ID = "ALLS" Or _Account.Client_ID = "QUEST" Or _Account.Client_ID = "ADS" Or _Account.Client_ID = "RP" Then
                    Dim newURL As String = ""
                    Dim splitter As String = "*Ak33%"
                    newURL = newURL & _Account.Client_ID & splitter
                    newURL = newURL & _Account.Vendor_ID & splitter
                    newURL = newURL & _Account.Club_Loc_ID & splitter
                    newURL = newURL & _Account.Tax_ID & splitter
                    newURL = newURL & _Account.Contact_Name & splitter
                    newURL = newURL & _Account.Contact_Phone & splitter
                    newURL = newURL & _Account.Provider_Name & splitter
                    newURL = newURL & _Account.Provider_Phone & splitter
                    Dim s As String = Await PRIRELOR.Outbound.Actions.send_PacketAsync(12000, {newURL, CStr(False)})
                    If sBool(s) Then
                        MessageBox.Show("Registration Complete")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                ElseIf _Account.Client_ID = "NSD" Then
                    Dim newURL As String = ""
                    Dim splitter As String = "*Ak33%"
                    newURL = newURL & _Account.Client_ID & splitter
                    newURL = newURL & _Account.Vendor_ID & splitter
                    newURL = newURL & _Account.Tax_ID & splitter
                    newURL = newURL & _Account.Contact_Name & splitter
                    newURL = newURL & _Account.Contact_Phone & splitter
                    newURL = newURL & _Account.Provider_Name & splitter
                    newURL = newURL & _Account.Provider_Phone & splitter
                    newURL = newURL & _Account.Club_Username & splitter
                    newURL = newURL & _Account.Club_Password & splitter

                    Dim s As String = Await PRIRELOR.Outbound.Actions.send_PacketAsync(12010, {newURL, CStr(False)})
                    If sBool(s) Then
                        MessageBox.Show("Registration Complete")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                ElseIf _Account.Client_ID = "GCOAPI" Or _Account.Client_ID = "RDAM" Then
                    If _Account.Client_ID = "GCOAPI" Then
                        If Not _Account.Club_Loc_ID.Contains(":") Then
                            MessageBox.Show("Registration has been sent and can take up to 24 hours to complete.  Exiting Pulsar during this time does not affect registration.")
                            Exit Sub
                        End If
                    End If

                    ' The same field order and code 12000 as the group above.
                    Dim newURL As String = ""
                    Dim splitter As String = "*Ak33%"
                    newURL = newURL & _Account.Client_ID & splitter
                    newURL = newURL & _Account.Vendor_ID & splitter
                    newURL = newURL & _Account.Club_Loc_ID & splitter
                    newURL = newURL & _Account.Tax_ID & splitter
                    newURL = newURL & _Account.Contact_Name & splitter
                    newURL = newURL & _Account.Contact_Phone & splitter
                    newURL = newURL & _Account.Provider_Name & splitter
                    newURL = newURL & _Account.Provider_Phone & splitter

                    Dim s As String = Await PRIRELOR.Outbound.Actions.send_PacketAsync(12000, {newURL, CStr(False)})
                    If sBool(s) Then
                        MessageBox.Show("Registration Complete")
                    Else
                        MessageBox.Show("There was an error processing registration.")
                    End If

                End If
            End If
        End If
    End Sub

End Class
