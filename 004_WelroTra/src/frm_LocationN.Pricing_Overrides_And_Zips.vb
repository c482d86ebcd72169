' Drives several tabs of the location editor form: a read-only price snapshot, a per-location
' override panel, sub-area import, zipcode maintenance and a search box. Price snapshot rows are
' built by sampling each location's time codes at four fixed times of day. The override panel is
' loaded from and saved back to one delimited string, and o_Refresh_Screen must read fields in
' exactly the order Overrides__Get writes them. Zipcodes are loaded on a worker thread and
' marshalled back with Invoke, while edits go straight to the web service and update the grid only
' on success. Most change handlers call Change_Made only when their control has focus, so values
' set by code don't mark the form as changed.
Imports WelroTra.PRIRELOR
Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds 25 columns: the location name, then four groups of six. Each group is a time header
    ''' followed by CDU, Tire, Pick, LS and ETA. Each Loc_Pricing__Get_Price call must add exactly
    ''' six subitems to fill one group.
    ''' </summary>
    Private Sub Pricing_Snapshot()
        lvSnapShot.Items.Clear()
        lvSnapShot.Columns.Clear()
        lvSnapShot.Columns.Add("Location")
        lvSnapShot.Columns.Add("6:30 AM")
        lvSnapShot.Columns.Add("CDU")
        lvSnapShot.Columns.Add("Tire")
        lvSnapShot.Columns.Add("Pick")
        lvSnapShot.Columns.Add("LS")
        lvSnapShot.Columns.Add("ETA")
        lvSnapShot.Columns.Add("Noon")
        lvSnapShot.Columns.Add("CDU")
        lvSnapShot.Columns.Add("Tire")
        lvSnapShot.Columns.Add("Pick")
        lvSnapShot.Columns.Add("LS")
        lvSnapShot.Columns.Add("ETA")
        lvSnapShot.Columns.Add("6:30 PM")
        lvSnapShot.Columns.Add("CDU")
        lvSnapShot.Columns.Add("Tire")
        lvSnapShot.Columns.Add("Pick")
        lvSnapShot.Columns.Add("LS")
        lvSnapShot.Columns.Add("ETA")
        lvSnapShot.Columns.Add("3:00 AM")
        lvSnapShot.Columns.Add("CDU")
        lvSnapShot.Columns.Add("Tire")
        lvSnapShot.Columns.Add("Pick")
        lvSnapShot.Columns.Add("LS")
        lvSnapShot.Columns.Add("ETA")

        ' Starts at index 1, so slot 0 of Locs.Location is never shown.
        For i = 1 To Locs.Location.GetUpperBound(0)
            ' Locations without time codes get no row at all rather than a blank one.
            If Locs.Location(i).Decompile_TimeCode.TC Is Nothing Then Continue For
            Dim lvItem As New ListViewItem
            lvItem.Text = Locs.Location(i).Loc_Name

            ' Each sample time is built by joining today's date text with a clock time and
            ' converting the result back to Date. For example, the Noon group samples 12:00 today.
            Dim o As Date = (Now.Date & " 6:30:00")
            Loc_Pricing__Get_Price(lvItem, o, i)
            o = (Now.Date & " 12:00:00")
            Loc_Pricing__Get_Price(lvItem, o, i)
            o = (Now.Date & " 18:30:00")
            Loc_Pricing__Get_Price(lvItem, o, i)
            ' The 3:00 AM sample is early this morning, not tomorrow, even though its column comes
            ' last.
            o = (Now.Date & " 3:00:00")
            Loc_Pricing__Get_Price(lvItem, o, i)
            lvSnapShot.Items.Add(lvItem)
        Next
    End Sub
    ''' <summary>
    ''' Fills one six-cell group for a location at sample time o. The first cell is always "-" under
    ''' the time header. The next five are either charges from the first matching time code or
    ''' blanks when nothing applies.
    ''' </summary>
    Private Sub Loc_Pricing__Get_Price(ByRef lvItem As System.Windows.Forms.ListViewItem, ByVal o As Date, ByVal iLoc As Integer)
        Dim vTC As mod_Location.strucTC = Locs.Location(iLoc).Decompile_TimeCode
        ' Shifts the sample by the location's own hour adjustment before the weekday and window
        ' checks, so both use the adjusted time.
        o = o.AddHours(Locs.Location(iLoc).TimeAdj)

        Dim hiParam As Byte
        lvItem.SubItems.Add("-")

        If vTC.TC Is Nothing Then
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            Exit Sub
        End If
        ' Scans time codes from index 1 and stops at the first one that covers the weekday and
        ' contains the time. If none matches, the For loop leaves hiParam one past the upper
        ' bound. With codes 1..3 and no match, hiParam ends at 4.
        For hiParam = 1 To vTC.TC.GetUpperBound(0)
            ' Weekday with Sunday as the first day gives 1 to 7 (Wednesday is 4), which indexes
            ' DaysAffected. Days not flagged skip straight to the next code.
            If vTC.TC(hiParam).DaysAffected(Weekday(o, FirstDayOfWeek.Sunday)) = False Then GoTo skipp
            If Time_Within(o, vTC.TC(hiParam).Time_Start, vTC.TC(hiParam).Time_End, -My_Settings.Time_Zone) = True Then Exit For
skipp:
        Next

        ' Catches the no-match case from the loop above. It also covers a TC array holding only
        ' index 0, where the loop never runs and hiParam is 1.
        If hiParam > vTC.TC.GetUpperBound(0) Then
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add("")
            Exit Sub
        End If

        ' The "c" format uses the current culture's currency symbol and decimals.
        lvItem.SubItems.Add(String.Format("{0:c}", vTC.TC(hiParam).Charge_CDU))
        lvItem.SubItems.Add(String.Format("{0:c}", vTC.TC(hiParam).Charge_Tire))
        lvItem.SubItems.Add(String.Format("{0:c}", vTC.TC(hiParam).Charge_Pick))
        lvItem.SubItems.Add(vTC.TC(hiParam).LS_Avail)
        ' Percent signs are stripped from the ETA text before display.
        lvItem.SubItems.Add(vTC.TC(hiParam).Core_ETA.Replace("%", ""))
    End Sub


    Private Sub cbUseNewPricing_CheckedChanged(sender As Object, e As EventArgs) Handles cbUseNewPricing.CheckedChanged
        ' Ignores changes made by code while the form loads values, so only a user click marks the
        ' form as changed.
        If CType(sender, CheckBox).Focused = False Then Exit Sub
        Change_Made()
    End Sub

#Region "Location Overrides"
    ''' <summary>
    ''' One handler serves all three price-mode radio buttons. Each text box is enabled only when
    ''' its own mode is picked, so "None" disables both.
    ''' </summary>
    Private Sub o_rbPrice_Add_CheckedChanged(sender As Object, e As EventArgs) Handles o_rbPrice_Add.CheckedChanged, o_rbPrice_New.CheckedChanged, o_rbPrice_None.CheckedChanged
        o_txtPrice_Add.Enabled = o_rbPrice_Add.Checked
        o_txtPrice_New.Enabled = o_rbPrice_New.Checked
    End Sub
    ''' <summary>
    ''' Loads the override panel for Selected_Location. An empty Override string resets every
    ''' control to its default. Otherwise the fields are read in the order Overrides__Get writes
    ''' them: ETA, message, price mode, price value, shutdown flag, plain date text, then the stored
    ''' date value.
    ''' </summary>
    Private Sub o_Refresh_Screen()
        Dim sT As String = Selected_Location.Override
        If sT = "" Then
            o_txtETA.Text = ""
            o_txtMsg.Text = ""
            o_rbPrice_New.Checked = False
            o_txtPrice_Add.Text = ""
            o_txtPrice_New.Text = ""
            o_rbPrice_Add.Checked = False
            o_rbPrice_None.Checked = True
            o_cbShutdown.Checked = False
        Else
            Try
                o_txtETA.Text = Cut(sT, "oo45Pf")
                o_txtMsg.Text = Cut(sT, "oo45Pf")
                ' Val reads the mode digit written by Overrides__Get: 0 is none, 1 is add-on price
                ' and 2 is replacement price.
                Dim iPrice As Integer = Val(Cut(sT, "oo45Pf"))
                Select Case iPrice
                    Case 0
                        o_rbPrice_None.Checked = True
                        ' Mode 0 still has an empty price field written after it, so it is
                        ' consumed here to keep the later fields aligned.
                        Cut(sT, "oo45Pf")
                        o_txtPrice_Add.Text = ""
                        o_txtPrice_New.Text = ""
                    Case 1
                        o_rbPrice_Add.Checked = True
                        o_txtPrice_Add.Text = Cut(sT, "oo45Pf")
                        o_txtPrice_New.Text = ""
                    Case 2
                        o_rbPrice_New.Checked = True
                        o_txtPrice_Add.Text = ""
                        o_txtPrice_New.Text = Cut(sT, "oo45Pf")
                End Select
                ' The shutdown field holds the Boolean's text form, as written by Overrides__Get,
                ' and converts back to Boolean here.
                o_cbShutdown.Checked = Cut(sT, "oo45Pf")

                ' Both date fields are always read, so the position in sT stays consistent
                ' whichever one is used.
                Dim sDate As String = Cut(sT, "oo45Pf")
                Dim dtFinal As Date
                'Test to see if we have the better stored date instead of parsing
                Dim sDT As String = Cut(sT, "oo45Pf")
                If Not String.IsNullOrEmpty(sDT) Then
                    'If we have a value, get date from it. If not, try to parse the old method
                    ' that really didnt save dates so if you couldnt parse it, you were
                    ' SOL anyway
                    dtFinal = Date_TS.set_SDT(sDT).ToLocalTime
                Else
                    Try
                        ' Used when the stored date value is empty. If the text can't be parsed,
                        ' the error is swallowed and dtFinal keeps the default Date value.
                        dtFinal = fDate(sDate).ToLocalTime
                    Catch ex As Exception

                    End Try
                End If

                ' Converts the local-time expiry into the location's time zone so the picker shows
                ' location time. An empty or unknown zone id throws here and is reported by the
                ' outer Catch.
                o_dtpExpireTime.Value = TimeZoneInfo.ConvertTime(dtFinal, TimeZoneInfo.Local, TimeZoneInfo.FindSystemTimeZoneById(Selected_Location.TimeZone))

            Catch ex As Exception
                MessageBox.Show("Error displaying Overrides, " & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Serialises the override panel into the delimited string that o_Refresh_Screen reads. Every
    ''' field, including empty ones, is followed by the separator so field positions stay fixed.
    ''' </summary>
    Private Function Overrides__Get() As String
        Dim Returns As String = ""

        Returns &= o_txtETA.Text.Trim & "oo45Pf"
        Returns &= o_txtMsg.Text.Trim & "oo45Pf"

        ' Mode 0 writes an empty price field so every mode produces the same number of fields.
        If o_rbPrice_None.Checked Then
            Returns &= "0oo45Pf"
            Returns &= "oo45Pf"
        ElseIf o_rbPrice_Add.Checked Then
            Returns &= "1oo45Pf"
            ' Strips "$" and "," before Val, so "$1,250.50" is stored as 1250.5. Text Val can't
            ' read is stored as 0.
            Returns &= Val(o_txtPrice_Add.Text.Replace("$", "").Replace(",", "").Trim) & "oo45Pf"
        ElseIf o_rbPrice_New.Checked Then
            Returns &= "2oo45Pf"
            Returns &= Val(o_txtPrice_New.Text.Replace("$", "").Replace(",", "").Trim) & "oo45Pf"
        End If

        Returns &= o_cbShutdown.Checked & "oo45Pf"

        ' The picker holds location time. It is converted to machine-local time and then to UTC,
        ' reversing the load path. With local at UTC-5 and the location at UTC-8, a picker value
        ' of 17:00 becomes 20:00 local and 01:00 UTC the next day.
        Dim dtFinal As Date = o_dtpExpireTime.Value
        ' With no time zone, or if conversion fails, the picker value is treated as already local.
        If Not Selected_Location.TimeZone = "" Then
            Try
                dtFinal = TimeZoneInfo.ConvertTime(dtFinal, TimeZoneInfo.FindSystemTimeZoneById(Selected_Location.TimeZone), TimeZoneInfo.Local)
            Catch ex As Exception

            End Try
        End If

        ' Writes the date twice: once as culture-formatted text, then in the form Date_TS.get_SDT
        ' produces, which o_Refresh_Screen prefers when present.
        Returns &= dtFinal.ToUniversalTime & "oo45Pf"
        Returns &= Date_TS.get_SDT(dtFinal.ToUniversalTime) & "oo45Pf"

        Return Returns
    End Function


#End Region

    Private Sub buttSD_Log_Click(sender As Object, e As EventArgs) Handles buttSD_Log.Click
        ' Opens the shutdown log as a non-modal window.
        Dim tFrm As New frm_Shutdown_Log
        tFrm.Visible = True

    End Sub

    Private Sub buttCanned2_Click(sender As Object, e As EventArgs) Handles buttCanned2.Click
        ' The preset ends with "call " so whatever is typed next completes the sentence.
        txtDisabledPrompt.Text = "For service in that city you have to call "
    End Sub

    Private Sub buttCanned1_Click(sender As Object, e As EventArgs) Handles buttCanned1.Click
        txtDisabledPrompt.Text = "I am sorry for any inconvenience, at this time we do not have service in that area."
    End Sub

    Private Sub Sub_Area__gxAreas_SelectionChanged(sender As Object, e As EventArgs) Handles Sub_Area__gxAreas.SelectionChanged
        ' Empty selections are ignored, so the screen keeps showing the last area.
        If Sub_Area__gxAreas.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' Looks up the area by the ID cell of the first selected row. A Nothing result clears
            ' the screen, and any exception is logged instead of shown.
            Selected_Area = Sub_Areas.Sub_Area_Mgr.Get_SubArea(sLong(Sub_Area__gxAreas.SelectedItems(0).GetRow.Cells("ID").Text))
            If IsNothing(Selected_Area) Then
                sub_Area__Clear_Screen()
            Else
                Sub_Area__Show_Area()
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Sub_Area__gxAreas_SelectionChanged", FILE_TAG, True)
        End Try

    End Sub
#Region "Country"
    Private Sub cmbCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCountry.SelectedIndexChanged
        If cmbCountry.Focused = False Then Exit Sub
        Change_Made()
    End Sub
#End Region


    ''' <summary>
    ''' One handler covers many checkboxes and radio buttons. Focused is resolved late-bound on
    ''' sender, so only user-driven changes mark the form as changed.
    ''' </summary>
    Private Sub checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles cb5MinReminder.CheckedChanged,
    cbShutDown.CheckedChanged,
    cbForcePayments.CheckedChanged,
    cbTechGOA.CheckedChanged,
    cbETAReqNoTech.CheckedChanged,
    cbAuthAdjReq.CheckedChanged,
    cbAcceptChecks.CheckedChanged,
    cbAcceptCredit.CheckedChanged,
    cbAcceptCash.CheckedChanged,
    cbTechAssign.CheckedChanged,
    cbLanmenix__Reject_Messages_Only_Update.CheckedChanged,
    cbFreePet.CheckedChanged,
    cbTorsarixGPS.CheckedChanged,
    cbPP.CheckedChanged,
    cb10minReminder.CheckedChanged,
    cbZonesReq.CheckedChanged,
    cbLORRILIA_Use_Pulsar_Tcs.CheckedChanged,
    cbPerPoliceDiscount.CheckedChanged,
    cbNOEDUETA.CheckedChanged,
    cbDigital_Location_Loc.CheckedChanged,
    cbUseNewCodes.CheckedChanged,
    pricing_cbChargeService.CheckedChanged,
    pricing_cbTechsCanOpenTrunks.CheckedChanged,
    cbTireInter.CheckedChanged,
    cbSend_On_Direct.CheckedChanged,
    cbLocksmith_Reminder.CheckedChanged,
    cbBlockAccepts.CheckedChanged,
    cbBlockETASendOuts.CheckedChanged,
    cbZonesOptional.CheckedChanged,
    cbTechCancel.CheckedChanged,
    rbQ__Use_LSConnect.CheckedChanged,
    rbQ__Use_Mixed.CheckedChanged,
    rbQ__Use_LSQuoter.CheckedChanged
        If sender.Focused = False Then Exit Sub
        Change_Made()
    End Sub


#Region "Pricing Code"
    Private Sub txtPricingCode_TextChanged(sender As Object, e As EventArgs) Handles txtPricingCode.TextChanged
        If txtPricingCode.Focused = False Then Exit Sub
        Change_Made()
    End Sub
#End Region


#Region "gxLSCenters"
    ''' <summary>
    ''' Unlike the other handlers, this one has no focus check, so any cell value change in this
    ''' grid marks the form as changed.
    ''' </summary>
    Private Sub gxLSCenters_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxLSCenters.CellValueChanged
        Change_Made()

    End Sub
#End Region 'Row Updated To Change MAde

#Region "TimeZone"
    Private Sub cmbTimeZone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTimeZone.SelectedIndexChanged
        If cmbTimeZone.Focused = False Then Exit Sub
        Change_Made()
    End Sub
#End Region




    ''' <summary>
    ''' Enter adds the typed area name only while Quick Add is checked.
    ''' </summary>
    Private Sub Sub_Area__txtAreaName_KeyDown(sender As Object, e As KeyEventArgs) Handles Sub_Area__txtAreaName.KeyDown
        If Not Sub_Area__cbQuickAdd.Checked Then Return
        If e.KeyCode = Keys.Enter Then
            Sub_Area__buttAddNewArea.PerformClick()
        End If
    End Sub

    Private Sub buttCanned4_Click(sender As Object, e As EventArgs) Handles buttCanned4.Click
        ' Replaces the prompt with a multi-line preset message.
        txtDisabledPrompt.Text = "No Contract Signed, please contact Jane Roe at one of the following.

555-010-0199
jane.roe@mail.example"
    End Sub
#Region "Alt Map"
    Private Sub buttAltMap_Click(sender As Object, e As EventArgs) Handles buttAltMap.Click
        ' Disables the button after one send so the request is not repeated from this form.
        WCF_Engine.Send_Data__Phaseout(103, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, Nothing, Nothing)
        buttAltMap.Enabled = False

    End Sub
#End Region 'UI

    ''' <summary>
    ''' Imports sub-area names from clipboard lines. A preview shows up to ten non-empty lines,
    ''' adding "..." once the tenth is reached, with the state and charge gathered by InputBox. Only
    ''' a Yes answer queues every non-empty trimmed line and starts the step-by-step add.
    ''' </summary>
    Private Sub buttImport_Click(sender As Object, e As EventArgs) Handles buttImport.Click
        Dim sClip As String = Clipboard.GetText
        If String.IsNullOrEmpty(sClip) Then Exit Sub

        ' Splits on LF only. The Trim calls later remove the CR left over from CRLF text.
        Dim sAreas As String() = sClip.Split(CChar(vbLf))
        Dim i As Integer
        Dim iItems As Integer = 0

        Dim Line As String = ""
        For i = 0 To sAreas.GetUpperBound(0)
            If Not String.IsNullOrEmpty(sAreas(i)) Then
                Line &= sAreas(i).Trim & vbNewLine
                iItems += 1
            End If
            If iItems = 10 Then
                Line &= vbNewLine & "..."
                Exit For
            End If
        Next
        ' Each prompt defaults to the current box value. Cancel returns an empty string, which is
        ' then shown in the confirmation.
        Dim sStateI As String = InputBox("Enter State Initials", "Import sub areas", Sub_Area__txtStateI.Text.Trim).Trim
        Dim sCharge As String = InputBox("Enter Additional Charge", "Import sub areas", Sub_Area__txtDayC.Text.Trim).Trim


        If MessageBox.Show("Confirm import?" & vbNewLine &
                           "State: " & sStateI & vbNewLine &
                           "Charge: " & sCharge & vbNewLine &
                           Line & vbNewLine,
                           "Import sub aeras",
                           MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            subarea__Imports = New Queue(Of String)
            For i = 0 To sAreas.GetUpperBound(0)
                If Not String.IsNullOrEmpty(sAreas(i)) Then subarea__Imports.Enqueue(sAreas(i).Trim)
            Next
            Sub_Area__txtStateI.Text = sStateI
            Sub_Area__txtDayC.Text = sCharge
            subarea__Importing = True
            subarea__Import_Step()
        End If
    End Sub

    ''' <summary>
    ''' Processes one queued name per call by putting it in the name box and clicking Add. The label
    ''' shows the count before the dequeue, so three queued names display "3 remaining" while the
    ''' first is added. An empty queue ends the import and restores the button text.
    ''' </summary>
    Private Sub subarea__Import_Step()
        If subarea__Imports.Count = 0 Then
            MessageBox.Show("Import complete")
            subarea__Importing = False
            buttImport.Text = "Import"
        Else
            buttImport.Text = subarea__Imports.Count & " remaining"
            Sub_Area__txtAreaName.Text = subarea__Imports.Dequeue
            Sub_Area__buttAddNewArea.PerformClick()
        End If
    End Sub

    Private Sub Sub_Area__cbQuickAdd_CheckedChanged(sender As Object, e As EventArgs) Handles Sub_Area__cbQuickAdd.CheckedChanged

    End Sub

#Region "TabControl"
    ''' <summary>
    ''' Loads data lazily on tab entry. Zipcodes reload each time their tab is shown, and access
    ''' grants load only when the inner grant tab is already current. The GPS tab triggers no
    ''' loading.
    ''' </summary>
    Private Sub tcLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcLocation.SelectedIndexChanged
        If Not tcLocation.SelectedTab.Name = tpGPS.Name Then

            If tcLocation.SelectedTab.Name = tpZipCodes.Name Then
                ZipCodes__Refresh()
            ElseIf tcLocation.SelectedTab.Name = tpAccess.Name Then
                If tcAccess.SelectedTab.Name = tpAccess_Grant.Name Then Access_Granted__Refresh()
            End If
        End If
    End Sub

#End Region

#Region "Zipcodes"
    ''' <summary>
    ''' Requires a selected location with a nonzero ID. It disables the grid and settings panel
    ''' until ZipCodes__Finished or ZipCodes__Error re-enables them, then starts the web-service
    ''' load on a new thread.
    ''' </summary>
    Private Sub ZipCodes__Refresh()
        If IsNothing(Selected_Location) Then Exit Sub
        If Selected_Location.Loc_ID = 0 Then Exit Sub

        CType(gxZips, Control).Enabled = False
        pZipSettings.Enabled = False
        Dim tThread As New Threading.Thread(AddressOf ZipCodes__Thread)
        tThread.Start()
    End Sub
    ''' <summary>
    ''' Runs off the UI thread, so results and errors are passed back through Invoke and never touch
    ''' controls directly. Failures are logged, then the controls are unlocked.
    ''' </summary>
    Private Sub ZipCodes__Thread()
        Try
            Dim data As String = System.Text.Encoding.UTF8.GetString(ws_torbeRia.ZipCodes__Load("YOUR_SERVICE_KEY", Selected_Location.Loc_ID))
            Invoke(New ZipCodes__Finished__Del(AddressOf ZipCodes__Finished), data)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "ZipCodes__Thread", FILE_TAG, True)
            Invoke(New MethodInvoker(AddressOf ZipCodes__Error))
        End Try
    End Sub
    Private Sub ZipCodes__Finished(ByVal data As String)
        gxZips.ClearItems()
        While Not String.IsNullOrEmpty(data)
            Dim oZip As New ZipCodes
            oZip.DeCompile(data)
            With gxZips.AddItem
                .BeginEdit()
                .Cells("Zipcode").Value = oZip.Zipcode
                .Cells("Population").Value = oZip.Total_Pop
                .Cells("Notes").Value = oZip.Notes
                .EndEdit()
            End With
        End While
        gxZips.AutoSizeColumns()
        lblZipCount.Text = gxZips.RowCount & " Zipcodes"
        CType(gxZips, Control).Enabled = True
        pZipSettings.Enabled = True
    End Sub
    Private Sub ZipCodes__Error()
        CType(gxZips, Control).Enabled = True
        pZipSettings.Enabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Choosing "all" clears the GPS passcode. Both buttons are set by hand here rather than left
    ''' to radio-button grouping.
    ''' </summary>
    Private Sub rbGPS_All_Click(sender As Object, e As EventArgs) Handles rbGPS_All.Click
        GPS_PW = ""
        rbGPS_All.Checked = True
        rbGPS_PW.Checked = False
        Change_Made()
    End Sub
    Private Sub rbGPS_PW_Click(sender As Object, e As EventArgs) Handles rbGPS_PW.Click
        ' A blank or cancelled passcode falls back to "all", and either outcome marks the form as
        ' changed.
        GPS_PW = InputBox("Enter GPS Passcode", "Lock GPS", "").Trim
        If GPS_PW = "" Then
            rbGPS_All.Checked = True
            rbGPS_PW.Checked = False
        Else
            rbGPS_All.Checked = False
            rbGPS_PW.Checked = True
        End If
        Change_Made()
    End Sub


    Private Function ZipCodes__Insert(ByRef o As ZipCodes) As Boolean
        ' Sends the zipcode's Compile text as UTF-8 bytes and returns the service's success flag.
        Return ws_torbeRia.ZipCodes__Insert("YOUR_SERVICE_KEY", System.Text.Encoding.UTF8.GetBytes(o.Compile))
    End Function

#Region "Grid View"
    Private Sub gxZips_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxZips.FormattingRow

    End Sub
    ''' <summary>
    ''' Copies the first selected row into the edit boxes used by Update.
    ''' </summary>
    Private Sub gxZips_SelectionChanged(sender As Object, e As EventArgs) Handles gxZips.SelectionChanged
        If gxZips.SelectedItems.Count = 0 Then Exit Sub
        txtZipCode.Text = gxZips.SelectedItems(0).GetRow.Cells("Zipcode").Text
        txtZipPop.Text = gxZips.SelectedItems(0).GetRow.Cells("Population").Text
        txtZipNotes.Text = gxZips.SelectedItems(0).GetRow.Cells("Notes").Text
    End Sub


#End Region

#Region "Adding Editing Info"
    Private Sub buttZipUpdate_Click(sender As Object, e As EventArgs) Handles buttZipUpdate.Click
        If IsNothing(Selected_Location) OrElse gxZips.SelectedItems.Count = 0 Then Exit Sub

        ' The selected zipcode takes the boxes' population and notes.
        Dim oZip As New ZipCodes
        ' The zipcode comes from the selected row, not from txtZipCode, so editing the zipcode box
        ' cannot re-key a record.
        oZip.Zipcode = gxZips.SelectedItems(0).GetRow.Cells("Zipcode").Text
        ' Commas are removed before sLong, so "12,345" is sent as 12345.
        oZip.Total_Pop = sLong(txtZipPop.Text.Replace(",", "").Trim)
        oZip.Notes = txtZipNotes.Text.Trim
        oZip.Location = Selected_Location.Loc_ID
        ' The grid row changes only after the service reports success, so the grid never shows
        ' unsaved values.
        If ws_torbeRia.ZipCodes__Update("YOUR_SERVICE_KEY", System.Text.Encoding.UTF8.GetBytes(oZip.Compile)) Then
            With gxZips.SelectedItems(0).GetRow
                .BeginEdit()
                .Cells("Population").Value = oZip.Total_Pop
                .Cells("Notes").Value = oZip.Notes
                .EndEdit()
            End With
        Else
            MessageBox.Show("Could not update zipcode")
        End If
    End Sub
    Private Sub buttZipDelete_Click(sender As Object, e As EventArgs) Handles buttZipDelete.Click
        If gxZips.SelectedItems.Count = 0 Then Exit Sub
        Dim row = gxZips.SelectedItems(0).GetRow
        ' The row is removed only when the service reports at least one deleted record.
        If ws_torbeRia.ZipCodes__Delete("YOUR_SERVICE_KEY", row.Cells("Zipcode").Text) > 0 Then
            row.Delete()
            lblZipCount.Text = gxZips.RowCount & " Zipcodes"
        Else
            MessageBox.Show("Could not delete zipcode")
        End If
    End Sub
    ''' <summary>
    ''' Enters new-zipcode mode. Update, Delete and Import stay disabled until Cancel or a
    ''' successful Save restores them.
    ''' </summary>
    Private Sub buttZipCreate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles buttZipCreate.LinkClicked
        buttZipSave.Visible = True
        buttZipCancel.Visible = True

        Dim nZipcode As String = InputBox("Enter zipcode", "New Zipcode").Trim
        If nZipcode = "" Then Exit Sub
        txtZipCode.Text = nZipcode
        txtZipPop.Text = ""
        txtZipNotes.Text = ""

        buttZipCancel.Visible = True
        buttZipSave.Visible = True
        buttZipUpdate.Enabled = False
        buttZipDelete.Enabled = False
        buttImportZips.Enabled = False
    End Sub
    Private Sub buttZipCancel_Click(sender As Object, e As EventArgs) Handles buttZipCancel.Click
        txtZipCode.Text = ""
        txtZipNotes.Text = ""
        txtZipPop.Text = ""

        buttZipCancel.Visible = False
        buttZipSave.Visible = False
        buttZipUpdate.Enabled = True
        buttZipDelete.Enabled = True
        buttImportZips.Enabled = True

    End Sub
    Private Sub buttZipSave_Click(sender As Object, e As EventArgs) Handles buttZipSave.Click
        If IsNothing(Selected_Location) Then Exit Sub
        If Selected_Location.Loc_ID = 0 Then Exit Sub

        Dim NewZip As New ZipCodes
        NewZip.Zipcode = txtZipCode.Text.Trim
        NewZip.Total_Pop = sLong(txtZipPop.Text.Replace(",", "").Trim)
        NewZip.Notes = txtZipNotes.Text.Trim
        NewZip.Location = Selected_Location.Loc_ID
        ' On failure the form stays in new-zipcode mode with the boxes filled, so the user can
        ' retry or cancel.
        If ZipCodes__Insert(NewZip) = True Then
            With gxZips.AddItem
                .BeginEdit()
                .Cells("Zipcode").Value = NewZip.Zipcode
                .Cells("Population").Value = NewZip.Total_Pop
                .Cells("Notes").Value = NewZip.Notes
                .EndEdit()
            End With
            lblZipCount.Text = gxZips.RowCount & " Zipcodes"
            buttZipCancel.Visible = False
            buttZipSave.Visible = False
            buttZipUpdate.Enabled = True
            buttZipDelete.Enabled = True
            buttImportZips.Enabled = True
        Else
            MessageBox.Show("Could not create zipcode")
        End If

    End Sub

    ''' <summary>
    ''' Expects clipboard lines of zipcode, TAB, population, TAB, notes, where everything after the
    ''' second tab becomes notes. The clipboard is parsed twice: once for a preview and again for
    ''' the inserts after Yes. Rows whose insert fails are silently skipped.
    ''' </summary>
    Private Sub buttImportZips_Click(sender As Object, e As EventArgs) Handles buttImportZips.Click
        If IsNothing(Selected_Location) Then Exit Sub
        If Selected_Location.Loc_ID = 0 Then Exit Sub

        Dim sClip As String = (Clipboard.GetText & "").Trim
        Dim sLine As String
        Dim Check As String = ""
        While Not String.IsNullOrEmpty(sClip)
            sLine = Cut(sClip, vbLf)
            Dim sZipcode As String = Cut(sLine, vbTab).Trim
            Dim sPopulation As String = Cut(sLine, vbTab).Trim
            Dim sNotes As String = sLine.Trim
            Check &= sZipcode & vbTab & sPopulation & vbTab & sNotes & vbNewLine
        End While
        Dim Result = MessageBox.Show("Does this look correct?" & vbNewLine &
                            "Zipcode" & vbTab & "Population" & vbTab & "Notes" & vbNewLine & Check,
                            "Import", MessageBoxButtons.YesNoCancel)

        If Result = Windows.Forms.DialogResult.Yes Then
            sClip = (Clipboard.GetText & "").Trim

            While Not String.IsNullOrEmpty(sClip)
                ' "90210\t21,741\tWest side" gives zipcode 90210, population 21741 once commas are
                ' removed, and notes "West side".
                sLine = Cut(sClip, vbLf).Trim
                Dim NewZip As New ZipCodes
                NewZip.Zipcode = Cut(sLine, vbTab).Trim
                NewZip.Total_Pop = sLong(Cut(sLine, vbTab).Replace(",", "").Trim)
                NewZip.Notes = sLine.Trim
                NewZip.Location = Selected_Location.Loc_ID
                If ZipCodes__Insert(NewZip) = True Then
                    With gxZips.AddItem
                        .BeginEdit()
                        .Cells("Zipcode").Value = NewZip.Zipcode
                        .Cells("Population").Value = NewZip.Total_Pop
                        .Cells("Notes").Value = NewZip.Notes
                        .EndEdit()
                    End With
                End If
            End While
            gxZips.AutoSizeColumns()
            gxZips.Refresh()
            Dim iPop As Integer = 0
            ' Sums population over the selected rows only, not over every row in the grid.
            For Each gR As Janus.Windows.GridEX.GridEXSelectedItem In gxZips.SelectedItems
                iPop += sInt((gR.GetRow.Cells("Population").Text & "").Replace(",", "").Trim)
            Next
            lblZipCount.Text = gxZips.RowCount & " Zipcodes" & "  " & iPop.ToString & " Population"
            MsgBox("done")

        End If
    End Sub

#End Region
#Region "Footer buttons"

    ''' <summary>
    ''' With more than one row selected, copies the selected zipcodes. With zero or one selected,
    ''' copies every row. "Done" is shown even when nothing was copied.
    ''' </summary>
    Private Sub buttCopy_Click(sender As Object, e As EventArgs) Handles buttCopy.Click
        Dim sClipboard As String = ""
        If gxZips.SelectedItems.Count > 1 Then
            For Each gR As Janus.Windows.GridEX.GridEXSelectedItem In gxZips.SelectedItems
                sClipboard &= gR.GetRow.Cells("Zipcode").Text & vbNewLine
            Next
        Else
            For Each gr As Janus.Windows.GridEX.GridEXRow In gxZips.GetRows
                sClipboard &= gr.Cells("Zipcode").Text & vbNewLine
            Next
        End If
        If Not String.IsNullOrEmpty(sClipboard) Then
            Clipboard.SetText(sClipboard)
        End If

        MsgBox("Done")
    End Sub
    ''' <summary>
    ''' Same selection rule as buttCopy, but writes zipcode, population and notes separated by tabs.
    ''' Lines in this shape can be pasted back through buttImportZips, where Trim drops the trailing
    ''' tab and commas are stripped from the population.
    ''' </summary>
    Private Sub buttCopyAll_Click(sender As Object, e As EventArgs) Handles buttCopyAll.Click
        Dim sClipboard As String = ""
        If gxZips.SelectedItems.Count > 1 Then
            For Each gR As Janus.Windows.GridEX.GridEXSelectedItem In gxZips.SelectedItems
                sClipboard &= gR.GetRow.Cells("Zipcode").Text & vbTab
                sClipboard &= gR.GetRow.Cells("Population").Text & vbTab
                sClipboard &= gR.GetRow.Cells("Notes").Text & vbTab
                sClipboard &= vbNewLine
            Next
        Else
            For Each gr As Janus.Windows.GridEX.GridEXRow In gxZips.GetRows
                sClipboard &= gr.Cells("Zipcode").Text & vbTab
                sClipboard &= gr.Cells("Population").Text & vbTab
                sClipboard &= gr.Cells("Notes").Text & vbTab
                sClipboard &= vbNewLine
            Next
        End If
        If Not String.IsNullOrEmpty(sClipboard) Then
            Clipboard.SetText(sClipboard)
        End If
        MsgBox("Done")
    End Sub
#End Region

#Region "Search box"
    ''' <summary>
    ''' Every keystroke asks for a new search; Refresh_gx folds overlapping requests together.
    ''' </summary>
    Private Sub txtSearchLoc_TextChanged(sender As Object, e As EventArgs) Handles txtSearchLoc.TextChanged
        Refresh_gx()
    End Sub
    ''' <summary>
    ''' If a search is already running, it only sets Refresh__Restart for that worker and returns.
    ''' Otherwise it clears all three result grids and resets the flags. Refresh__Running is set
    ''' before Start, so a keystroke arriving before the thread begins is still treated as a
    ''' restart.
    ''' </summary>
    Private Sub Refresh_gx()
        If Refresh__Running Then
            Refresh__Restart = True
            Exit Sub
        End If
        gxResults_Loc.ClearItems()
        gxResults_Per.ClearItems()
        gxResults_SubArea.ClearItems()
        Refresh__Restart = False
        Refresh__Abort = False
        Dim tThread As New Threading.Thread(AddressOf Refresh_gx__Thread)
        Refresh__Running = True
        tThread.Start()
    End Sub
#End Region

End Class
