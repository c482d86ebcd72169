' Event handlers of the call screen form for discounts, quote and navigation closes, locksmith
' price checks, referral changes, event log views, edits to a stored call, and customer email or
' text requests. Most handlers read form fields and update shared form state such as
' Selected_Location, Selected_Call, Discount__Viewing and Screen_Detail. They then send a packet
' through TCP_Con or WCF_Engine, or redraw through Refresh__Screen. User prompts go through
' mPrompt and pMsgbox, which in PAD_D mode forward the text to PAD_D__Controller and answer Yes
' without showing a dialog. Email and text requests run on worker threads that reach the form only
' through Invoke and report back through Finished or Failed handlers.
Imports System.Threading
Imports WelroTra.PRIRELOR.Location
Imports System.Reflection
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the result of a discount lookup as a compiled string. An empty string and a string
    ''' that fails to decode both reset Discount__Viewing to a fresh record. Apply is enabled only
    ''' when the decoded record has an AutoNum above zero.
    ''' </summary>
    Private Sub Discount_Lookup__Finished(s As String)
        If s <> "" Then

            Try
                Discount__Viewing = New strucDiscount_Promotions
                Discount__Viewing.DeCompile(s)

                txtDiscountInfo.Text = Discount__Viewing.Description
                buttApplyDiscount.Enabled = Discount__Viewing.AutoNum > 0

            Catch ex As Exception
                txtDiscountInfo.Text = "No Discount Found"
                Discount__Viewing = New strucDiscount_Promotions
                buttApplyDiscount.Enabled = False

            End Try
        Else
            txtDiscountInfo.Text = "No Discount Found"
            Discount__Viewing = New strucDiscount_Promotions
            buttApplyDiscount.Enabled = Discount__Viewing.AutoNum > 0
        End If

        ' The lookup button is restored on every path, so another lookup can always be started
        ' after a result arrives.
        buttCheckDiscount.Enabled = True
        buttCheckDiscount.Text = "Lookup Discount"

    End Sub
    Private Sub buttApplyDiscount_Click(sender As Object, e As EventArgs) Handles buttApplyDiscount.Click
        ' The button caption holds the toggle state. "Remove Discount" means a discount is
        ' applied, so clicking clears Discount__Selected with AutoNum 0. Any other caption copies
        ' the viewed discount into the selection.
        If buttApplyDiscount.Text = "Remove Discount" Then
            Discount__Selected = New strucDiscount_Promotions
            Discount__Selected.AutoNum = 0
            buttApplyDiscount.Text = "Apply Discount"
        Else
            Discount__Selected = Discount__Viewing
            buttApplyDiscount.Text = "Remove Discount"
        End If

        ' The screen is redrawn so that pricing reflects the discount just applied or removed.
        Refresh__Screen()
    End Sub
    Private Sub txtEdit_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        gxEventLog.Visible = True
        gxEventLog.Focus()

    End Sub
    Private Sub txtEdit_TextChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub gxEventLog_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxEventLog.FormattingRow
    End Sub
    Private Sub gxEventLog_MouseDown(sender As Object, e As MouseEventArgs) Handles gxEventLog.MouseDown
    End Sub
    Private Sub buttQuote_NoArea_Click(sender As Object, e As EventArgs) Handles buttQuote_NoArea.Click
        ' The area text box pre-fills the prompt. An empty or cancelled answer trims to "" and
        ' stops here before anything is changed.
        Dim strAreaName As String = InputBox("Please enter the name of the area you could not find", "No Area Quote", txtArea.Text.Trim).Trim
        If strAreaName = "" Then Exit Sub

        ' For that dispatch center the notice offers only OK and does not exit, so the quote is
        ' still closed below. Every other center must answer Yes to continue.
        If My_Settings.MeMe.Dispatch_Center = "JalroTix" Then
            Call mPrompt("Please transfer this call to BRIVEVIK by xyz.", "Transfer Call", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        Else
            If mPrompt("Are you sure you want to close this call as a ""Unknown Area Quote""?" & vbCrLf & vbCrLf & strAreaName, "Close Quote", MessageBoxButtons.YesNoCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Exit Sub
        End If

        txtArea.Text = strAreaName

        If Screen_Detail.Current_Task = "" Then Screen_Detail.Current_Task = ""

        ' The form closes only when the quoted close reports success. On failure the screen stays
        ' open with the typed area name already in txtArea.
        If Other__Close_Quoted(9, "", "") = True Then
            Call Me.Close()
        End If

    End Sub
    Private Sub buttQuoteRequestPhone_Click(sender As Object, e As EventArgs) Handles buttQuoteRequestPhone.Click
        ' A title of "UNKNOWN" is how this handler detects that no location has been chosen.
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If


        If pMsgbox("Close call as a Request Phone Call Quote, Are you sure?", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub

        If Other__Close_Quoted(11, "", "") = True Then
            Call Me.Close()
        End If

    End Sub
    Private Sub buttLookup_Click(sender As Object, e As EventArgs) Handles buttLookup.Click
    End Sub
    Private Sub WebBrowser1_DocumentTitleChanged(sender As Object, e As EventArgs) Handles WebBrowser1.DocumentTitleChanged
        ' The page title is expected to be "lat,lon". Titles without a comma are ignored. Cut's
        ' result becomes the latitude and sData afterwards becomes the longitude, so these two
        ' lines must stay in this order.
        Dim sData As String = sender.DocumentTitle
        If sData.Contains(",") Then
            Mapped_GPS__Lat = sDecimal(Cut(sData, ","))
            Mapped_GPS__Lon = sDecimal(sData)
        End If
    End Sub
    ''' <summary>
    ''' Bound to all three radio buttons, so it also runs for the button being unchecked. Every
    ''' prefix is stripped first, which keeps prefixes from stacking. For example, "ETA Request
    ''' John" becomes "John" and then, with Cancellation checked, "Cancellation John".
    ''' </summary>
    Private Sub rbETAReq_CheckedChanged(sender As Object, e As EventArgs) Handles rbCancellation.CheckedChanged, rbUpdateInformation.CheckedChanged, rbETAReq.CheckedChanged
        txtCusName.Text = txtCusName.Text.Replace("ETA Request", "").Trim

        txtAddress.Text = txtAddress.Text.Replace("ETA Request", "").Trim

        txtCusName.Text = txtCusName.Text.Replace("Cancellation", "").Trim
        txtAddress.Text = txtAddress.Text.Replace("Cancellation", "").Trim

        txtCusName.Text = txtCusName.Text.Replace("Updated Info", "").Trim
        txtAddress.Text = txtAddress.Text.Replace("Updated Info", "").Trim
        If rbETAReq.Checked = True Then

            If txtCusName.Text.Contains("ETA Request") = False Then txtCusName.Text = ("ETA Request " & txtCusName.Text).Trim
            If txtAddress.Text.Contains("ETA Request") = False Then txtAddress.Text = ("ETA Request " & txtAddress.Text).Trim

            buttSubmit_Misc.Text = "Submit ETA Request"
        ElseIf rbCancellation.Checked = True Then
            If txtCusName.Text.Contains("Cancellation") = False Then txtCusName.Text = ("Cancellation " & txtCusName.Text).Trim
            If txtAddress.Text.Contains("Cancellation") = False Then txtAddress.Text = ("Cancellation " & txtAddress.Text).Trim
            buttSubmit_Misc.Text = "Submit Cancellation"
        ElseIf rbUpdateInformation.Checked = True Then

            If txtCusName.Text.Contains("Updated Info") = False Then txtCusName.Text = ("Updated Info " & txtCusName.Text).Trim
            If txtAddress.Text.Contains("Updated Info") = False Then txtAddress.Text = ("Updated Info " & txtAddress.Text).Trim

            buttSubmit_Misc.Text = "Submit Updated Info"
        End If

        buttSubmit_Misc.Enabled = True
    End Sub
    ''' <summary>
    ''' MessageBox wrapper. In PAD_D mode the title and body go to the controller, send errors are
    ''' swallowed, and Yes is returned, so every confirmation passes without a dialog.
    ''' </summary>
    Private Function mPrompt(sBody As String, Optional sTitle As String = "", Optional mButtons As MessageBoxButtons = MessageBoxButtons.OK, Optional mIcon As MessageBoxIcon = MessageBoxIcon.None, Optional defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        If Is_PAD_D = True Then
            Try
                PAD_D__Controller.Msg_From_Client(sTitle & ": " & sBody)
            Catch ex As Exception

            End Try
            Return DialogResult.Yes


        Else
            ' The LiveNotes and map windows drop TopMost so they cannot cover the dialog.
            ' Afterwards they are set back to TopMost whatever their earlier state was.
            If IsNothing(LiveNotes) = False Then LiveNotes.TopMost = False
            If IsNothing(Lookup_Map) = False Then Lookup_Map.TopMost = False

            Dim sResponse = MessageBox.Show(sBody, sTitle, mButtons, mIcon, defaultButton)

            If IsNothing(LiveNotes) = False Then LiveNotes.TopMost = True
            If IsNothing(Lookup_Map) = False Then Lookup_Map.TopMost = True

            Return sResponse
        End If

    End Function
    ''' <summary>
    ''' Same pattern as mPrompt, but built on MsgBox and MsgBoxStyle. In PAD_D mode it forwards the
    ''' text and returns Yes.
    ''' </summary>
    Private Function pMsgbox(sBody As String, Optional mstyle As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional title As String = "") As MsgBoxResult
        If Is_PAD_D = True Then
            Try
                PAD_D__Controller.Msg_From_Client(title & ": " & sBody)
            Catch ex As Exception

            End Try

        End If
        If Is_PAD_D = True Then
            Return MsgBoxResult.Yes
        Else

            If IsNothing(LiveNotes) = False Then LiveNotes.TopMost = False
            If IsNothing(Lookup_Map) = False Then Lookup_Map.TopMost = False

            Dim nn = MsgBox(sBody, mstyle, title)

            If IsNothing(LiveNotes) = False Then LiveNotes.TopMost = True
            If IsNothing(Lookup_Map) = False Then Lookup_Map.TopMost = True

            Return nn
        End If
    End Function

    Private Sub buttCloseNav_Click(sender As Object, e As EventArgs) Handles buttCloseNav.Click
        ' Starts from a snapshot of the screen's fields and marks it as a navigation task. Any
        ' address containing "Referral" is blanked before the call is sent.
        Dim sCallData As Call_old__Detail = Other__Get_Screen()
        sCallData.Call_Type = sThe_CallType
        sCallData.Task = "Nav"
        If sCallData.Address.IndexOf("Referral") > -1 Then sCallData.Address = ""

        ' The selector is the constant 1, so only the first case runs and the NAV note is always
        ' appended.
        Select Case 1
            Case 1
                sCallData.Extra_Notes &= " (NAV-Update Info)"
            Case 2
        End Select


        sCallData.Status = Pulsar_Call_Screen.Call_Status.Nav


        ' The compiled call is sent with the "02012" prefix. The local reference is cleared once
        ' it has been sent.
        TCP_Con.Send_Data("02012" & CallInfo_Compile__v1(sCallData))
        sCallData = Nothing


        If mPrompt("Navigate has been recorded, Close Screen?", "Complete Nav", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            ' Let_This_Close is set before Close() so it is already true when closing begins.
            Let_This_Close = True
            Me.Close()
        Else
            ' If the screen stays open, the time tracker restarts and the nav grid is disabled,
            ' which keeps the same navigation from being picked again.
            Time_Tracker = Now
            txtArea.Focus()
            gxNav.Enabled = False

        End If
    End Sub
    Private Sub gxNav_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxNav.FormattingRow
    End Sub
    Private Sub gxNav_MouseUp(sender As Object, e As MouseEventArgs) Handles gxNav.MouseUp
    End Sub
    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Refresh__Special_Screen()

    End Sub
    Private Sub cmbSwitchLock_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSwitchLock.SelectedIndexChanged
        If cmbSwitchLock.Text <> "" Then
            ' The location is looked up by the combo text. Area_Selected runs only when a location
            ' is found, so unknown text leaves the screen unchanged.
            Selected_Location = Locations.Get_Location(cmbSwitchLock.Text)
            If IsNothing(Selected_Location) = False Then Area_Selected(True)
        End If


    End Sub

    Private Sub Digital_Screen()
        ' Opens a new frm_RSO window. No reference to it is kept on this form.
        Dim frmDigital As New frm_RSO
        frmDigital.Visible = True
    End Sub
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
    End Sub
    Private Sub gxSearch_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSearch.FormattingRow
    End Sub
    Private Sub gxSearch_SelectionChanged(sender As Object, e As EventArgs) Handles gxSearch.SelectionChanged
        ' Reads the Area and Location cells of the first selected row. Refresh__AddEnable runs
        ' before the location check, so it runs even when the lookup fails.
        If gxSearch.SelectedItems.Count = 0 Then Exit Sub
        Dim sArea As String = gxSearch.SelectedItems(0).GetRow.Cells("Area").Text
        Dim sLoc As String = gxSearch.SelectedItems(0).GetRow.Cells("Location").Text
        Refresh__AddEnable()

        Selected_Location = Locations.Get_Location(sLoc)
        If IsNothing(Selected_Location) = True Then Exit Sub
        ' txtArea and Area_Selected change only after the sub-area matching the row's area title
        ' is selected on the location.
        If Select_Sub_Area__From_Loc__By_Title(sArea) = True Then
            txtArea.Text = sArea
            Area_Selected(True)
        End If
    End Sub
    Private Sub buttFill_Click(sender As Object, e As EventArgs) Handles buttFill.Click
        If gxETACalls.SelectedItems.Count = 0 Then Exit Sub

        ' Each field is filled from the selected ETA call only when it is empty or holds just a
        ' prefix. For example, "ETA Request" becomes "ETA Request Jane Doe", while a typed name is
        ' kept.
        If txtCusName.Text = "" Or txtCusName.Text.Trim = "ETA Request" Or txtCusName.Text.Trim = "Cancellation" Or txtCusName.Text.Trim = "Updated Info" Then txtCusName.Text = txtCusName.Text.Trim & " " & gxETACalls.SelectedItems(0).GetRow.Cells("Customer Name").Text
        If txtAddress.Text = "" Or txtAddress.Text.Trim = "ETA Request" Or txtAddress.Text.Trim = "Cancellation" Or txtAddress.Text.Trim = "Updated Info" Then txtAddress.Text = txtAddress.Text.Trim & " " & gxETACalls.SelectedItems(0).GetRow.Cells("Address").Text
        If txtCallBack.Text = "" Then txtCallBack.Text = gxETACalls.SelectedItems(0).GetRow.Cells("CallBack").Text
        If txtExtra.Text = "" Then txtExtra.Text &= gxETACalls.SelectedItems(0).GetRow.Cells("Task").Text
    End Sub
    Private Sub gxETACalls_SelectionChanged(sender As Object, e As EventArgs) Handles gxETACalls.SelectionChanged
        ' Both buttons follow the selection. Their click handlers still check the count, because
        ' the grid may change after this runs.
        buttFill.Enabled = gxETACalls.SelectedItems.Count > 0
        buttEventLog.Enabled = gxETACalls.SelectedItems.Count > 0
    End Sub
    Private Sub buttEventLog_Click(sender As Object, e As EventArgs) Handles buttEventLog.Click
        If gxETACalls.SelectedItems.Count = 0 Then Exit Sub
        ' The tracker ID is taken from the row's TID cell before Refresh_EventLog runs, so the log
        ' loaded is that call's log and not the current one.
        Screen_Detail.CallInfo.Call_ID_Tracker = sLong(gxETACalls.SelectedItems(0).GetRow.Cells("TID").Text)
        Refresh_EventLog(False)


        tcView.SelectedTab = tpEventlog
    End Sub
    Private Sub buttEventLog2_Click(sender As Object, e As EventArgs) Handles buttEventLog2.Click
        If gxNav.SelectedItems.Count = 0 Then Exit Sub
        Screen_Detail.CallInfo.Call_ID_Tracker = sLong(gxNav.SelectedItems(0).GetRow.Cells("TID").Text)

        Refresh_EventLog(False)


        tcView.SelectedTab = tpEventlog
    End Sub
    Private Sub gxNav_SelectionChanged(sender As Object, e As EventArgs) Handles gxNav.SelectionChanged

        ' Enabled on any selection change, even when the selection is cleared. buttEventLog2_Click
        ' guards against an empty selection.
        buttEventLog2.Enabled = True
    End Sub

    Private Sub lvCommonLocList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCommonLocList.SelectedIndexChanged

    End Sub

    Private Sub txtPO_TextChanged(sender As Object, e As EventArgs) Handles txtPO.TextChanged

    End Sub


    Private Sub buttCheckPrice_Click(sender As Object, e As EventArgs) Handles buttCheckPrice.Click
        ' With no location selected there is nothing to price against.
        If IsNothing(Selected_Location) = True Then Exit Sub

        ' Locations with automatic services are priced by Refresh__Screen, so the manual lookup is
        ' skipped for them.
        If Selected_Location.Setting_Read(Loc_Settings.LS_Auto__Enable_Services) = True Then
            Refresh__Screen()
            Exit Sub
        End If

        ' A model combo that is not light green counts as an unconfirmed model, and no price is
        ' quoted for it.
        If cmbModel.BackColor <> Color.LightGreen Then
            txtLSPrice.Text = "Locksmith Inspection Required"
            txtBreakdown.Text = ""
            buttApplyPrice.Enabled = False
            Exit Sub
        End If
        ' Disabled for the duration of the lookup. It is re-enabled after the Try block on every
        ' path, including errors and no match.
        buttCheckPrice.Enabled = False

        Try
            Dim Model_Selected As WelroTra.PRIRELOR.MM.Model__Detail
            Dim s_Model = cmbModel.Text
            ' A suffix after "--" is dropped before matching. For example, "Civic -- 2 Door"
            ' becomes "Civic".
            If s_Model.Contains("--") Then s_Model = s_Model.Substring(0, s_Model.IndexOf("--")).Trim
            For Each Model In IDSS.MM.Mgr.LSModels
                If Model.Make.Name = cmbMake.Text AndAlso Model.Name = s_Model Then
                    Model_Selected = Model
                    GoTo Passed
                End If
            Next

            ' Reached only when no model matches both make and model name. Exit Try skips the
            ' pricing, so Model_Selected is never used unset.
            Exit Try
Passed:

            ' s_Model is reused here to hold the pricing result. Empty means no price exists for
            ' this location's pricing codes, make, model and year.
            s_Model = IDSS.Locksmith_Pricing.Lookup(sLong(Selected_Location.LS_Pricing_Codes), Model_Selected.Make.MyID, Model_Selected.MyID, sInt(txtCarYear.Text.Trim))

            If String.IsNullOrEmpty(s_Model) = True Then
                txtLSPrice.Text = "Locksmith Inspection Required"
                txtBreakdown.Text = ""
                buttApplyPrice.Enabled = False

                Exit Try
            End If

            ' The part returned by Cut becomes the breakdown, and what s_Model holds afterwards
            ' becomes the price. The check below catches an empty remainder.
            txtBreakdown.Text = Cut(s_Model, ">kMI")

            txtLSPrice.Text = s_Model

            If String.IsNullOrEmpty(txtLSPrice.Text.Trim) Then
                txtLSPrice.Text = "Locksmith Inspection Required"
                txtBreakdown.Text = ""
                buttApplyPrice.Enabled = False
                Exit Try
            End If

            buttApplyPrice.Enabled = True
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Check LS Price", FILE_TAG, False)

        End Try

        buttCheckPrice.Enabled = True

    End Sub
    Private Sub buttApplyPrice_Click(sender As Object, e As EventArgs) Handles buttApplyPrice.Click
        ' The caption holds the lock state. Locking makes the price fields read-only and blocks a
        ' new lookup until the price is unlocked.
        If buttApplyPrice.Text = "Lock In Price" Then
            buttApplyPrice.Text = "Unlock Price"
            buttCheckPrice.Enabled = False
            txtBreakdown.ReadOnly = True
            txtLSPrice.ReadOnly = True
        Else
            buttApplyPrice.Text = "Lock In Price"
            txtBreakdown.ReadOnly = False
            txtLSPrice.ReadOnly = False
            buttCheckPrice.Enabled = True

        End If
    End Sub
    Private Sub buttLS_Auto__Copy_Click(sender As Object, e As EventArgs) Handles buttLS_Auto__Copy.Click
        txtExtra.Text &= txtLSPrice.Text.Trim

    End Sub
    Private Sub cmbAuthAdj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAuthAdj.SelectedIndexChanged
        ' Index 0 is skipped and leaves Selected_Auth_Adj as it was.
        If cmbAuthAdj.SelectedIndex = 0 Then Exit Sub
        For Each line In Auth_Adj__List
            If line.Title = cmbAuthAdj.SelectedItem Then
                Selected_Auth_Adj = New IDSS.Accounting.Auth_Adjustment__Detail
                Selected_Auth_Adj.Decompile_Call(line.Compile_Call)


                If Selected_Auth_Adj.Amount = "" Then
                    Selected_Auth_Adj.Amount = InputBox("Enter Amount").Trim
                End If
                Exit For
            End If
        Next


    End Sub

    Private Sub buttChangeReferral_MouseDown(sender As Object, e As MouseEventArgs) Handles buttChangeReferral.MouseDown

        ' The first item is a title with no handler and "-" is a separator. "Nothing" clears the
        ' referral.
        Dim RefMenu = New ContextMenu
        RefMenu.MenuItems.Add("Select a Referral")
        RefMenu.MenuItems.Add("-")
        RefMenu.MenuItems.Add("Nothing", AddressOf ChangeReferral__Click)

        Dim AllRefs As New List(Of String)
        Dim iX As Integer
        ' Blank referral slots are skipped and the rest are sorted alphabetically before being
        ' listed.
        For iX = 0 To Selected_Location.Referrals.GetUpperBound(0)
            If String.IsNullOrEmpty(Selected_Location.Referrals(iX)) = False Then AllRefs.Add(Selected_Location.Referrals(iX))
        Next
        AllRefs.Sort()

        For Each x In AllRefs
            RefMenu.MenuItems.Add(x, AddressOf ChangeReferral__Click)
        Next

        RefMenu.Show(sender, e.Location)

    End Sub
    Private Sub ChangeReferral__Click(sender As MenuItem, e As EventArgs)
        ' Without a master account for the call's location, no referral change is sent.
        Dim Ma_ID = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Screen_Detail.CallInfo.Loc_ID)
        If Ma_ID = 0 Then Exit Sub

        ' The clicked menu text is the referral sent, and "Nothing" is sent as an empty string.
        ' The button is disabled once the request has been sent.
        Dim sAmount As String = sender.Text
        If sAmount = "Nothing" Then sAmount = ""

        IDSS.WCF_Engine.SendData(10000, IDSS.WCF_Engine.Sections.Active_Jobs,
                                 Screen_Detail.CallInfo.Loc_ID, My_ID, New String() {sAmount},
                                 New Long() {Screen_Detail.CallInfo.Call_ID, 6, Ma_ID},
                                 New Guid() {Screen_Detail.CallInfo.Call_UID})
        buttChangeReferral.Enabled = False
    End Sub
    Private Sub lblCustomerConnect_Click(sender As Object, e As EventArgs) Handles lblCustomerConnect.Click
        ' Clicking stops the customer connect timer, and the label turns green to show it has been
        ' handled.
        Customer_Connect__Timer.Stop()
        lblCustomerConnect.ForeColor = Color.ForestGreen

    End Sub

    Private Sub buttContactTech_Click(sender As Object, e As EventArgs) Handles buttContactTech.Click

    End Sub

    Private Sub buttEmail_Customer_Click(sender As Object, e As EventArgs) Handles buttEmail_Customer.Click
        ' Get_Number must give exactly 10 digits. Formatting characters do not count, so "(555)
        ' 123-4567" passes.
        If Get_Number.Length <> 10 Then
            txtCallBack.Focus()
            Call mPrompt("Please enter a callback number")

            Exit Sub
        End If

        ' Only a loose check: the address must contain both "@" and ".".
        If String.IsNullOrEmpty(txtEmailAddress.Text) OrElse txtEmailAddress.Text.Contains("@") = False OrElse txtEmailAddress.Text.Contains(".") = False Then
            txtEmailAddress.Focus()
            Call mPrompt("Please enter a email address")
            Exit Sub
        End If

        ' The button stays disabled while the worker thread runs. Only the failure path enables it
        ' again, so a sent email cannot be sent twice from this button.
        buttEmail_Customer.Text = "Sending..."
        buttEmail_Customer.Enabled = False


        Dim Thread_Send_Email = New Thread(AddressOf Email_Customer__Thread)
        Thread_Send_Email.Start()

    End Sub
    Private Sub buttTxt_Customer_Click(sender As Object, e As EventArgs) Handles buttTxt_Customer.Click

        If Get_Number.Length <> 10 Then
            txtCallBack.Focus()
            Call mPrompt("Please enter a callback number")

            Exit Sub
        End If


        buttTxt_Customer.Text = "Sending..."
        buttTxt_Customer.Enabled = False

        Dim Thread_Send_Txt = New Thread(AddressOf Txt_Customer__Thread)
        Thread_Send_Txt.Start()

    End Sub
    Private Sub Email_Customer__Thread()
        Try

            ' Worker thread. Form controls are read through Invoke so that they are accessed on
            ' the UI thread.
            Dim sCallBack As String = CStr(Me.Invoke(New Func(Of String)(AddressOf Get_Number)))
            If sCallBack.Length <> 10 Then Throw New Exception("Invalid CallBack")
            Dim sMsg As String = CStr(Me.Invoke(New Func(Of String)(Function() txtEmailAddress.Text.Trim)))

            Dim MyWebService As New com.sms.Service1Client
            Dim nN = MyWebService.Send_Tracking_Email("YOUR_SERVICE_ACCESS_KEY", My_Settings.MeMe.ID, Selected_Location.Loc_ID, sCallBack, sMsg)

            ' A "-1" reply is treated the same as an exception: both end in Email_Customer__Failed
            ' on the UI thread.
            If nN = "-1" Then Throw New Exception("Service Error")

            Me.Invoke(New MethodInvoker(AddressOf Email_Customer__Finished))
        Catch ex As Exception
            Me.Invoke(New MethodInvoker(AddressOf Email_Customer__Failed))
        End Try
    End Sub
    Private Sub Email_Customer__Finished()
        buttEmail_Customer.Text = "Email Sent"
    End Sub
    Private Sub Email_Customer__Failed()
        buttEmail_Customer.Text = "Error sending Email"
        buttEmail_Customer.Enabled = True
    End Sub
    Private Sub Txt_Customer__Thread()
        Try
            ' Same flow as the email thread, but without an email address. A "-1" reply or any
            ' exception leads to Txt_Customer__Failed.
            Dim sCallBack As String = CStr(Me.Invoke(New Func(Of String)(AddressOf Get_Number)))
            If sCallBack.Length <> 10 Then Throw New Exception("Invalid CallBack")

            Dim MyWebService As New com.sms.Service1Client
            Dim nN = MyWebService.Lookup_Number("YOUR_SERVICE_ACCESS_KEY", My_Settings.MeMe.ID, Selected_Location.Loc_ID, sCallBack)

            If nN = "-1" Then Throw New Exception("Service Error")

            Me.Invoke(New MethodInvoker(AddressOf Txt_Customer__Finished))
        Catch ex As Exception
            Me.Invoke(New MethodInvoker(AddressOf Txt_Customer__Failed))
        End Try


    End Sub
    Private Sub Txt_Customer__Finished()
        buttTxt_Customer.Text = "Txt Message Sent"
    End Sub
    Private Sub Txt_Customer__Failed()
        buttTxt_Customer.Text = "Error sending Txt Message"
        buttTxt_Customer.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps only the digit characters of the trimmed callback text. For example, "+1 (555)
    ''' 123-4567" gives "15551234567", which has 11 digits and so fails the 10-digit checks.
    ''' </summary>
    Private Function Get_Number() As String
        Dim sNumber As String = ""
        For Each y As String In txtCallBack.Text.Trim
            If Char.IsDigit(CChar(y)) Then
                sNumber &= y
            End If
        Next
        Return sNumber

    End Function

    Private Sub lvDiscounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDiscounts.SelectedIndexChanged

    End Sub

    Private Sub buttGet_Transcript_Click(sender As Object, e As EventArgs) Handles buttGet_Transcript.Click
        ' The PO is trimmed and upper-cased, so the comparison with the transcript's RCPO below
        ' ignores case and surrounding spaces.
        Dim sPO = txtPO.Text.Trim.ToUpper
        If String.IsNullOrEmpty(sPO) Then
            Call mPrompt("PO required")
            txtPO.Focus()
            Exit Sub
        End If

        Try
            Dim NN As String = ""
            NN = IDSS.Digital.NewCall_Interface.Get_Transcript(sPO, cmbAccount.Text)

            If NN <> "" Then
                Dim N_Call As Call_old__Detail
                N_Call = New Call_old__Detail
                N_Call.DeCompile_3(NN)
                ' The service can return a nearby PO. A mismatch is shown with the customer
                ' details, and the default button is the second one, so pressing Enter does not
                ' import.
                If N_Call.RCPO.Trim.ToUpper <> sPO Then
                    Dim sMessage As String = "Transcript not found but a close PO Match was found: " & vbCrLf
                    sMessage &= "Entered: " & sPO & vbCrLf
                    sMessage &= "Found:   " & N_Call.RCPO & vbCrLf
                    sMessage &= vbCrLf
                    sMessage &= "Customer: " & N_Call.Cus_Name & vbCrLf
                    sMessage &= "Address: " & N_Call.Address & vbCrLf
                    sMessage &= "City: " & N_Call.LocCity & vbCrLf
                    sMessage &= vbCrLf
                    sMessage &= vbCrLf
                    sMessage &= "Continue with import?"

                    If mPrompt(sMessage, "Transcript", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
                End If

                Setup__Digital__Show_Job(N_Call)

            Else
                Call mPrompt("Transcript not found")
            End If
        Catch ex As Exception
            ' Any error, including a failed decode, is shown with the current digital job ID and
            ' account.
            Call mPrompt(Digital_JobID & "-" & Digital_Account & vbCrLf & ex.Message)
        End Try

    End Sub


    Private Sub buttAddCall_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddCall.MouseUp
        ' Only the left mouse button adds a call. Other buttons do nothing here.
        If e.Button = MouseButtons.Left Then Add_Call(False)
    End Sub

    Private Sub buttScheduleCall_MouseUp(sender As Object, e As MouseEventArgs) Handles buttScheduleCall.MouseUp
        tcView.SelectTab(tpSchedule)
    End Sub

    ''' <summary>
    ''' Loads the event log again with the system entries included (6012, second parameter).
    ''' </summary>
    Private Sub buttEvent_Log__Include_Sys_Click(sender As Object, e As EventArgs) Handles buttEvent_Log__Include_Sys.Click
        ' A log can be requested only when there is a tracker ID or a call ID. The tracker ID is
        ' preferred when both are set.
        If Screen_Detail.CallInfo.Call_ID_Tracker = 0 And Screen_Detail.CallInfo.Call_ID = 0 Then Exit Sub
        Event_Log__List.Clear()
        gxEventLog.ClearItems()
        Dim call_id As Long = If(Screen_Detail.CallInfo.Call_ID_Tracker = 0, Screen_Detail.CallInfo.Call_ID, Screen_Detail.CallInfo.Call_ID_Tracker)
        WCF_Engine.SendData(6012, WCF_Engine.Sections.Active_Jobs, 0, My_ID, {False.ToString, True.ToString}, {call_id}, {Screen_Detail.CallInfo.Call_UID})
        ' The grid and its refresh button are left disabled here. This method does not enable them
        ' again.
        gxEventLog.Visible = True : gxEventLog.Enabled = False : buttRefreshLog.Enabled = False
        tcView.SelectedTab = tpEventlog
    End Sub

    ''' <summary>
    ''' The callback number is on another open call (its UID is the Tag): that call is opened.
    ''' </summary>
    Private Sub buttFoundOnAnother_Click(sender As Object, e As EventArgs) Handles buttFoundOnAnother.Click
        ' The Tag must hold a Guid. A call that is no longer in the call manager is ignored.
        If Not TypeOf buttFoundOnAnother.Tag Is Guid Then Exit Sub
        Dim c As Calls.Call__Detail = Calls.Mgr.Get__Call(CType(buttFoundOnAnother.Tag, Guid))
        If IsNothing(c) Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(97002, c.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, {My_Settings.MeMe.UID, c.Call_UID})
        Dim f As New frm_CallScreen_New(c, CallTypes.Management, Nothing)
        f.Visible = True
    End Sub

    ''' <summary>
    ''' The callback number is on earlier calls: the keyword search opens with it (the Tag).
    ''' </summary>
    Private Sub buttFoundOnOldCall_Click(sender As Object, e As EventArgs) Handles buttFoundOnOldCall.Click
        Core.Keyword_Search__Open(CStr(buttFoundOnOldCall.Tag))
    End Sub

    Private Sub buttIsShutdown_Click(sender As Object, e As EventArgs) Handles buttIsShutdown.Click
        ' Concatenating "" turns a Nothing popup text into an empty string before Trim.
        Show__Popup((overridev2__Popup & "").Trim, True)
    End Sub

    ''' <summary>
    ''' Says why the SVP charge is off for this call.
    ''' </summary>
    Private Sub buttSVPDisabled_Click(sender As Object, e As EventArgs) Handles buttSVPDisabled.Click
        Dim s As String = ""
        ' One line is added for each reason that applies. Nothing is shown when none apply.
        If overridev2__LocShutdown Then s &= "An override has this location shut down." & vbNewLine
        If svp_Disabled Then s &= "SVP is disabled." & vbNewLine
        If svp_LS_on_Trunk Then s &= "SVP sends a locksmith on trunk openings." & vbNewLine
        If svp_No_Tire_Changes Then s &= "SVP allows no tire changes." & vbNewLine
        If s <> "" Then mPrompt(s.Trim, "SVP", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The LS quoter stops after its profile requests failed; this starts it over.
    ''' </summary>
    Private Sub buttReactivateQuoter_Click(sender As Object, e As EventArgs) Handles buttReactivateQuoter.Click
        ' The attempt counter and the in-lookup flag are both reset before the refresh, so the
        ' quoter starts over from zero.
        LORRILIA_Lookup_Attempts = 0
        LORRILIA_Profile_InLookup = False
        buttReactivateQuoter.Visible = False
        Refresh__LORRILIA__Pricing()
    End Sub

    Private Sub pbClipboard_Calluid_Click(sender As Object, e As EventArgs) Handles pbClipboard_Calluid.Click
        ' The Clipboard call is skipped for empty text because Clipboard.SetText rejects an empty
        ' string. The call UID is still stored either way.
        If Not String.IsNullOrEmpty(txtCallUID.Text) Then Clipboard.SetText(txtCallUID.Text)
        Core.Clipboarded_Call_UID = sGuid(txtCallUID.Text)   ' the complaint screen's Set invoice reads it
    End Sub

    ''' <summary>
    ''' Right-click on an event log row copies its details.
    ''' </summary>
    Private Sub gxEventLog_MouseUp(sender As Object, e As MouseEventArgs) Handles gxEventLog.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub
        If gxEventLog.SelectedItems.Count = 0 Then Exit Sub
        Dim r = gxEventLog.SelectedItems(0).GetRow
        ' Date/time, action and details of the first selected row are joined with spaces. The
        ' lambda captures this text for the Copy item.
        Dim s As String = r.Cells("Date/Time").Text & " " & r.Cells("Action").Text & " " & r.Cells("Details").Text
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Copy", Sub() Clipboard.SetText(s.Trim))
        cm.Show(gxEventLog, e.Location)
    End Sub

    ''' <summary>
    ''' A stored call's invoice number, PO, member number or tech is changed on the call and sent
    ''' as a call update (210).
    ''' </summary>
    Private Sub buttChangeInvoice_Click(sender As Object, e As EventArgs) Handles buttChangeInvoice.Click
        Dim s As String = InputBox("Enter the new invoice number.", "Change Invoice", lblInvoiceNumber.Text).Trim
        ' A blank entry or no selected call stops the change before anything is modified.
        If s = "" Or IsNothing(Selected_Call) Then Exit Sub
        Selected_Call.InvoiceNum = sLong(s)
        ' The label is refreshed from the stored value, so it shows the number as converted by
        ' sLong.
        lblInvoiceNumber.Text = Selected_Call.InvoiceNum
        ' Compile_5 carries no invoice number: the close packet's is the one stored and shown.
        Dim cp As New Calls.Call_Close__Packet
        cp.DeCompile(Selected_Call.Close_Information)
        cp.Invoice_Number = Selected_Call.InvoiceNum
        Selected_Call.Close_Information = cp.Compile
        Change_Call__Send()
    End Sub

    Private Sub buttChangePO_Click(sender As Object, e As EventArgs) Handles buttChangePO.Click
        Dim s As String = InputBox("Enter the new PO.", "Change PO", txtPO.Text).Trim
        If s = "" Or IsNothing(Selected_Call) Then Exit Sub
        Selected_Call.RCPO = s
        txtPO.Text = s
        Change_Call__Send()
    End Sub

    Private Sub buttChangeMem_Click(sender As Object, e As EventArgs) Handles buttChangeMem.Click
        Dim s As String = InputBox("Enter the new member number.", "Change Member", txtMem.Text).Trim
        If s = "" Or IsNothing(Selected_Call) Then Exit Sub
        Selected_Call.RCMem = s
        txtMem.Text = s
        Change_Call__Send()
    End Sub

    Private Sub buttChangeTech_Click(sender As Object, e As EventArgs) Handles buttChangeTech.Click
        ' Checked before the prompt because the prompt's default value is read from Selected_Call.
        If IsNothing(Selected_Call) Then Exit Sub
        Dim s As String = InputBox("Enter the ID of the tech.", "Change Tech", Selected_Call.Tech_Direct).Trim
        If s = "" Then Exit Sub
        Selected_Call.Tech_Direct = s
        Change_Call__Send()
    End Sub

    Private Sub Change_Call__Send()
        ' The call is compiled with Compile_5, encrypted with the configured TripleDES key, and
        ' sent as Base64 along with the call's location ID.
        Dim TripleDes As New cls_TripleDes(My.Settings.TripleDES_Key)
        Dim Encrypted As String = TripleDes.Encrypt_B64(Selected_Call.Compile_5)
        WCF_Engine.Send_Data__Phaseout(210, Encrypted, My_Settings.MeMe.ID, 0, 0, Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
    End Sub
End Class
