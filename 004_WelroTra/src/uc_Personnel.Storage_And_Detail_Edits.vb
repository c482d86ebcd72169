Imports System.ServiceModel.OperationContext
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Personnel
Imports System.Net.Mail
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Accounting.Payroll_Pro_Item__Detail
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Settings

Partial Public Class uc_Personnel
    Inherits UserControl

#Region "Storage"
    Private Sub Storage__Search()
        ' An unknown title exits before any state changes, so the previously stored account and
        ' the enabled controls stay as they were.
        Dim MA As Master_Account__Detail = MA_Mgr.Get_MA(cmbStorage_MA.Text)
        If IsNothing(MA) Then Exit Sub
        ' Kept so buttUnStore_Click can send the account number of the list currently shown, even
        ' if the combo text changes later.
        Selected_Stored_MA = MA

        ' The split container, search button and filter box are disabled while the query is
        ' outstanding, so a second search cannot be sent against the same list.
        SplitContainer1.Enabled = False
        buttStorage_Search.Enabled = False
        txtStorage_Filter.Enabled = False
        ' The filter text is trimmed before sending, and the account is identified by its AutoNum
        ' rather than by its title.
        WCF_Engine.Send_Data__Phaseout(srv_IDSS_Enums.IDSS_Requests.Store__Query, txtStorage_Filter.Text.Trim, "", MA.AutoNum, 0, 0, 0, WCF_Engine.Sections.Personnel, My_ID)
    End Sub

    Private Sub cmbStorage_Loc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStorage_Loc.SelectedIndexChanged
        ' Only a selection the user makes triggers a search, so filling or setting this combo from
        ' code does not send queries.
        If sender.Focused = False Then Exit Sub
        Dim l As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbStorage_Loc.Text)
        If IsNothing(l) Then Exit Sub

        Dim MA As Master_Account__Detail = MA_Mgr.Get_MA__By_MA_ID(l.MA_ID)
        If IsNothing(MA) Then Exit Sub

        Selected_Stored_MA = MA
        ' The title is written back to the combo before searching because Storage__Search looks
        ' the account up again from cmbStorage_MA.Text. The title must therefore resolve to the
        ' same account through MA_Mgr.Get_MA.
        cmbStorage_MA.Text = MA.Title
        Storage__Search()
    End Sub

    ''' <summary>
    ''' Fills gxStored from a reply made of records, each holding fields in a fixed order. Changing
    ''' the reply format means changing the order of the Cut calls below to match.
    ''' </summary>
    Private Sub Stored__Decompile(data As String)
        gxStored.ClearItems
        ' Cut must remove each piece it returns from data, because the loop stops only when data
        ' is empty.
        While String.IsNullOrEmpty(data) = False
            Dim Record As String = Cut(data, "ca*ro")
            Dim R As Janus.Windows.GridEX.GridEXRow = gxStored.AddItem
            R.BeginEdit
            R.Cells("Name").Value = Cut(Record, "}y`l")
            R.Cells("ID").Value = Cut(Record, "}y`l")
            R.Cells("EID").Value = Cut(Record, "}y`l")
            ' The raw field is a list of location ID strings, which Build_Locs turns into readable
            ' names.
            R.Cells("Locations Assigned").Value = Build_Locs(Cut(Record, "}y`l"))
            R.Cells("Stored By").Value = Cut(Record, "}y`l")
            ' The field is a timestamp string that Date_TS.set_SDT converts; it is shown in local
            ' time.
            R.Cells("Stored On").Value = Date_TS.set_SDT(Cut(Record, "}y`l")).ToLocalTime
            ' PID, Loc ID and PUID are stored so that buttUnStore_Click can send them back without
            ' another lookup.
            R.Cells("PID").Value = Cut(Record, "}y`l")
            R.Cells("Loc ID").Value = Cut(Record, "}y`l")
            R.Cells("PUID").Value = Cut(Record, "}y`l")
            R.EndEdit
        End While
        gxStored.AutoSizeColumns
    End Sub

    ''' <summary>
    ''' Returns the full names of known locations whose ID_String appears between "*" marks in
    ''' loclist, sorted and joined with ", ". For example, a list naming locations "North" and
    ''' "East" gives "East, North".
    ''' </summary>
    Private Function Build_Locs(loclist As String) As String
        Dim Loc As String = ""
        Try
            If String.IsNullOrEmpty(loclist) Then Return ""
            Dim llist As New List(Of String)
            For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                ' Prepending "*" lets the first ID match even without a leading mark, and
                ' requiring a trailing "*" stops partial matches. For example, "12*7*" becomes
                ' "*12*7*", which contains "*7*", but an ID of "2" does not match because "*2*" is
                ' not present.
                If ("*" & loclist).Contains("*" & l.ID_String & "*") Then
                    llist.Add(l.Loc_Name__Full)
                End If
            Next

            llist.Sort()
            For Each s As String In llist
                Loc &= s & ", "
            Next
            ' With no matches, Loc is empty, and the Substring below would fail on a length of -2.
            If String.IsNullOrEmpty(Loc) Then Return ""
            ' Cuts the trailing ", " left by the loop, so "East, North, " becomes "East, North".
            Return Loc.Substring(0, Loc.Length - 2).Trim

        Catch ex As Exception
            ' On an error, the names gathered so far are returned, possibly still ending in ", ".
            Return Loc
        End Try
    End Function

    Private Sub gxStored_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxStored.FormattingRow
    End Sub

    Private Sub gxStored_SelectionChanged(sender As Object, e As EventArgs) Handles gxStored.SelectionChanged
        ' With nothing selected, the button is disabled and its caption becomes an instruction, so
        ' it can never act on a missing row.
        If gxStored.SelectedItems.Count = 0 Then
            buttUnStore.Enabled = False
            buttUnStore.Text = "Select someone from the list below"
            Exit Sub
        End If
        buttUnStore.Enabled = True
        ' Only the first selected row is named, which matches buttUnStore_Click acting only on
        ' that row.
        buttUnStore.Text = "Remove " & gxStored.SelectedItems(0).GetRow.Cells("Name").Text & " from storage"
    End Sub

    Private Sub buttUnStore_Click(sender As Object, e As EventArgs) Handles buttUnStore.Click
        ' Needs both a selected row and an account from a completed Storage__Search.
        If gxStored.SelectedItems.Count = 0 OrElse IsNothing(Selected_Stored_MA) Then Exit Sub

        Dim R As Janus.Windows.GridEX.GridEXRow = gxStored.SelectedItems(0).GetRow
        Dim EID As Long = R.Cells("EID").Value
        Dim PID As String = R.Cells("PID").Value
        Dim locid As Long = R.Cells("Loc ID").Value
        Dim PUID As String = R.Cells("PUID").Value

        ' Only the split container is disabled while the un-store request is pending.
        SplitContainer1.Enabled = False

        ' PID, PUID, the employee ID, the location ID and the account number are sent together, so
        ' the request identifies the exact stored entry shown in the row.
        WCF_Engine.Send_Data__Phaseout(srv_IDSS_Enums.IDSS_Requests.Store__UnStore, PID, PUID, EID, locid, Selected_Stored_MA.AutoNum, 0, WCF_Engine.Sections.Personnel, My_ID)
    End Sub

#End Region

#Region "Phone"
    Private Sub buttQueryPhone_Click(sender As Object, e As EventArgs) Handles buttQueryPhone.Click
        ' Queries the phone of the selected person, passing their master location and employee ID.
        WCF_Engine.Send_Data__Phaseout(srv_IDSS_Enums.IDSS_Requests.Query_Phone, Selected_Per.Master_Location_New, WCF_Engine.Sections.Advanced, My_ID, Nothing, {Selected_Per.Emp_ID}, Nothing)
    End Sub

    Private Sub cbActivate_GPS_CheckedChanged(sender As Object, e As EventArgs) Handles cbActivate_GPS.CheckedChanged
        If IsNothing(Selected_Per) Then Exit Sub
        ' When the user ticks GPS and the device box reads as 0 through sLong, the box is filled
        ' with the employee ID as a default. Ticks made by code never change the box.
        If cbActivate_GPS.Focused AndAlso cbActivate_GPS.Checked Then
            If sLong(txtGPS_Device.Text) = 0 Then
                txtGPS_Device.Text = Selected_Per.Emp_ID
            End If
        End If

        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub buttShowDeviceID_Click(sender As Object, e As EventArgs) Handles buttShowDeviceID.Click
        ' The device ID box and its label stay hidden until this button is pressed. The button
        ' then hides itself, so the change cannot be undone from this page.
        MessageBox.Show("You only need to set this if you are using a GPS device other than Pulsar Mobile")
        txtGPS_Device.Visible = True
        buttShowDeviceID.Visible = False
        lblDevice_ID.Visible = True
    End Sub


#End Region

#Region "Location / Roles"

    Private Sub cmbMasterLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMasterLocation.SelectedIndexChanged
        ' This pattern recurs for every editable control: Changes_Made runs only when the sender
        ' has focus. Changes made by code while a person's details load therefore do not mark the
        ' page as edited.
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub clbLocs_SelectedIndexChanged(sender As Object, e As EventArgs)
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtNickName_TextChanged(sender As Object, e As EventArgs) Handles txtNickName.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtHouse_TextChanged(sender As Object, e As EventArgs) Handles txtHouse.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' Handles four checkboxes with one routine.
    ''' </summary>
    Private Sub cbBlockView_CheckedChanged(sender As Object, e As EventArgs) Handles cbBlockView.CheckedChanged, cbInvis.CheckedChanged, cbOpt_Operations.CheckedChanged, cbOpt_Accounting.CheckedChanged
        ' cbDefaultInvis is recomputed on every change, including changes made by code. It is
        ' cleared when either the accounting or the operations option is ticked and set otherwise,
        ' so loading a profile also updates it.
        If cbOpt_Accounting.Checked = True Or cbOpt_Operations.Checked = True Then
            cbDefaultInvis.Checked = False
        Else
            cbDefaultInvis.Checked = True
        End If
        If sender.Focused Then Changes_Made()
    End Sub
#End Region

#Region "Contact Info"

    Private Sub txtHomeNum_TextChanged(sender As Object, e As EventArgs) Handles txtHomeNum.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtPerNum_TextChanged(sender As Object, e As EventArgs) Handles txtPerNum.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtPaging1_TextChanged(sender As Object, e As EventArgs) Handles txtPaging2.TextChanged, txtPaging1.TextChanged, txtPaging4.TextChanged, txtPaging3.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbAlert_Pulsar_CheckedChanged(sender As Object, e As EventArgs) Handles cbAlert_Pulsar.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbAlert_Outage_CheckedChanged(sender As Object, e As EventArgs) Handles cbAlert_Outage.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtEmail_TextChanged(sender As Object, e As EventArgs) Handles txtEmail.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub
#End Region

#Region "Block Options"
    Private Sub cbBlockTech_CheckedChanged(sender As Object, e As EventArgs) Handles cbBlockTech.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbBlockLS_CheckedChanged(sender As Object, e As EventArgs) Handles cbBlockLS.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbBlockLP_CheckedChanged(sender As Object, e As EventArgs) Handles cbBlockLP.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbBlockMessages_CheckedChanged(sender As Object, e As EventArgs) Handles cbBlockMessages.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub
#End Region

#Region "Rates - Core TC1"
    ''' <summary>
    ''' Each rate family has five boxes, TC1 to TC5, and shares one handler that only records an
    ''' edit.
    ''' </summary>
    Private Sub txtCoreTC1_TextChanged(sender As Object, e As EventArgs) Handles txtCoreTC1.TextChanged, txtCoreTC5.TextChanged, txtCoreTC4.TextChanged, txtCoreTC3.TextChanged, txtCoreTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtTireTC1_TextChanged(sender As Object, e As EventArgs) Handles txtTireTC1.TextChanged, txtTireTC5.TextChanged, txtTireTC4.TextChanged, txtTireTC3.TextChanged, txtTireTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtATireTC1_TextChanged(sender As Object, e As EventArgs) Handles txtATireTC1.TextChanged, txtATireTC5.TextChanged, txtATireTC4.TextChanged, txtATireTC3.TextChanged, txtATireTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtAccountTC1_TextChanged(sender As Object, e As EventArgs) Handles txtAccountTC1.TextChanged, txtAccountTC5.TextChanged, txtAccountTC4.TextChanged, txtAccountTC3.TextChanged, txtAccountTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtPickTC1_TextChanged(sender As Object, e As EventArgs) Handles txtPickTC1.TextChanged, txtPickTC5.TextChanged, txtPickTC4.TextChanged, txtPickTC3.TextChanged, txtPickTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtLaborTC1_TextChanged(sender As Object, e As EventArgs) Handles txtLaborTC1.TextChanged, txtLaborTC5.TextChanged, txtLaborTC4.TextChanged, txtLaborTC3.TextChanged, txtLaborTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtEDUCDUTC1_TextChanged(sender As Object, e As EventArgs) Handles txtEDUCDUTC1.TextChanged, txtEDUCDUTC5.TextChanged, txtEDUCDUTC4.TextChanged, txtEDUCDUTC3.TextChanged, txtEDUCDUTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtEDUPickTC1_TextChanged(sender As Object, e As EventArgs) Handles txtEDUPickTC1.TextChanged, txtEDUPickTC5.TextChanged, txtEDUPickTC4.TextChanged, txtEDUPickTC3.TextChanged, txtEDUPickTC2.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtMedDutyTC1_TextChanged(sender As Object, e As EventArgs) Handles txtMedDutyTC1.TextChanged, txtMedDutyTC2.TextChanged, txtMedDutyTC3.TextChanged, txtMedDutyTC4.TextChanged, txtMedDutyTC5.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' All the single-value rate boxes share this handler.
    ''' </summary>
    Private Sub txtGOA_TextChanged(sender As Object, e As EventArgs) Handles txtGOA.TextChanged, txtDead.TextChanged, txtHolHaz.TextChanged, txtOOA.TextChanged, txtLS.TextChanged, txtCDUEDU.TextChanged, txtPickEDU.TextChanged, txtParts.TextChanged, txtLabor.TextChanged, txtNonTaxable.TextChanged, txtTaxable.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

#End Region

#Region "App Settings"
    Private Sub cbApp__Enable_CheckedChanged(sender As Object, e As EventArgs) Handles cbApp__Enable.CheckedChanged, cbTrace_User.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    ''' <summary>
    ''' Every app option checkbox listed here goes through one handler, so a new option only needs
    ''' to be added to this Handles list.
    ''' </summary>
    Private Sub cbApp__Vehicle_Selection_CheckedChanged(sender As Object, e As EventArgs) Handles cbApp__Vehicle_Selection.CheckedChanged, cbApp__AutoSend_Pal_Track.CheckedChanged, cbApp__Drive_Lock.CheckedChanged, cbApp__Disable_Cancel.CheckedChanged, cbApp__Disable_Quote.CheckedChanged, cbApp__Disable_GOA.CheckedChanged, cbApp__Ignore_PP.CheckedChanged, cbApp__Section_Reports.CheckedChanged, cbApp__Section_Map.CheckedChanged, cbApp__Section_Schedule.CheckedChanged, cbApp__Disable_ETA_Updates.CheckedChanged, cbApp__UberMode.CheckedChanged, cbApp__Disable_EL_View.CheckedChanged, cbApp__Disable_Add_New_Call.CheckedChanged, cbApp__Disable_Direct_Tech.CheckedChanged, cbApp__Section_Events_All.CheckedChanged, cbApp__Section_Events_My.CheckedChanged, cbApp__AutoSendSurvey.CheckedChanged, cbApp__Reports_Snaps.CheckedChanged, cbApp__Section_Digitals.CheckedChanged, cbApp__PPMobile.CheckedChanged, cbApp__Void.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub cbApp__GPS_Killer_CheckedChanged(sender As Object, e As EventArgs) Handles cbApp__GPS_Killer.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub Label160_Click(sender As Object, e As EventArgs) Handles Label160.Click
    End Sub

    ''' <summary>
    ''' The handler covers both the card combo and the GPS rate combo.
    ''' </summary>
    Private Sub cmbApp__GPS_Rate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSquareCC.SelectedIndexChanged, cmbApp__GPS_Rate.SelectedIndexChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub txtGPS_Device_TextChanged(sender As Object, e As EventArgs) Handles txtGPS_Device.TextChanged
        If sender.Focused Then Changes_Made()
    End Sub

#End Region
    Private Sub buttStorage_Search_Click(sender As Object, e As EventArgs) Handles buttStorage_Search.Click
        Storage__Search()
    End Sub

    Private Sub txtStorage_Filter_TextChanged(sender As Object, e As EventArgs) Handles txtStorage_Filter.TextChanged
    End Sub

    ''' <summary>
    ''' Pressing Enter in the filter box runs the same search as the button.
    ''' </summary>
    Private Sub txtStorage_Filter_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStorage_Filter.KeyDown
        If e.KeyCode = Keys.Enter Then
            Storage__Search()
        End If
    End Sub

    ''' <summary>
    ''' Asks for the device profile of the selected person, identified by master location and UID.
    ''' The reply arrives later, so the user is told the screen need not stay open.
    ''' </summary>
    Private Sub buttAnalyse_Device_Click(sender As Object, e As EventArgs) Handles buttAnalyse_Device.Click
        WCF_Engine.Send_Data__Phaseout(srv_IDSS_Enums.IDSS_Requests.Settings__Profile_Request, Selected_Per.Master_Location_New, WCF_Engine.Sections.Personnel, My_ID, Nothing, {Selected_Per.Master_Location_New}, {Selected_Per.UID})
        MessageBox.Show("Request sent, this may take a few minutes.  If the phone or the App is off you will not receive a response.  You do not need to leave this screen open, just don't close Pulsar")
    End Sub

    Private Sub act_buttRefreshAct_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub buttLoc_Filter_Click(sender As Object, e As EventArgs) Handles buttLoc_Filter.Click
        ' Each click opens a new, non-modal search form with its own handler. The chosen location
        ' comes back through the Location_Selected event.
        Dim LS As New frm_Location__Search
        AddHandler LS.Location_Selected, AddressOf Me.Location_Filter__Selected
        LS.Visible = True
        LS.txtFilter.Focus()
    End Sub
    Private Sub Location_Filter__Selected(loc_id As Long)
        Try
            ' Any exception, for example from an ID that cannot be resolved, is swallowed, leaving
            ' the filter and the list as they were.
            cmbFilter_MasterLoc.Text = IDSS.Location.Locations.Get_Location(loc_id).Loc_Name__Full
            Refresh_Personnel_List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub buttFlagged_Filter_Click(sender As Object, e As EventArgs) Handles buttFlagged_Filter.Click
        ' Works like the master location filter, but the result goes to cmbFilter_Location through
        ' Flagged_Filter__Selected.
        Dim LS As New frm_Location__Search
        AddHandler LS.Location_Selected, AddressOf Me.Flagged_Filter__Selected
        LS.Visible = True
        LS.txtFilter.Focus()
    End Sub
    Private Sub Flagged_Filter__Selected(loc_id As Long)
        Try
            ' Errors are swallowed here as well, so a failed lookup leaves the list unrefreshed.
            cmbFilter_Location.Text = IDSS.Location.Locations.Get_Location(loc_id).Loc_Name__Full
            Refresh_Personnel_List()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles buttDownloadHead.Click
        ' The stored head image name is appended to the image base address and opened with the
        ' default handler for the resulting address.
        Process.Start("https://storage.example/img-open/" & Selected_Head_Image)
    End Sub
    Private Sub buttDownload_Veh_Click(sender As Object, e As EventArgs) Handles buttDownload_Veh.Click
        ' Opens the vehicle image in the same way, using Selected_Veh_Image.
        Process.Start("https://storage.example/img-open/" & Selected_Veh_Image)
    End Sub


    Private Sub cbAccess__Loc_Overrides_CheckedChanged(sender As Object, e As EventArgs) Handles cbAccess__Loc_Overrides.CheckedChanged, cbAccess__Change_Options.CheckedChanged
        If sender.Focused Then Changes_Made()
    End Sub

    Private Sub buttEmail_LORRILIA_Click(sender As Object, e As EventArgs) Handles buttEmail_LORRILIA.Click
        If IsNothing(Selected_Per) Then Exit Sub
        Dim App As String = ""
        ' The body is the app title followed by its download link, and the same text is sent to
        ' every recipient.
        App = "Locksmith Connect App" & vbNewLine
        App &= vbNewLine & "http://support.example/download/droid/LocksmithConnect.apk" & vbNewLine & vbNewLine

        ' Lists each outbound slot from 1 to 4 that is both marked used and passes Misc.is_Email.
        ' The user therefore sees exactly the addresses that a Yes would send to.
        Dim Msg As String = vbNewLine & vbNewLine
        If Selected_Per.OutBound_Used(1) = True AndAlso Misc.is_Email(Selected_Per.OutBound(1)) Then Msg &= Selected_Per.OutBound(1) & vbNewLine
        If Selected_Per.OutBound_Used(2) = True AndAlso Misc.is_Email(Selected_Per.OutBound(2)) Then Msg &= Selected_Per.OutBound(2) & vbNewLine
        If Selected_Per.OutBound_Used(3) = True AndAlso Misc.is_Email(Selected_Per.OutBound(3)) Then Msg &= Selected_Per.OutBound(3) & vbNewLine
        If Selected_Per.OutBound_Used(4) = True AndAlso Misc.is_Email(Selected_Per.OutBound(4)) Then Msg &= Selected_Per.OutBound(4) & vbNewLine


        ' Yes sends to the listed addresses, No asks for one custom address, and Cancel does
        ' nothing.
        Select Case MessageBox.Show("Send the link to all stored addresses?  Otherwise you will be prompted for a custom address." & Msg, "Send Link", MessageBoxButtons.YesNoCancel)
            Case Windows.Forms.DialogResult.Cancel
            Case Windows.Forms.DialogResult.Yes
                Try
                    ' All four sends share one Try, so a failure stops the remaining sends while
                    ' earlier ones have already gone out.
                    If Selected_Per.OutBound_Used(1) = True AndAlso Misc.is_Email(Selected_Per.OutBound(1)) Then Email.Send_Email(Selected_Per.OutBound(1), "Locksmith Connect App", App, "Dispatch", False)
                    If Selected_Per.OutBound_Used(2) = True AndAlso Misc.is_Email(Selected_Per.OutBound(2)) Then Email.Send_Email(Selected_Per.OutBound(2), "Locksmith Connect App", App, "Dispatch", False)
                    If Selected_Per.OutBound_Used(3) = True AndAlso Misc.is_Email(Selected_Per.OutBound(3)) Then Email.Send_Email(Selected_Per.OutBound(3), "Locksmith Connect App", App, "Dispatch", False)
                    If Selected_Per.OutBound_Used(4) = True AndAlso Misc.is_Email(Selected_Per.OutBound(4)) Then Email.Send_Email(Selected_Per.OutBound(4), "Locksmith Connect App", App, "Dispatch", False)
                    MessageBox.Show("Link sent", "Pulsar")
                Catch ex As Exception
                    MessageBox.Show("Link failed to send: " & ex.Message, "Pulsar")
                End Try
            Case Windows.Forms.DialogResult.No
                Try
                    ' A cancelled InputBox returns an empty string, which the check below treats
                    ' as doing nothing.
                    Dim cus As String = InputBox("Enter custom email address", "Send Link")
                    cus = cus.Trim
                    If String.IsNullOrEmpty(cus) Then Exit Sub
                    ' An invalid address is reported and nothing is sent.
                    If Misc.is_Email(cus) = False Then
                        MessageBox.Show("Invalid email address: " & cus)
                        Exit Sub
                    End If
                    Email.Send_Email(cus, "Locksmith Connect App", App, "Dispatch", False)
                    MessageBox.Show("Link sent", "Pulsar")
                Catch ex As Exception
                    MessageBox.Show("Link failed to send: " & ex.Message, "Pulsar")
                End Try
        End Select
    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        Dim AA As New List(Of String)
        For Each a As Payroll_Pro_Item__Detail In Payroll_Pro_Items
            AA.Add(a.Title)
        Next
        ' The dialog receives the selected person and the titles already in use.
        Dim FFF As New frm_Payroll_Pro_Item(Selected_Per, AA)
        If FFF.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The item is added only on OK, then the grid is rebuilt and the page marked edited.
            ' This runs without a focus check because it always follows a user action.
            Payroll_Pro_Items.Add(FFF.Collect_Item)
            Refresh__Payroll_Pro_Settings()
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds gxPayroll in the order of Payroll_Pro_Items. Rows keep no reference to their item,
    ''' so other code matches them back by Title.
    ''' </summary>
    Private Sub Refresh__Payroll_Pro_Settings()
        gxPayroll.ClearItems()
        For Each P As Payroll_Pro_Item__Detail In Payroll_Pro_Items
            Dim GG As GridEXRow = gxPayroll.AddItem
            GG.BeginEdit()
            GG.Cells("Title").Value = P.Title
            GG.Cells("Amount").Value = P.Amount_toString
            GG.Cells("Labor Type").Value = P.Labor_Type
            GG.Cells("Call Source").Value = P.Call_Source
            GG.Cells("TCs").Value = P.TCs__toString
            GG.Cells("Services").Value = P.Services__toString

            GG.EndEdit()
        Next
        gxPayroll.AutoSizeColumns()
    End Sub

    Private Sub gxPayroll_MouseUp(sender As Object, e As MouseEventArgs) Handles gxPayroll.MouseUp
        ' The menu appears only when at least one row is selected, and it opens at the pointer on
        ' the grid after any mouse button is released.
        If gxPayroll.SelectedItems.Count = 0 Then Exit Sub
        Dim MM As New ContextMenu
        With MM
            .MenuItems.Add("Edit", AddressOf menu_Payroll__Edit)
            .MenuItems.Add("Remove", AddressOf menu_Payroll__Remove)
            .MenuItems.Add("Clone Selected", AddressOf menu_Payroll__Clone)
            .MenuItems.Add("Copy All Selected", AddressOf menu_Payroll__Copy_Selected)

        End With
        MM.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Copies the compiled form of every selected payroll item into Payroll_Pro__Copy_Blob and
    ''' reports how many were copied.
    ''' </summary>
    Private Sub menu_Payroll__Copy_Selected(ByVal sender As Object, ByVal e As EventArgs)
        Dim Title As String = ""
        Dim Data As String = ""
        Dim cnt As Integer = 0
        For Each G As GridEXSelectedItem In gxPayroll.SelectedItems
            For Each R As Payroll_Pro_Item__Detail In Payroll_Pro_Items
                ' Each row is matched to the first item with the same title. If two items share a
                ' title, the first one is copied for both rows.
                If R.Title = G.GetRow.Cells("Title").Value Then
                    Title &= R.Title & vbNewLine
                    ' The compiled strings are joined with nothing added between them. For two
                    ' matched rows, cnt ends at 2 and Data holds both compiled strings back to
                    ' back.
                    Data &= R.Compile
                    cnt += 1
                    Exit For
                End If
            Next
        Next
        ' If no selected row matched an item, the existing blob is left unchanged and no message
        ' appears.
        If String.IsNullOrEmpty(Title) Then Exit Sub
        Payroll_Pro__Copy_Blob = Data
        MessageBox.Show(cnt.ToString & " Entries Copied" & vbNewLine & Title)
    End Sub

End Class
