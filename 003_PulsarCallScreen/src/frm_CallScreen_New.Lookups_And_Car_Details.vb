' Handles the call screen's lookup and vehicle-entry events. It formats callback numbers, narrows
' the sub-area list from a typed prefix, builds map URLs from the address and cross streets and
' loads them in the embedded browser, and autocompletes and checks the make, model and colour
' boxes. Account, zone and discount changes end in Refresh__Screen. Many handlers return early
' unless their control has focus, so setting a value in code does not start another refresh.
' Screen_Detail, Selected_Location, Selected_Area and Selected_Zone are shared form state that
' these handlers read and change.
#Region "Imports"

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math

#End Region

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Puts dashes into the callback number when the box loses focus, with grouping chosen by
    ''' country. For AU, "12345678" becomes "12-34-5678". Elsewhere, "5551234567" becomes
    ''' "555-123-4567". A value one character longer is reformatted only if it already has a dash:
    ''' the dashes are removed, then the number is regrouped. Other lengths are left as typed.
    ''' </summary>
    Private Sub txtCallBack_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallBack.Leave

        If My.Settings.Country_Code = "AU" Then

            If txtCallBack.Text.Length = 8 Then
                txtCallBack.Text = txtCallBack.Text.Substring(0, 2) & "-" & txtCallBack.Text.Substring(2, 2) & "-" & txtCallBack.Text.Substring(4)
            ElseIf txtCallBack.Text.Length = 9 Then
                If txtCallBack.Text.IndexOf("-") > -1 Then
                    txtCallBack.Text = txtCallBack.Text.Replace("-", "")
                    txtCallBack.Text = txtCallBack.Text.Substring(0, 2) & "-" & txtCallBack.Text.Substring(2, 2) & "-" & txtCallBack.Text.Substring(4)
                End If
            End If

        Else

            If txtCallBack.Text.Length = 10 Then
                txtCallBack.Text = txtCallBack.Text.Substring(0, 3) & "-" & txtCallBack.Text.Substring(3, 3) & "-" & txtCallBack.Text.Substring(6)
            ElseIf txtCallBack.Text.Length = 11 Then
                If txtCallBack.Text.IndexOf("-") > -1 Then
                    txtCallBack.Text = txtCallBack.Text.Replace("-", "")
                    txtCallBack.Text = txtCallBack.Text.Substring(0, 3) & "-" & txtCallBack.Text.Substring(3, 3) & "-" & txtCallBack.Text.Substring(6)
                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' Shows the sub-area tab so the list being filtered is visible while the area is typed.
    ''' </summary>
    Private Sub txtArea_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArea.Enter
        tcView.SelectTab(tpSubAreas)
    End Sub

    ''' <summary>
    ''' Enter clears the prefix, and txtPrefix_TextChanged then clears the sub-area filter and
    ''' refreshes the list.
    ''' </summary>
    Private Sub txtArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArea.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtPrefix.Text = ""
            End If
        Catch ex As Exception
            MsgBox("Error " & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Three characters with a digit in second place, such as "A14", are taken as a prefix code.
    ''' They move into txtPrefix, whose TextChanged handler sets the filter to that text and
    ''' refreshes. The filter is cleared first so the same prefix entered again still takes effect.
    ''' Any other text only refreshes the sub-area list.
    ''' </summary>
    Private Sub txtArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArea.KeyUp
        Try
            If txtArea.Text.Length = 3 AndAlso Char.IsDigit(txtArea.Text(1)) Then
                'Zone A147=Area 147
                Screen_Detail.SubArea_Filter = ""
                txtPrefix.Text = txtArea.Text
                txtArea.Text = ""
            Else
                Refresh__SubAreas()
            End If
        Catch ex As Exception
            MsgBox("Error " & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while the user is typing in the box, so filling it from code does not refresh the
    ''' common-location list.
    ''' </summary>
    Private Sub txtBusiness_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusiness.TextChanged
        If txtBusiness.Focused = False Then Exit Sub
        Refresh__CommonLocation()

    End Sub

    ''' <summary>
    ''' Focus goes back to the business box after the tab switch so typing continues there.
    ''' </summary>
    Private Sub txtBusiness_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusiness.Enter
        tcView.SelectTab(tpCommonLocations)
        txtBusiness.Focus()
    End Sub

    Private Sub buttAreaLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAreaLookup.Click
        Web_Lookup(txtAddress.Text.Trim)
    End Sub
    ''' <summary>
    ''' Example: "Main St+%26+Oak Ave" splits into two parts, each part is escaped, and the result
    ''' is "Main%20St+%26+Oak%20Ave". If the joiner were escaped along with the rest, the map query
    ''' would see one street name instead of an intersection.
    ''' </summary>
    Private Function Encode_Lookup_Text(s As String) As String
        ' Each street part is escaped; the "+%26+" joiner between streets is kept as is.
        Dim Parts As String() = s.Split(New String() {"+%26+"}, StringSplitOptions.None)
        For I As Integer = 0 To Parts.Length - 1
            Parts(I) = Uri.EscapeDataString(Parts(I))
        Next
        Return String.Join("+%26+", Parts)
    End Function
    Private Sub Navigate_To_This(s As String)
        WebBrowser1.Navigate(s)
    End Sub

    ''' <summary>
    ''' Builds a map URL for the given street text and loads it in the embedded browser. Location 0
    ''' means USA. Otherwise the location's country code is used, and AU and CA are written out as
    ''' full names for the query text. An empty country becomes "UK" for the cc parameter only, with
    ''' nothing appended to the query. Holding Shift uses a Google Maps query with %20 turned into
    ''' "+". Otherwise the in-house mapping page is used, and it gets the location id unless map
    ''' zones are disabled in settings. The state and zip are added with leading commas, so blank
    ''' ones add nothing.
    ''' </summary>
    Private Sub Web_Lookup(Address As String)

        ' Lets pending UI messages run before the URL is built.
        My.Application.DoEvents()


        Dim Finished_Address As String
        Dim Country As String
        Dim CtyAppend As String

        CtyAppend = ""

        Country = ""

        If Selected_Location = 0 Then
            Country = "USA"
        Else
            Country = Locs.Location(Selected_Location).Country.ToUpper
        End If

        CtyAppend = Country

        If CtyAppend = "AU" Then CtyAppend = "Australia"
        If CtyAppend = "CA" Then CtyAppend = "Canada"

        If CtyAppend <> "" Then CtyAppend = "," & CtyAppend

        If Country = "" Then Country = "UK"

        Dim State = Locs.Area(Selected_Area).State_Initial

        If State <> "" Then State = "," & State

        Dim ZipCode = txtZipCode.Text.Trim

        If ZipCode <> "" Then ZipCode = "," & ZipCode


        Finished_Address = ""
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            Finished_Address = "http://maps.google.com/maps?mrt=loc&q=" & Encode_Lookup_Text(Address).Replace("%20", "+") & "," & Uri.EscapeDataString(txtArea.Text).Replace("%20", "+") & State & ZipCode & CtyAppend
        Else
            Finished_Address = "http://mapping.example/apps/mapthis2/mapthis.aspx?" & IIf(My.Settings.Disable__Map_Zones = False, "locid=" & Locs.Location(Selected_Location).ID_String & "&", "") & "st=" & Encode_Lookup_Text(Address) & "," & Uri.EscapeDataString(txtArea.Text) & State & ZipCode & CtyAppend & "&zl=" & My.Settings.Stored_Map_ZoomLevel & "&cc=" & Country

        End If

        ' All four lookup buttons are disabled so another lookup cannot start while this one is
        ' being sent.
        buttAreaLookup.Enabled = False
        buttCrossLookup.Enabled = False
        buttCornerLookup.Enabled = False
        buttLookup.Enabled = False

        Web_Lookup__Thread(Finished_Address)

        If tcView.SelectedTab.Name <> tpBrowser.Name Then tcView.SelectTab(tpBrowser)

    End Sub
    ''' <summary>
    ''' Asks the browser to navigate, then re-enables the lookup buttons. Navigate only starts the
    ''' load, so the buttons come back before the page has finished loading.
    ''' </summary>
    Private Sub Web_Lookup__Thread(address As String)

        Navigate_To_This(address)
        Web_Lookup__Finished()
        Me.Invoke(New MethodInvoker(AddressOf Web_Lookup__Finished))
    End Sub
    Private Sub Web_Lookup__Finished()
        buttAreaLookup.Enabled = True
        buttCrossLookup.Enabled = True
        buttCornerLookup.Enabled = True
        buttLookup.Enabled = True

    End Sub

    ''' <summary>
    ''' Highlights the address box to show which field the area lookup will use. This happens only
    ''' on new calls where the address can be edited. The ReadOnly test compares the flag with True
    ''' twice, which gives the flag itself.
    ''' </summary>
    Private Sub buttAreaLookup_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAreaLookup.MouseHover
        If txtAddress.ReadOnly = True = True Then Exit Sub
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtAddress.BackColor = Color.Yellow
    End Sub

    Private Sub buttAreaLookup_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAreaLookup.MouseLeave
        If txtAddress.ReadOnly = True = True Then Exit Sub
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtAddress.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Looks up a corner from the two cross-street boxes, joined by the encoded " &amp; " marker
    ''' when both are filled. Leading characters are removed until a letter comes first, so "123
    ''' Elm+%26+Oak" becomes "Elm+%26+Oak". Empty boxes send an empty lookup.
    ''' </summary>
    Private Sub buttCornerLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCornerLookup.Click
        Dim StreetNames As String
        If txtCross2.Text.Trim = "" Then
            StreetNames = txtCross1.Text.Trim
        Else
            StreetNames = txtCross1.Text.Trim & "+%26+" & txtCross2.Text.Trim
        End If
        If StreetNames <> "" Then
            Do Until StreetNames = "" OrElse Char.IsLetter(StreetNames(0)) = True
                StreetNames = StreetNames.Substring(1)
            Loop
        End If
        Web_Lookup(StreetNames)
    End Sub

    ''' <summary>
    ''' Unlike the address hover, this does not check ReadOnly, because the cross-street boxes are
    ''' highlighted on any new call.
    ''' </summary>
    Private Sub buttCornerLookup_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCornerLookup.MouseHover
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtCross1.BackColor = Color.Yellow
        txtCross2.BackColor = Color.Yellow
    End Sub

    Private Sub buttCornerLookup_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCornerLookup.MouseLeave
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtCross1.BackColor = Color.White
        txtCross2.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Joins the address and the first cross street. If the address is blank, the text starts with
    ''' "+%26+". The loop then removes those non-letter characters too, and only the cross street is
    ''' sent.
    ''' </summary>
    Private Sub buttCrossLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCrossLookup.Click
        Dim StreetNames As String
        StreetNames = txtAddress.Text.Trim & "+%26+" & txtCross1.Text.Trim
        If StreetNames <> "" Then
            Do Until StreetNames = "" OrElse Char.IsLetter(StreetNames(0)) = True
                StreetNames = StreetNames.Substring(1)
            Loop
        End If
        Web_Lookup(StreetNames)
    End Sub

    Private Sub buttCrossLookup_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCrossLookup.MouseHover
        If txtAddress.ReadOnly = True = True Then Exit Sub
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtAddress.BackColor = Color.Yellow
        txtCross1.BackColor = Color.Yellow
    End Sub

    Private Sub buttCrossLookup_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCrossLookup.MouseLeave
        If txtAddress.ReadOnly = True = True Then Exit Sub
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        txtAddress.BackColor = Color.White
        txtCross1.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Runs only when the user changes the reference on a new call. With no reference the address
    ''' is locked, and picking any reference unlocks it.
    ''' </summary>
    Private Sub cmbRef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRef.SelectedIndexChanged


        If cmbRef.Focused = False Then Exit Sub
        If Screen_Detail.CallType <> CallTypes.New_Call Then Exit Sub
        If cmbRef.Text = "" Then
            txtAddress.ReadOnly = True
        Else
            txtAddress.ReadOnly = False
            If txtAddress.Text.IndexOf("Referral!") > -1 Then

            End If

        End If

    End Sub

    Private Sub cmbRef_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRef.Enter
    End Sub

    Private Sub txtExtra_Enter(sender As Object, e As System.EventArgs) Handles txtExtra.Enter

    End Sub


    ''' <summary>
    ''' Each radio button loads its own saved text into the shared extra box. CheckedChanged also
    ''' fires when a button is unchecked, so the handler runs in both directions.
    ''' </summary>
    Private Sub rbExtraCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExtraCancel.CheckedChanged
        txtExtra.Text = Screen_Detail.CallInfo.Cancel_Reason
    End Sub

    Private Sub rbExtraNotes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExtraNotes.CheckedChanged
        txtExtra.Text = Screen_Detail.CallInfo.Extra_Notes
    End Sub

    Private Sub lvServices_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvServices.Enter
    End Sub
    Private Sub lvServices_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvServices.ItemCheck

    End Sub

    Private Sub txtCarYear_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCarYear.Enter

    End Sub

    ''' <summary>
    ''' Normalises the car year when focus leaves the box. "u", "uk" or "?" become "?". Values under
    ''' 1000 are two-digit years: 98 becomes 1998 because 2098 is more than two years ahead, while 5
    ''' becomes 2005. Text that isn't a number gives Val 0 and becomes "2000". Anything over 3000 is
    ''' also reset to "2000". A blank box only refreshes the models.
    ''' </summary>
    Private Sub txtCarYear_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCarYear.Leave

        If txtCarYear.Text.Trim = "" Then
            Refresh__Models()
            Exit Sub
        End If

        ' This branch catches "?" before the Val test, and "?" is one character long, so the
        ' screen refresh below is skipped for it.
        If txtCarYear.Text.ToLower = "u" Or txtCarYear.Text.ToLower = "uk" Or txtCarYear.Text = "?" Then
            txtCarYear.Text = "?"
        ElseIf Val(txtCarYear.Text) < 1000 Then
            If Val(txtCarYear.Text) + 2000 > Now.Year + 2 Then
                txtCarYear.Text = Val(txtCarYear.Text) + 1900
            Else
                txtCarYear.Text = Val(txtCarYear.Text) + 2000
            End If
        End If

        If Val(txtCarYear.Text) > 3000 Then
            txtCarYear.Text = "2000"
        End If

        Refresh__Models()
        Check_Model_Selection()
        ' Only a four-digit year triggers the full screen refresh.
        If txtCarYear.Text.Length = 4 Then Refresh__Screen()

    End Sub


    ''' <summary>
    ''' Changes from code are ignored. A user's pick reloads the models for that make, recolours the
    ''' model box, and refreshes the screen.
    ''' </summary>
    Private Sub cmbMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMake.SelectedIndexChanged
        If cmbMake.Focused = True Then
            Refresh__Models()
            Check_Model_Selection()
            Refresh__Screen()
        End If
    End Sub


    Private Sub cmbMake_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMake.Enter
    End Sub


    ''' <summary>
    ''' Autocompletes from the first item that starts with the typed text, ignoring case. Typing
    ''' "hon" when "Honda" is listed fills in "Honda" with "da" selected, so the next keystroke
    ''' overwrites the suggestion. Backspace and Delete skip the match so the user can shorten the
    ''' text. An empty box exits early.
    ''' </summary>
    Private Sub cmbMake_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMake.KeyUp
        'Auto-Complete
        Dim I As Long
        Dim H As Long
        If cmbMake.Text = "" Then Exit Sub ' loads lowest value alphabetically to text

        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
        Else
            For I = 0 To cmbMake.Items.Count - 1

                If InStr(1, cmbMake.Items(I), cmbMake.Text, CompareMethod.Text) = 1 Then
                    'should find first match via lookup
                    H = cmbMake.SelectionStart 'find original insertion point
                    cmbMake.Text = cmbMake.Items(I) 'load match
                    cmbMake.SelectionStart = H 'reset insertion point
                    cmbMake.SelectionLength = Len(cmbMake.Text) - H 'select all text after insertion point
                    Exit For
                End If
            Next I
        End If
        'end of auto-comp
        I = 0
        H = 0

    End Sub


    ''' <summary>
    ''' A model entry of the form "Model -- Make" also sets the make from the text after "--". For
    ''' example, "Civic -- Honda" sets the make to "Honda" before the model is checked.
    ''' </summary>
    Private Sub cmbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModel.SelectedIndexChanged
        If cmbModel.Focused = True Then
            If InStr(cmbModel.Text, "--") Then cmbMake.Text = Trim(Mid(cmbModel.Text, InStr(cmbModel.Text, "--") + 2))
            Check_Model_Selection()
            Refresh__Screen()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the make list from MM.Makes or MM.LSMakes, depending on General_Models_Listed. The
    ''' model list is rebuilt only for the make whose name matches the current make text. Models
    ''' whose name is blank are skipped, and the rest must match that make's ID. With a year above 0
    ''' a model must also list that year, while a blank or "?" year gives 0 and lets all years
    ''' through. The make and model texts are saved before each Clear and written back afterwards,
    ''' so the user's entries survive the rebuild. If no make matches, the model list is left as it
    ''' was.
    ''' </summary>
    Private Sub Refresh__MM()

        Dim TY_Make As IDSS.VMake
        Dim TY_Model As IDSS.VModel
        Dim TY_Make_Begin As String
        Dim TY_Model_Begin As String


        Dim Year As Integer

        Year = sInt(txtCarYear.Text.Trim)

        TY_Make_Begin = cmbMake.Text
        cmbMake.Items.Clear()

        If General_Models_Listed = True Then
            For Each TY_Make In MM.Makes
                cmbMake.Items.Add(TY_Make.Name)

                If TY_Make.Name = TY_Make_Begin Then
                    TY_Model_Begin = cmbModel.Text
                    cmbModel.Items.Clear()

                    For Each TY_Model In MM.Models
                        If TY_Model.Name = "" Then
                            'fyi empty slots exist
                        Else

                            If TY_Model.VMake_ID = TY_Make.MyID Then
                                If Year > 0 Then
                                    If TY_Model.Years.Contains(Year) = False Then Continue For
                                End If
                                cmbModel.Items.Add(TY_Model.Name)
                            End If
                        End If

                    Next
                    cmbModel.Text = TY_Model_Begin

                End If

            Next
            cmbMake.Text = TY_Make_Begin

        Else
            For Each TY_Make In MM.LSMakes
                cmbMake.Items.Add(TY_Make.Name)

                If TY_Make.Name = TY_Make_Begin Then
                    TY_Model_Begin = cmbModel.Text
                    cmbModel.Items.Clear()

                    For Each TY_Model In MM.LSModels
                        If TY_Model.Name = "" Then
                            'fyi empty slots exist
                        Else

                            If TY_Model.VMake_ID = TY_Make.MyID Then
                                If Year > 0 Then
                                    If TY_Model.Years.Contains(Year) = False Then Continue For
                                End If
                                cmbModel.Items.Add(TY_Model.Name)
                            End If
                        End If

                    Next
                    cmbModel.Text = TY_Model_Begin

                End If

            Next
            cmbMake.Text = TY_Make_Begin
        End If


    End Sub
    ''' <summary>
    ''' Colours the model box green when its text is one of the listed models and coral when it is
    ''' not. The colour is reset to the normal window colour first, so a missing year, make or model
    ''' leaves it neutral. Text containing "--" is first reduced with Cut before the lookup.
    ''' </summary>
    Private Sub Check_Model_Selection()

        Dim sModel As String
        cmbModel.BackColor = SystemColors.Window
        If txtCarYear.Text = "" Then Exit Sub
        If cmbMake.Text = "" Then Exit Sub
        If cmbModel.Text = "" Then Exit Sub

        sModel = cmbModel.Text
        If sModel.Contains("--") Then
            sModel = Cut(sModel, "--").Trim
        End If
        If cmbModel.Items.Contains(sModel) = True Then
            cmbModel.BackColor = Color.LightGreen
        Else
            cmbModel.BackColor = Color.LightCoral
        End If

    End Sub

    ''' <summary>
    ''' Uses the same prefix autocomplete as the make box and then re-checks the model, so the
    ''' colour follows each keystroke. Backspace and Delete return before the re-check.
    ''' </summary>
    Private Sub cmbModel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbModel.KeyUp
        'Auto-Complete
        Dim I As Long
        Dim H As Long
        If cmbModel.Text = "" Then Exit Sub ' loads lowest value alphabetically to text

        If e.KeyCode = Keys.Back Then Exit Sub
        If e.KeyCode = Keys.Delete Then Exit Sub

        For I = 0 To cmbModel.Items.Count - 1
            If InStr(1, cmbModel.Items(I), cmbModel.Text, CompareMethod.Text) = 1 Then
                'should find first match via lookup
                H = cmbModel.SelectionStart 'find original insertion point
                cmbModel.Text = cmbModel.Items(I) 'load match
                cmbModel.SelectionStart = H 'reset insertion point
                cmbModel.SelectionLength = Len(cmbModel.Text) - H 'select all text after insertion point
                Exit For
            End If
        Next I
        'end of auto-comp
        I = 0
        H = 0
        Check_Model_Selection()
    End Sub

    Private Sub cmbModel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbModel.Enter
    End Sub

    ''' <summary>
    ''' Uses the same first-prefix-match autocomplete for colours. Backspace and Delete leave the
    ''' text as typed.
    ''' </summary>
    Private Sub cmbColor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbColor.KeyUp
        'Auto-Complete
        Dim I As Long
        Dim H As Long
        If cmbColor.Text = "" Then Exit Sub ' loads lowest value alphabetically to text

        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
        Else
            For I = 0 To cmbColor.Items.Count - 1

                If InStr(1, cmbColor.Items(I), cmbColor.Text, CompareMethod.Text) = 1 Then
                    'should find first match via lookup
                    H = cmbColor.SelectionStart 'find original insertion point
                    cmbColor.Text = cmbColor.Items(I) 'load match
                    cmbColor.SelectionStart = H 'reset insertion point
                    cmbColor.SelectionLength = Len(cmbColor.Text) - H 'select all text after insertion point
                    Exit For
                End If
            Next I
        End If
        'end of auto-comp
        I = 0
        H = 0
    End Sub

    Private Sub cmbColor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbColor.Enter
    End Sub


    ''' <summary>
    ''' Uses the cursor's horizontal position to choose one of three images: left of 25 shows the
    ''' trunk, right of 75 shows the whole car, and anything between shows the interior.
    ''' </summary>
    Private Sub pbCar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseMove
        If e.X < 25 Then
            pbCar.Image = pbCarTrunk.Image
        ElseIf e.X > 75 Then
            pbCar.Image = pbCarCar.Image
        Else
            pbCar.Image = pbCarInt.Image
        End If
    End Sub

    ''' <summary>
    ''' Uses the same zones to record where the keys are: x = 10 gives "Trunk", x = 50 gives
    ''' "Interior", and x = 90 clears the location. The requirement list is then refreshed.
    ''' </summary>
    Private Sub pbCar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseDown
        If e.X < 25 Then
            lblKeyLocation.Text = "Trunk"
        ElseIf e.X > 75 Then
            lblKeyLocation.Text = ""
        Else
            lblKeyLocation.Text = "Interior"
        End If
        Refresh_Requirement_List()
    End Sub
    Private Sub buttServiceNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttServiceNote.Click
        Show__Service_Note()
    End Sub


    ''' <summary>
    ''' Acts only on Enter. If the text matches a fixed word, ignoring case, NoClose is cleared and
    ''' the form closes. The box is emptied after every attempt, whether it matched or not.
    ''' </summary>
    Private Sub txtClosePassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClosePassword.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If txtClosePassword.Text.ToUpper = "CLOSE_PASSWORD" Then
            NoClose = False
            Close()
        End If
        txtClosePassword.Text = ""
    End Sub

    ''' <summary>
    ''' Turns a stored call back into an editable new call. Calls of any other type are ignored.
    ''' Timing and closing fields are cleared, the schedule pickers are set to now, and the form is
    ''' unlocked. The tech time is now minus the configured time zone, plus the location's
    ''' adjustment. For example, a zone of 2 and an adjustment of -1 give now minus 3 hours. NowTime
    ''' and TempTime are set to the same instant before the zone and area refresh.
    ''' </summary>
    Private Sub buttReSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Screen_Detail.CallType <> CallTypes.CallView_Storage Then Exit Sub
        buttCloseCallAsQuote.Visible = True
        Screen_Detail.CallType = CallTypes.New_Call
        sThe_CallType = "callsearch"
        pQuote.Enabled = True
        txtCTook.Visible = False
        lblTook.Visible = False
        txtCClosed.Visible = False
        lblClosed.Visible = False
        dtpSch.Value = Now
        dtpSchTech_Local.Value = Now
        dtpSchTech.Value = Now.AddHours(My_Settings.Time_Zone * -1).AddHours(Locs.Location(Selected_Location).TimeAdj)
        Other__LockDown(False)
        buttChangeCall.Visible = True
        buttAddCall.Visible = True
        txtCClosed.Text = ""
        txtEventLog.Text = ""
        Label7.Visible = True
        rbExtraCancel.Visible = False
        rbExtraNotes.Visible = False
        With gbImportantInfo
            .Left = 460
            .Top = 504
            .Width = 560
            .Height = 200
        End With

        txtImportantInfo.Width = 544
        txtImportantInfo.Height = 174


        NowTime = Now
        TempTime = NowTime
        Refresh__ZoneVis()
        Area_Selected(False)

    End Sub


    ''' <summary>
    ''' Space opens the account drop-down list.
    ''' </summary>
    Private Sub cmbAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAccount.KeyDown
        If e.KeyCode = Keys.Space Then cmbAccount.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Only a user's choice runs this. A non-blank account sets the reference to "Account" and
    ''' unlocks the PO and membership boxes. The wait-for-email button is shown only for one named
    ''' account on new calls. The tow-paste button is shown only for another account name, compared
    ''' after trimming and uppercasing. The account information tab comes forward when that account
    ''' has requirements to show.
    ''' </summary>
    Private Sub cmbAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccount.SelectedIndexChanged
        If cmbAccount.Focused = False Then Exit Sub


        If cmbAccount.Text <> "" Then 'ok to change reference -- do not change if we have just entered a CC #
            cmbRef.Text = "Account"
            txtPO.ReadOnly = False
            txtMem.ReadOnly = False
            If cmbAccount.Text = "Cross Country" Then
                If Screen_Detail.CallType = CallTypes.New_Call Then
                    buttWaitforEmail.Visible = True
                Else
                    buttWaitforEmail.Visible = False
                End If
            Else
                buttWaitforEmail.Visible = False
            End If
        End If

        Refresh__Screen()
        If txtAccountRequirements.Text <> "" Then tcView.SelectTab(tpAccountInformation)

        If cmbAccount.Text = "GE Fin" Then

        End If

        If cmbAccount.Text.ToUpper.Trim = "USAC" Then
            buttTowPaste.Visible = True
        Else
            buttTowPaste.Visible = False
        End If


    End Sub

    Private Sub cmbAccount_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAccount.Enter
        If txtAccountRequirements.Text <> "" Then tcView.SelectTab(tpAccountInformation)

    End Sub

    ''' <summary>
    ''' A blank membership box gets the "Vin/Miles" placeholder back.
    ''' </summary>
    Private Sub txtMem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMem.Leave
        If txtMem.Text.Trim = "" Then
            txtMem.Text = "Vin/Miles"
        End If
    End Sub

    Private Sub txtPO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPO.Enter
        If txtAccountRequirements.Text <> "" Then tcView.SelectTab(tpAccountInformation)
    End Sub

    Private Sub txtMem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMem.Enter
        If txtAccountRequirements.Text <> "" Then tcView.SelectTab(tpAccountInformation)
    End Sub

    Private Sub txtPO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPO.Leave
        If txtPO.Text = "" Then Exit Sub
        If cmbAccount.Text = "" Then Exit Sub

    End Sub

    ''' <summary>
    ''' Sets Selected_Zone from the zone box. It is reset to 0 first. "*Select*" keeps 0 and
    ''' refreshes only if the user made the choice, a blank box keeps 0 without refreshing, and "Not
    ''' Zone-Able" gives -1. Any other name is searched in Active_Zones from index 1, so slot 0 is
    ''' never matched. A name with no match leaves 0 and does not refresh.
    ''' </summary>
    Private Sub cmbZone_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbZone.SelectedIndexChanged


        Selected_Zone = 0
        If cmbZone.Text = "*Select*" Then
            If cmbZone.Focused = False Then Exit Sub

            Refresh__Screen()
            Exit Sub
        End If

        If cmbZone.Text = "" Then Exit Sub

        If cmbZone.Text = "Not Zone-Able" Then
            Selected_Zone = -1
            Refresh__Screen()
            Exit Sub

        End If

        cmbZone.BackColor = Color.White


        For I = 1 To Active_Zones.GetUpperBound(0)

            If Active_Zones(I).Name = cmbZone.Text Then
                Selected_Zone = I
                Refresh__Screen()
                Exit Sub
            End If


        Next


    End Sub


    ''' <summary>
    ''' Checking or unchecking any discount refreshes the screen.
    ''' </summary>
    Private Sub lvDiscounts_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvDiscounts.ItemChecked
        Refresh__Screen()
    End Sub

    Private Sub lvDiscounts_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvDiscounts.MouseUp


    End Sub


    ''' <summary>
    ''' Clearing the prefix also clears the filter through txtPrefix_TextChanged. Focus then returns
    ''' to the area box.
    ''' </summary>
    Private Sub buttClearArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClearArea.Click
        txtPrefix.Text = ""
        txtArea.Focus()
    End Sub


    ''' <summary>
    ''' The filter is applied only when the trimmed prefix is longer than two characters or is
    ''' empty. One or two characters do nothing, so the list does not narrow on a partial code. The
    ''' untrimmed text is what gets stored as the filter.
    ''' </summary>
    Private Sub txtPrefix_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrefix.TextChanged
        If txtPrefix.Text.Trim.Length > 2 Or txtPrefix.Text.Trim = "" Then
            Screen_Detail.SubArea_Filter = txtPrefix.Text
            Refresh__SubAreas()
        End If
    End Sub

    Private Sub txtPrefix_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrefix.Enter
        tcView.SelectTab(tpSubAreas)

    End Sub


End Class
