' Runs the call screen's fax panel, its map lookups for addresses and cross streets, and its
' vehicle year, make and model entry. After a fax pull, fax__Fax_Pull__Finished lists Fax_List and
' stores each fax's array index in column 2, and both selection and Auto Fill read that index back
' to reach the fax. The lookup buttons build a street string and pass it to Web_Lookup, which
' removes punctuation and sends it to Lookup_Map with the selected location, the sub-area state
' and any v2 map. Vehicle entry normalizes the year, rebuilds the make and model lists, and
' colours the model box by whether it matches a listed model. Checks on Focused keep text set by
' code from starting that refresh chain again.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after a pull and fills lvFaxes from Fax_List, starting at index 1, so slot 0 is never
    ''' shown. A row turns yellow when its normalized PO equals the PO of the row just above it, so
    ''' only neighbouring duplicates are marked.
    ''' </summary>
    Private Sub fax__Fax_Pull__Finished()
        lvFaxes.BeginUpdate()

        'Sanitize
        Dim previous_PO As String = ""
        Dim sanitized_Po As String = ""
        Dim current_PO As String = ""

        '2- Add Faxes to ListView
        For x As Integer = 1 To Fax_List.GetUpperBound(0)
            Dim TMP_LVI As New System.Windows.Forms.ListViewItem(Fax_List(x).Arrived.Month & "/" & Fax_List(x).Arrived.Day & " " & Fax_List(x).Arrived.ToShortTimeString())
            TMP_LVI.SubItems.Add(Fax_List(x).Cus_Name)
            ' The name is blanked once it is shown, and Auto Fill skips blank fields, so it no
            ' longer copies this fax's customer name.
            Fax_List(x).Cus_Name = ""
            ' Column 2 holds the Fax_List index, which the selection and Auto Fill handlers parse
            ' back with Val.
            TMP_LVI.SubItems.Add(x)
            TMP_LVI.SubItems.Add(Fax_List(x).Confirmed_PO)

            'Highlight The Entry If a Match Is Found
            sanitized_Po = Fax_List(x).Confirmed_PO
            If Not sanitized_Po = "" Then
                If sanitized_Po.Length = 14 Then sanitized_Po = sanitized_Po.Substring(0, sanitized_Po.Length - 1) & "0" & sanitized_Po.Substring(sanitized_Po.Length - 1, 1)
                sanitized_Po = sanitized_Po.Replace("-", "")
                sanitized_Po = sanitized_Po.Replace(" ", "").ToUpper
                If previous_PO = sanitized_Po Then TMP_LVI.BackColor = Color.Yellow
                current_PO = sanitized_Po
            End If
            ' Account_PO goes through the same steps after Confirmed_PO, so when both are set, the
            ' Account_PO value is the one carried to the next row.
            sanitized_Po = Fax_List(x).Account_PO
            If Not sanitized_Po = "" Then
                If sanitized_Po.Length = 14 Then sanitized_Po = sanitized_Po.Substring(0, sanitized_Po.Length - 1) & "0" & sanitized_Po.Substring(sanitized_Po.Length - 1, 1)
                sanitized_Po = sanitized_Po.Replace("-", "")
                sanitized_Po = sanitized_Po.Replace(" ", "").ToUpper
                If previous_PO = sanitized_Po Then TMP_LVI.BackColor = Color.Yellow
                current_PO = sanitized_Po
            End If
            ' A row with neither PO leaves current_PO empty, so the next row has nothing to match
            ' against.
            previous_PO = current_PO
            current_PO = ""

            lvFaxes.Items.Add(TMP_LVI)
        Next
        lvFaxes.EndUpdate()
        lvFaxes.Refresh()
        buttFax_Refresh.Enabled = True
    End Sub
    ''' <summary>
    ''' Shows the selected fax's image and enables Auto Fill only when the stored index is positive.
    ''' That index comes from column 2, not from the row's position in the list.
    ''' </summary>
    Private Sub lvFaxes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvFaxes.SelectedIndexChanged
        If Not lvFaxes.SelectedItems.Count = 0 Then
            If Not Val(lvFaxes.SelectedItems(0).SubItems(2).Text) <= 0 Then
                pbFaxes.Image = Fax_List(Val(lvFaxes.SelectedItems(0).SubItems(2).Text)).Fax_Img
                buttAuto_Fill.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The stream is left open because GDI+ needs the source stream to stay open for as long as the
    ''' Image is used.
    ''' </summary>
    Private Function ConvertByteArrayToImage(myByteArray() As Byte) As Image
        Dim ms As New IO.MemoryStream(myByteArray, 0, myByteArray.Length)
        Return Image.FromStream(ms, True)
    End Function
    Private Sub buttGetFaxes_MouseDown(sender As Object, e As MouseEventArgs) Handles buttGetFaxes.MouseDown
        '1- Show Faxes
        pFax_List.Visible = True
    End Sub
    ''' <summary>
    ''' Copies fax fields onto the form, skipping empty ones so blank fax data never overwrites what
    ''' was typed. Extra_Info is appended to the existing notes rather than replacing them, and the
    ''' make goes through Check_Make before it is set.
    ''' </summary>
    Private Sub buttAuto_Fill_Click(sender As Object, e As EventArgs) Handles buttAuto_Fill.Click
        If Not lvFaxes.SelectedItems.Count = 0 Then
            If Not Val(lvFaxes.SelectedItems(0).SubItems(2).Text) <= 0 Then
                With Fax_List(Val(lvFaxes.SelectedItems(0).SubItems(2).Text))
                    If Not .Account_Mem = "" Then txtMem.Text = .Account_Mem
                    If Not .Address = "" Then txtAddress.Text = .Address
                    If Not .Address_Cross = "" Then txtCross1.Text = .Address_Cross
                    If Not .CallBack = "" Then txtCallBack.Text = .CallBack
                    If Not .Cus_Name = "" Then txtCusName.Text = .Cus_Name
                    If Not .Extra_Info = "" Then txtExtra.Text &= .Extra_Info
                    If Not .Veh_Color = "" Then cmbColor.Text = .Veh_Color
                    If Not .Veh_Year = "" Then txtCarYear.Text = .Veh_Year
                    If Not .Veh_Make = "" Then cmbMake.Text = PRIRELOR.MM.Mgr.Check_Make(.Veh_Make)
                    If Not .Veh_Model = "" Then cmbModel.Text = .Veh_Model
                End With
            End If
        End If
    End Sub
    Private Sub buttFax_Refresh_MouseDown(sender As Object, e As MouseEventArgs) Handles buttFax_Refresh.MouseDown
        ' A right-click asks how many minutes back to search, defaulting to 30. A cancelled or
        ' non-numeric answer makes Val return 0. Any other button always searches 30 minutes.
        If e.Button = MouseButtons.Right Then
            fax__Fax_Pull(Val(InputBox("Enter how far back you want to look in minutes.  The longer back you search the longer it will take to show.", "Fax Lookup", 30)))
        Else
            fax__Fax_Pull(30)
        End If
    End Sub
    Private Sub buttFax_Hide_Click(sender As Object, e As EventArgs) Handles buttFax_Hide.Click
        '1- Hide Faxes
        pFax_List.Visible = False
    End Sub

    Private Sub txtCusName_TextChanged(sender As Object, e As EventArgs) Handles txtCusName.TextChanged
        ' The window title follows the customer name.
        Me.Text = txtCusName.Text
    End Sub
    Private Sub txtCallBack_TextChanged(sender As Object, e As EventArgs) Handles txtCallBack.TextChanged
        If txtCallBack.Focused Then

        End If
    End Sub

    ''' <summary>
    ''' Does one account lookup, by location ID and the stored title, when a caller-number match
    ''' asked for an account, none is chosen yet, and a location is known. Both flags are cleared
    ''' after that attempt even if no account is found, but only when the center has Check_Five9
    ''' enabled. Otherwise the request stays pending.
    ''' </summary>
    Private Sub Check_Account_Selection()
        If Account_Selection_Required AndAlso IsNothing(Selected_Account) AndAlso Not IsNothing(Selected_Location) Then
            If Not IsNothing(My_Settings.My_Center) AndAlso My_Settings.My_Center.Check_Setting(Dispatch_Center_Settings.Check_Five9) Then
                Selected_Account = PRIRELOR.Accounts.Get_Account(Selected_Location.Loc_ID, Account_Selection_Title)
                If Not IsNothing(Selected_Account) Then cmbAccount.Text = Account_Selection_Title
                Account_Selection_Title = ""
                Account_Selection_Required = False
            End If
        End If
    End Sub
    Private Sub txtArea_Enter(sender As Object, e As EventArgs) Handles txtArea.Enter
        ' Tab index 13 is left in place. Entering the area box from any other tab switches to the
        ' sub-areas tab.
        If tcView.SelectedIndex = 13 Then
            'Do not switch
        Else
            tcView.SelectTab(tpSubAreas)
        End If
    End Sub
    Private Sub txtArea_KeyDown(sender As Object, e As KeyEventArgs) Handles txtArea.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then txtPrefix.Text = ""
        Catch ex As Exception : pMsgbox("Error " & ex.StackTrace, MsgBoxStyle.OkOnly, "") : End Try
    End Sub
    Private Sub txtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        Try
            ' Three characters with a digit second are taken as a phone prefix. For example, "555"
            ' moves to txtPrefix. Clearing txtArea raises TextChanged again with empty text, and
            ' that pass refreshes the sub-areas.
            If txtArea.Text.Length = 3 AndAlso Char.IsDigit(txtArea.Text.Substring(1, 1)) Then

                Screen_Detail.SubArea_Filter = ""
                txtPrefix.Text = txtArea.Text
                txtArea.Text = ""
            Else
                Refresh__SubAreas()
            End If
        Catch ex As Exception : pMsgbox("Error " & ex.StackTrace, MsgBoxStyle.OkOnly, "") : End Try
    End Sub
    Private Sub txtBusiness_TextChanged(sender As Object, e As EventArgs) Handles txtBusiness.TextChanged
        ' Refreshes only while the user types in the box, not when code sets the text.
        If txtBusiness.Focused Then
            Refresh__CommonLocation()
        End If
    End Sub
    Private Sub txtBusiness_Enter(sender As Object, e As EventArgs) Handles txtBusiness.Enter
        tcView.SelectTab(tpCommonLocations)
        ' Focus is put back because switching tabs can take it from the box.
        txtBusiness.Focus()
    End Sub

    Private Sub buttAreaLookup_Click(sender As Object, e As EventArgs) Handles buttAreaLookup.Click
        Web_Lookup(txtAddress.Text.Trim)
    End Sub
    ''' <summary>
    ''' With Map_Windowed set, the address opens in an external Internet Explorer, using the fixed
    ''' install path when it exists and otherwise leaving the executable name for the system to
    ''' resolve. Without that setting, the address loads in the embedded browser. If that browser
    ''' isn't initialized, it is refreshed, messages are pumped once and the load is tried again,
    ''' and if it still isn't ready the address is dropped.
    ''' </summary>
    Private Sub Navigate_To_This(ByVal s As String)
        If My.Settings.Map_Windowed Then
            If System.IO.File.Exists("C:\Program Files\Internet Explorer\iexplore.exe") Then
                Process.Start("C:\Program Files\Internet Explorer\iexplore.exe", s)
            Else
                Process.Start("iexplore.exe", s)
            End If
        Else
            If cBrowser.IsBrowserInitialized Then
                cBrowser.Load(s)
            Else
                cBrowser.Refresh()
                DoEvents()
                If cBrowser.IsBrowserInitialized Then cBrowser.Load(s)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Nothing is looked up without a selected location.
    ''' </summary>
    Private Sub Web_Lookup(ByVal Address As String)
        Try
            If IsNothing(Selected_Location) Then
                If Is_PAD_D Then PAD_D__Controller.add_Note("Web_Lookup", "No Selected Location")
                Exit Sub
            End If
            Dim x As Char
            Dim tmp As String = ""
            For Each x In Address
                ' Keeps only whitespace, letters and digits. For example, "12 Main St., #4"
                ' becomes "12 Main St 4".
                If Not (Not Char.IsWhiteSpace(x) And Not Char.IsNumber(x) And Not Char.IsLetter(x)) Then tmp &= x
            Next
            Address = tmp
            Dim str_substate As String = ""
            ' The sub-area's state wins over the location's, and the location's state is used when
            ' there is no sub-area or its state is empty.
            If Not IsNothing(Selected_Sub_Area) Then str_substate = Selected_Sub_Area.State_Initial
            If String.IsNullOrEmpty(str_substate) Then str_substate = Selected_Location.State_Initial
            ' Selected_Map is reloaded only for v2 locations, and a non-Nothing map selects the
            ' Search_Map overload that takes the map.
            If PRIRELOR.Mapping.Map_Manager.is_V2(Selected_Location.Loc_ID) Then Selected_Map = PRIRELOR.Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
            If IsNothing(Selected_Map) Then
                If Is_PAD_D Then PAD_D__Controller.add_Note("Web_Lookup", "No v2 Map for " & Selected_Location.Loc_Name__Full)
                Lookup_Map.Search_Map(Selected_Location, Address, txtArea.Text.Trim, txtZipCode.Text.Trim, str_substate, My_ID, Digital_GPS)
            Else
                If Is_PAD_D Then PAD_D__Controller.add_Note("Web_Lookup", "v2 Map Used for " & Selected_Location.Loc_Name__Full)
                Lookup_Map.Search_Map(Selected_Location, Address, txtArea.Text.Trim, txtZipCode.Text.Trim, str_substate, My_ID, Selected_Map, Digital_GPS)
            End If
            Lookup_Map.Visible = True
        Catch ex As Exception
            ' Failures are logged and noted but never shown to the user.
            PRIRELOR.Loggingx.Logger.Record(ex, "Mapping Lookup", FILE_TAG, False)
            If Is_PAD_D Then PAD_D__Controller.add_Note("Web_Lookup", "Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs off the UI thread. Invoke blocks until the UI thread has re-enabled the four lookup
    ''' buttons through Web_Lookup__Finished.
    ''' </summary>
    Private Sub Web_Lookup__Thread(ByVal address As String)
        Navigate_To_This(address)
        Me.Invoke(New MethodInvoker(AddressOf Web_Lookup__Finished))
    End Sub
    Private Sub Web_Lookup__Finished()
        buttAreaLookup.Enabled = True
        buttCrossLookup.Enabled = True
        buttCornerLookup.Enabled = True
        buttLookup.Enabled = True
    End Sub
    Private Sub buttAreaLookup_MouseHover(sender As Object, e As EventArgs) Handles buttAreaLookup.MouseHover

        ' Highlights the field this button reads, but only while the address is editable on a new
        ' call. MouseLeave restores it to white under the same condition.
        If Not (txtAddress.ReadOnly Or Not Screen_Detail.CallType = CallTypes.New_Call) Then txtAddress.BackColor = Color.Yellow
    End Sub
    Private Sub buttAreaLookup_MouseLeave(sender As Object, e As EventArgs) Handles buttAreaLookup.MouseLeave

        If Not (txtAddress.ReadOnly Or Not Screen_Detail.CallType = CallTypes.New_Call) Then txtAddress.BackColor = Color.White
    End Sub
    Private Sub buttCornerLookup_Click(sender As Object, e As EventArgs) Handles buttCornerLookup.Click
        ' Joins the two cross streets with " and " when the second one is present. Leading
        ' characters that aren't letters, digits included, are then stripped, so "  3rd St"
        ' becomes "rd St". An empty result still reaches Web_Lookup.
        Dim tmp As String = If(txtCross2.Text.Trim = "", txtCross1.Text.Trim, txtCross1.Text.Trim & " and " & txtCross2.Text.Trim)
        If Not tmp = "" Then
            Do Until tmp = "" OrElse Char.IsLetter(tmp(0))
                tmp = tmp.Substring(1)
            Loop
        End If
        Web_Lookup(tmp)
    End Sub
    Private Sub buttCornerLookup_MouseHover(sender As Object, e As EventArgs) Handles buttCornerLookup.MouseHover

        If Screen_Detail.CallType = CallTypes.New_Call Then txtCross1.BackColor = Color.Yellow : txtCross2.BackColor = Color.Yellow
    End Sub
    Private Sub buttCornerLookup_MouseLeave(sender As Object, e As EventArgs) Handles buttCornerLookup.MouseLeave

        If Screen_Detail.CallType = CallTypes.New_Call Then txtCross1.BackColor = Color.White : txtCross2.BackColor = Color.White
    End Sub
    Private Sub buttCrossLookup_Click(sender As Object, e As EventArgs) Handles buttCrossLookup.Click
        ' The string always contains " and ", so it is never empty. Stripping leading non-letters
        ' drops the house number, so "123 Main St" with cross "Oak Ave" becomes "Main St and Oak
        ' Ave".
        Dim tmp As String = txtAddress.Text.Trim & " and " & txtCross1.Text.Trim
        If Not tmp = "" Then
            Do Until String.IsNullOrEmpty(tmp) OrElse Char.IsLetter(tmp(0))
                tmp = tmp.Substring(1)
            Loop
        End If
        Web_Lookup(tmp)
    End Sub
    Private Sub buttCrossLookup_MouseHover(sender As Object, e As EventArgs) Handles buttCrossLookup.MouseHover

        If Not (txtAddress.ReadOnly Or Not Screen_Detail.CallType = CallTypes.New_Call) Then txtAddress.BackColor = Color.Yellow : txtCross1.BackColor = Color.Yellow
    End Sub
    Private Sub buttCrossLookup_MouseLeave(sender As Object, e As EventArgs) Handles buttCrossLookup.MouseLeave

        If Not (txtAddress.ReadOnly Or Not Screen_Detail.CallType = CallTypes.New_Call) Then txtAddress.BackColor = Color.White : txtCross1.BackColor = Color.White
    End Sub

    Private Sub cmbRef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRef.SelectedIndexChanged
        ' Acts only on a user selection during a new call. The address box stays read-only until a
        ' referral is chosen.
        If cmbRef.Focused Then
            If Screen_Detail.CallType = CallTypes.New_Call Then
                If cmbRef.Text = "" Then
                    txtAddress.ReadOnly = True
                Else
                    txtAddress.ReadOnly = False
                    Dim tmp As Integer = txtAddress.Text.IndexOf("Referral!")
                End If
            End If
        End If
    End Sub
    Private Sub cmbRef_Enter(sender As Object, e As EventArgs) Handles cmbRef.Enter
    End Sub

    Private Sub txtExtra_Enter(sender As Object, e As EventArgs) Handles txtExtra.Enter
    End Sub
    Private Sub rbExtraCancel_CheckedChanged(sender As Object, e As EventArgs) Handles rbExtraCancel.CheckedChanged
        ' Fires both when the button becomes checked and when it becomes unchecked.
        txtExtra.Text = Screen_Detail.CallInfo.Cancel_Reason
    End Sub
    Private Sub rbExtraNotes_CheckedChanged(sender As Object, e As EventArgs) Handles rbExtraNotes.CheckedChanged
        ' VB strings have no escapes, so this replaces the literal two characters "\n" with two
        ' spaces. The change is written back to CallInfo, so it lasts beyond this display.
        If Screen_Detail.CallInfo.Extra_Notes IsNot Nothing AndAlso Screen_Detail.CallInfo.Extra_Notes.Contains("\n") Then Screen_Detail.CallInfo.Extra_Notes = Screen_Detail.CallInfo.Extra_Notes.Replace("\n", "  ")
        txtExtra.Text = Screen_Detail.CallInfo.Extra_Notes
    End Sub

    Private Sub txtCarYear_Enter(sender As Object, e As EventArgs) Handles txtCarYear.Enter
    End Sub
    Private Sub txtCarYear_Leave(sender As Object, e As EventArgs) Handles txtCarYear.Leave
        ' Normalizes the typed year. "u", "uk" and "?" become "?". A value below 1000 is read as a
        ' two-digit year: 2000 is added unless the result would be more than two years past the
        ' current year, in which case 1900 is used, so "98" becomes "1998" and "5" becomes "2005".
        ' Anything above 3000 becomes "2000".
        If txtCarYear.Text.Trim = "" Then Refresh__Models() : Exit Sub
        If txtCarYear.Text.ToLower = "u" Or txtCarYear.Text.ToLower = "uk" Or txtCarYear.Text = "?" Then
            txtCarYear.Text = "?"
        ElseIf Val(txtCarYear.Text) < 1000 Then
            If Val(txtCarYear.Text) + 2000 > Now.Year + 2 Then
                txtCarYear.Text = Val(txtCarYear.Text) + 1900
            Else
                txtCarYear.Text = Val(txtCarYear.Text) + 2000
            End If
        End If
        If Val(txtCarYear.Text) > 3000 Then txtCarYear.Text = "2000"
        Refresh__Models()
        Check_Model_Selection()
        ' The screen is refreshed only for a four-character year, so "?" skips it.
        ' Check_Model_Selection may already have refreshed it.
        If txtCarYear.Text.Length = 4 Then Refresh__Screen()
    End Sub
    Private Sub cmbMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMake.SelectedIndexChanged
        ' The Focused check stops code-driven index changes, such as the SelectedIndex set in
        ' Refresh__MM, from running this chain again.
        If cmbMake.Focused Then Refresh__Models() : Check_Model_Selection() : Refresh__Screen()

    End Sub
    Private Sub cmbMake_Enter(sender As Object, e As EventArgs) Handles cmbMake.Enter
    End Sub
    ''' <summary>
    ''' Type-ahead: finds the first item that starts with the typed text, ignoring case. It fills in
    ''' that item's full text and selects the untyped tail, so the next keystroke replaces it. For
    ''' example, "to" against "Toyota" selects "yota". Backspace and Delete are skipped so the user
    ''' can clear a suggestion.
    ''' </summary>
    Private Sub cmbMake_KeyUp(sender As Object, e As KeyEventArgs) Handles cmbMake.KeyUp
        If cmbMake.Text = "" Then Return
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then Exit Sub

        Dim i, pos As Long
        For i = 0 To cmbMake.Items.Count - 1
            If InStr(1, cmbMake.Items(i).Text, cmbMake.Text, CompareMethod.Text) = 1 Then
                pos = cmbMake.SelectionStart
                cmbMake.Text = cmbMake.Items(i).Text
                cmbMake.SelectionStart = pos
                cmbMake.SelectionLength = Len(cmbMake.Text) - pos
                Exit For
            End If
        Next
        i = 0 : pos = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the make list from either the general lists or the LS lists, depending on
    ''' General_Models_Listed. Models are rebuilt only for the make whose name exactly equals the
    ''' typed make. Those models skip blank names and other makes, skip years that don't match when
    ''' the parsed year is positive, and, in the general lists, skip name-variation references. The
    ''' typed make and model text are put back after each rebuild.
    ''' </summary>
    Private Sub Refresh__MM()
        Dim tmp_year As Integer = sInt(txtCarYear.Text.Trim)
        Dim tmp_make As String = cmbMake.Text
        cmbMake.Items.Clear()
        If General_Models_Listed Then
            For Each tmp_make_detail In PRIRELOR.MM.Mgr.Make_List
                Dim tmp_CBI_make As New ucAutomotive.ComboBoxItem(tmp_make_detail.Name, tmp_make_detail.MyID)
                cmbMake.Items.Add(tmp_CBI_make)
                If tmp_make_detail.Name = tmp_make Then
                    'Refresh Models
                    Dim tmp_model As String = cmbModel.Text
                    cmbModel.Items.Clear()
                    For Each tmp_model_detail In PRIRELOR.MM.Mgr.Model_List
                        If tmp_model_detail.Name = "" Then Continue For
                        If tmp_model_detail.VMake_ID <> tmp_make_detail.MyID Then Continue For
                        If tmp_year > 0 Then If Not tmp_model_detail.Years.Contains(tmp_year) Then Continue For
                        If tmp_model_detail.Model_Type = PRIRELOR.MM.Model_Types.Name_Variation_Ref Then Continue For
                        Dim tmp_CBI_model As New ucAutomotive.ComboBoxItem(tmp_model_detail.Name, tmp_model_detail.MyID)
                        cmbModel.Items.Add(tmp_CBI_model)
                    Next
                    cmbModel.Text = tmp_model
                End If
            Next
            cmbMake.Text = tmp_make
        Else
            For Each tmp_make_detail In PRIRELOR.MM.Mgr.LSMakes
                Dim tmp_CBI_make As New ucAutomotive.ComboBoxItem(tmp_make_detail.Name, tmp_make_detail.MyID)
                cmbMake.Items.Add(tmp_CBI_make)
                If tmp_make_detail.Name = tmp_make Then
                    'Refresh Models
                    Dim tmp_model As String = cmbModel.Text
                    cmbModel.Items.Clear()
                    For Each tmp_model_detail In PRIRELOR.MM.Mgr.LSModels
                        If tmp_model_detail.Name = "" Then Continue For
                        If tmp_model_detail.VMake_ID <> tmp_make_detail.MyID Then Continue For
                        If tmp_year > 0 Then If Not tmp_model_detail.Years.Contains(tmp_year) Then Continue For
                        Dim tmp_CBI_model As New ucAutomotive.ComboBoxItem(tmp_model_detail.Name, tmp_model_detail.MyID)
                        cmbModel.Items.Add(tmp_CBI_model)
                    Next
                    cmbModel.Text = tmp_model
                End If
            Next
            cmbMake.Text = tmp_make
        End If

        Dim xText As String = cmbModel.Text
        Dim x = DirectCast(cmbMake.SelectedItem, ucAutomotive.ComboBoxItem)

        'cmbModel Sort
        Dim tmp_models As Object = cmbModel.Items.Cast(Of Object)().OrderBy(Function(item) item.ToString()).ToArray()
        cmbModel.Items.Clear()
        cmbModel.Items.AddRange(tmp_models)

        If x Is Nothing Then cmbModel.Text = xText : Exit Sub
        cmbMake.SelectedIndex = cmbMake.Items.IndexOf(x)
    End Sub

    ''' <summary>
    ''' With year, make and model all filled in, colours the model box green for an exact,
    ''' case-sensitive match to a listed model, or coral otherwise, and refreshes the screen either
    ''' way. Text containing "--" is first reduced with Cut. If any of the three fields is blank,
    ''' the box keeps its window colour and the screen is not refreshed.
    ''' </summary>
    Private Sub Check_Model_Selection()
        cmbModel.BackColor = SystemColors.Window
        If Not txtCarYear.Text = "" AndAlso Not cmbMake.Text = "" AndAlso Not cmbModel.Text = "" Then
            Dim look_for As String = cmbModel.Text : If look_for.Contains("--") Then look_for = Cut(look_for, "--").Trim
            For x = 0 To cmbModel.Items.Count - 1
                If CType(cmbModel.Items(x), ucAutomotive.ComboBoxItem).Text = look_for Then
                    cmbModel.BackColor = Color.LightGreen
                    Refresh__Screen()
                    Exit Sub
                End If
            Next
            cmbModel.BackColor = Color.LightCoral
            Refresh__Screen()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same type-ahead as the make box and also marks the result: green when a model was
    ''' found, coral when no item starts with the typed text.
    ''' </summary>
    Private Sub cmbModel_KeyUp(sender As Object, e As KeyEventArgs) Handles cmbModel.KeyUp
        If cmbModel.Text = "" Then Return
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then Return

        Dim i, pos As Long
        For i = 0 To cmbModel.Items.Count - 1
            If InStr(1, cmbModel.Items(i).Text, cmbModel.Text, CompareMethod.Text) = 1 Then
                pos = cmbModel.SelectionStart
                cmbModel.Text = cmbModel.Items(i).Text
                cmbModel.SelectionStart = pos
                cmbModel.SelectionLength = Len(cmbModel.Text) - pos
                cmbModel.BackColor = Color.LightGreen
                Exit Sub
            End If
        Next
        i = 0 : pos = 0
        cmbModel.BackColor = Color.LightCoral
    End Sub
    Private Sub cmbModel_Enter(sender As Object, e As EventArgs) Handles cmbModel.Enter
    End Sub

    Private Sub cmbColor_KeyUp(sender As Object, e As KeyEventArgs) Handles cmbColor.KeyUp
        If cmbColor.Text = "" Then Return
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then Exit Sub

        Dim i, pos As Long
        For i = 0 To cmbColor.Items.Count - 1
            ' Color items are plain strings, so they are compared directly rather than through a
            ' Text property.
            If InStr(1, cmbColor.Items(i), cmbColor.Text, CompareMethod.Text) = 1 Then
                pos = cmbColor.SelectionStart
                cmbColor.Text = cmbColor.Items(i)
                cmbColor.SelectionStart = pos
                cmbColor.SelectionLength = Len(cmbColor.Text) - pos
                Exit For
            End If
        Next
        i = 0 : pos = 0
    End Sub
    Private Sub cmbColor_Enter(sender As Object, e As EventArgs) Handles cmbColor.Enter
    End Sub


    ''' <summary>
    ''' Set from the caller-number lookup (Check_Five9): the account the number belongs to, which the
    ''' dispatcher is then asked to pick.
    ''' </summary>
    Private Account_Selection_Title As String
    ''' <summary>
    ''' Set together with Account_Selection_Title. Check_Account_Selection clears it after a single
    ''' lookup attempt.
    ''' </summary>
    Private Account_Selection_Required As Boolean
End Class
