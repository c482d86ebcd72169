' Builds the search results for a location form and handles many of its edit controls.
' Refresh_gx__Thread runs off the UI thread: it clears three result grids, splits the search box
' into upper-case words, and tests locations, personnel and sub-areas with the overloaded
' Refresh__gx__Check. Each match is marshalled back with Invoke to an Update routine that adds a
' grid row. The three flag fields are shared with the rest of the form to restart or abort a
' search. Most other handlers call Change_Made when the user edits a field, import zip codes from
' the clipboard, keep the dispatch number list, or apply a tax rate to the selected sub-areas.
Imports WelroTra.Per.mod_Per
Imports WelroTra.Pop_Builder
Imports Newtonsoft.Json
Imports WelroTra.GoogleMap
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When set while a search runs, the worker clears the grids and starts over with the current
    ''' search text at the next item it checks.
    ''' </summary>
    Private Refresh__Restart As Boolean
    ''' <summary>
    ''' True from the start of Refresh_gx__Thread until it returns by any path, including the
    ''' empty-search exit and a swallowed exception.
    ''' </summary>
    Private Refresh__Running As Boolean
    ''' <summary>
    ''' Checked after every item; when True the worker stops at once without running the remaining
    ''' Finished routines.
    ''' </summary>
    Private Refresh__Abort As Boolean

    ''' <summary>
    ''' Disabled while tax updates are sent, so the user cannot edit other area settings during the
    ''' wait loop.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

#Region "Refresh list functions Replacement"
    ''' <summary>
    ''' Runs as a background worker. Every grid change goes through Invoke or BeginInvoke so the
    ''' controls are only touched on the UI thread.
    ''' </summary>
    Private Sub Refresh_gx__Thread()
        'this routine uses many paranoid checks to assure it doesnt error on
        'restroui=ctiuve changes from backend
        'who kmnows why that behavior happens

        Refresh__Running = True

        Try
            Dim filter() As String = {""}

            Do
                Refresh__Restart = False
                ' EndInvoke blocks until the UI thread has cleared all three grids, so no stale
                ' rows are left ahead of the new results.
                Me.EndInvoke(Me.BeginInvoke(New MethodInvoker(AddressOf Refresh__Restarting)))

                ' An empty search returns with the grids already cleared, so clearing the box
                ' empties the results.
                If String.IsNullOrEmpty(txtSearchLoc.Text.Trim) Then
                    Refresh__Running = False
                    Exit Sub
                End If

                ' Words are split on single spaces, so "ABC  TX" with two spaces yields an empty
                ' word; Contains("") is always true, so that word matches every record.
                filter = txtSearchLoc.Text.ToUpper.Trim.Split(" ")

                Dim i As Integer

                For Each p In WelroTra.PRIRELOR.Location.Locations.Loc_List

                    If Refresh__gx__Check(p, filter) Then
                        Me.Invoke(New Refresh__gx__Update_LocDel(AddressOf Refresh__gx__Update_Loc), New Object() {p})
                    End If

                    If Refresh__Abort Then
                        Refresh__Running = False
                        Exit Sub
                    End If

                    ' Continue Do jumps from inside the For Each to the top of the outer loop,
                    ' which resets the flag, clears the grids and reloads the filter.
                    If Refresh__Restart Then Continue Do

                Next


                Me.Invoke(New MethodInvoker(AddressOf Refresh__gx__Finished_Loc))

                ' The loop starts at index 1, so slot 0 of Personnel_OLD_LIST is never searched;
                ' the same holds for Locs.Area below.
                For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If Refresh__gx__Check(Personnel_OLD_LIST(i), filter) Then
                        Me.Invoke(New PassIntDelegate(AddressOf Refresh__gx__Update_Per), New Object() {i})
                    End If

                    If Refresh__Abort Then
                        Refresh__Running = False
                        Exit Sub
                    End If

                    If Refresh__Restart Then Continue Do
                Next

                Me.Invoke(New MethodInvoker(AddressOf Refresh__gx__Finished_Per))

                For i = 1 To Locs.Area.GetUpperBound(0)
                    If Refresh__gx__Check(Locs.Area(i), filter) Then
                        Me.Invoke(New PassIntDelegate(AddressOf Refresh__gx__Update_Area), New Object() {i})
                    End If

                    If Refresh__Abort Then
                        Refresh__Running = False
                        Exit Sub
                    End If

                    If Refresh__Restart Then Continue Do
                Next

                ' The loop only repeats when a restart was requested during the last pass; a full
                ' pass with no request ends the search.
                If Not Refresh__Restart Then Exit Do

            Loop

            ' The area grid is sized only after the loop, while the location and personnel grids
            ' are sized inside each pass.
            Me.Invoke(New MethodInvoker(AddressOf Refresh__gx__Finished_Area))

        Catch ex As Exception

        End Try

        Refresh__Running = False
    End Sub

    Private Sub Refresh__gx__Finished_Per()
        gxResults_Per.AutoSizeColumns()
    End Sub

    Private Sub Refresh__gx__Finished_Area()
        gxResults_SubArea.AutoSizeColumns()
    End Sub

    Private Sub Refresh__gx__Finished_Loc()
        gxResults_Loc.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' The word NOSTATUS as the first search word selects locations with an empty Status, ignoring
    ''' any other words. Otherwise every word must appear in at least one field. For example, "OAK
    ''' TX" keeps a location named "Oakdale" in state "TX", but drops one in "CA".
    ''' </summary>
    Private Function Refresh__gx__Check(ByRef p As WelroTra.PRIRELOR.Location.Location__Detail, ByRef filter As String()) As Boolean
        If filter(0) = "NOSTATUS" Then
            If p.Status = "" Then
                Return True
            Else
                Return False
            End If
        Else
            For Each f As String In filter
                ' ID_String and Status are compared as stored, without upper-casing, while the
                ' search words are always upper case.
                If Not p.Loc_Name.ToUpper.Contains(f) AndAlso
                Not p.State_Initial.ToUpper.Contains(f) AndAlso
                Not p.ID_String.Contains(f) AndAlso
                Not p.Loc_ID.ToString.Contains(f) AndAlso
                Not p.Status.Contains(f) Then
                    Return False
                End If
            Next
            Return True
        End If
    End Function
    ''' <summary>
    ''' A word matches when it is in the area name or in the state initial. A missing state counts
    ''' as no match for that field rather than an error.
    ''' </summary>
    Private Function Refresh__gx__Check(ByRef p As strucArea, ByRef filter As String()) As Boolean
        For Each f As String In filter
            If Not p.Area_Name.ToUpper.Contains(f) AndAlso
                (IsNothing(p.State_Initial) OrElse
                Not p.State_Initial.ToUpper.Contains(f)) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Records with no name are skipped outright. Each word must be found in the name, the email,
    ''' one of outbound slots 1 to 4, or one of the listed contact and ID fields.
    ''' </summary>
    Private Function Refresh__gx__Check(ByRef p As strucPersonnel, ByRef filter As String()) As Boolean
        If IsNothing(p) Then Return False
        If IsNothing(p.Per_Name) Then Return False
        For Each f As String In filter

            If Not p.Per_Name.ToUpper.Contains(f) AndAlso
                Not p.Contact_Email.ToUpper.Contains(f) Then

                ' Errors reading the outbound slots are swallowed, so a short or missing OutBound
                ' array just falls through to the remaining fields.
                Try
                    If (p.OutBound(1) & "").ToUpper.Contains(f) Then Continue For
                    If (p.OutBound(2) & "").ToUpper.Contains(f) Then Continue For
                    If (p.OutBound(3) & "").ToUpper.Contains(f) Then Continue For
                    If (p.OutBound(4) & "").ToUpper.Contains(f) Then Continue For
                Catch ex As Exception

                End Try

                If Not (
                        p.JobTitle.ToString.ToUpper.Contains(f) OrElse
                        p.Login_Name.ToUpper.Contains(f) OrElse
                        p.Dispatch_Center.ToUpper.Contains(f) OrElse
                        p.Contact_Home.ToUpper.Contains(f) OrElse
                        p.Contact_Work.ToUpper.Contains(f) OrElse
                        p.Contact_Per.ToUpper.Contains(f) OrElse
                        p.Call_Sign.ToUpper.Contains(f) OrElse
                        p.Displayed_ID.ToUpper.Contains(f) OrElse
                        p.ID.ToUpper.Contains(f) OrElse
                        p.Emp_ID.ToUpper.Contains(f) OrElse
                        p.GPS__Device_ID.ToUpper.Contains(f)) Then
                    Return False
                End If
            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' The Location column is filled by following the area's Location_Pointer into Locs.Location,
    ''' so that pointer must be a valid index.
    ''' </summary>
    Private Sub Refresh__gx__Update_Area(ByVal i As Integer)
        With gxResults_SubArea.AddItem

            .BeginEdit()
            .Cells("Location").Value = Locs.Location(Locs.Area(i).Location_Pointer).Loc_Name__Full
            .Cells("Area").Value = Locs.Area(i).Area_Name
            .Cells("State").Value = Locs.Area(i).State_Initial
            .EndEdit()
        End With
    End Sub

    Private Sub Refresh__gx__Update_Loc(ByVal loc As WelroTra.PRIRELOR.Location.Location__Detail)
        With gxResults_Loc.AddItem

            .BeginEdit()
            .Cells("Location").Value = loc.Loc_Name__Full
            .Cells("Status").Value = loc.Status
            .Cells("State").Value = loc.State_Initial
            .Cells("ID OLD").Value = loc.ID_String
            .Cells("ID").Value = loc.Loc_ID
            .Cells("DB Name").Value = loc.Loc_Name
            .EndEdit()
        End With
    End Sub

    ''' <summary>
    ''' The row is read by index from Personnel_OLD_LIST when this runs on the UI thread, not
    ''' captured when the match was found.
    ''' </summary>
    Private Sub Refresh__gx__Update_Per(ByVal i As Integer)
        With gxResults_Per.AddItem

            .BeginEdit()
            .Cells("Location").Value = Personnel_OLD_LIST(i).Master_Location
            .Cells("Name").Value = Personnel_OLD_LIST(i).Per_Name
            .Cells("Title").Value = Personnel_OLD_LIST(i).JobTitle.ToString
            .Cells("Email").Value = Personnel_OLD_LIST(i).Contact_Email

            ' Each outbound cell shows the used label and the number joined by ": ". If the arrays
            ' are short, the remaining outbound cells are left blank.
            Try
                .Cells("Outbound1").Value = (Personnel_OLD_LIST(i).OutBound_Used(1) & ": " & Personnel_OLD_LIST(i).OutBound(1)) & ""
                .Cells("Outbound2").Value = (Personnel_OLD_LIST(i).OutBound_Used(2) & ": " & Personnel_OLD_LIST(i).OutBound(2)) & ""
                .Cells("Outbound3").Value = (Personnel_OLD_LIST(i).OutBound_Used(3) & ": " & Personnel_OLD_LIST(i).OutBound(3)) & ""
                .Cells("Outbound4").Value = (Personnel_OLD_LIST(i).OutBound_Used(4) & ": " & Personnel_OLD_LIST(i).OutBound(4)) & ""
            Catch ex As Exception

            End Try

            .Cells("Login").Value = Personnel_OLD_LIST(i).Login_Name
            .Cells("CDU Block").Value = Personnel_OLD_LIST(i).Block_CDU
            .Cells("Pick Block").Value = Personnel_OLD_LIST(i).Block_LP
            .Cells("LS Block").Value = Personnel_OLD_LIST(i).Block_LS
            .Cells("Msg Block").Value = Personnel_OLD_LIST(i).Block_Msg

            .Cells("Center").Value = Personnel_OLD_LIST(i).Dispatch_Center
            .Cells("Home").Value = Personnel_OLD_LIST(i).Contact_Home
            .Cells("Personal").Value = Personnel_OLD_LIST(i).Contact_Per
            .Cells("Work").Value = Personnel_OLD_LIST(i).Contact_Work
            .Cells("Callsign").Value = Personnel_OLD_LIST(i).Call_Sign
            .Cells("Displayed ID").Value = Personnel_OLD_LIST(i).Displayed_ID
            .Cells("System ID").Value = Personnel_OLD_LIST(i).ID
            .Cells("Emp ID").Value = Personnel_OLD_LIST(i).Emp_ID
            .Cells("GPS ID").Value = Personnel_OLD_LIST(i).GPS__Device_ID
            .EndEdit()

        End With
    End Sub

    Private Sub Refresh__Restarting()
        gxResults_Loc.ClearItems()
        gxResults_Per.ClearItems()
        gxResults_SubArea.ClearItems()
    End Sub

#End Region

    ''' <summary>
    ''' Does nothing unless a saved location is selected, since every new zip code is tied to
    ''' Selected_Location.Loc_ID.
    ''' </summary>
    Private Sub buttImportZipsOnly_Click(sender As Object, e As EventArgs) Handles buttImportZipsOnly.Click
        If IsNothing(Selected_Location) OrElse Selected_Location.Loc_ID = 0 Then Exit Sub

        Dim t As String = (Clipboard.GetText & "").Trim
        Dim sample As String = ""
        Dim ln As String
        ' Commas and periods become line breaks, so "12345, 67890.11111" becomes three separate
        ' entries.
        t = t.Replace(",", vbCrLf).Trim
        t = t.Replace(".", vbCrLf).Trim

        Do Until String.IsNullOrEmpty(t)

            ' Cut is called with vbLf as the separator. Trim then strips the carriage return left
            ' over from vbCrLf.
            ln = Cut(t, vbLf).Trim
            If Not String.IsNullOrEmpty(ln) Then
                sample &= ln & vbCrLf
            End If

        Loop

        If MessageBox.Show("Does this look correct?" & vbCrLf & "Zipcode" & vbCrLf & sample, "Import", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The clipboard is read again because the preview loop used up t.
        t = (Clipboard.GetText & "").Trim
        t = t.Replace(",", vbCrLf).Trim
        t = t.Replace(".", vbCrLf).Trim

        Dim added As New List(Of String)
        Dim zip As ZipCodes

        Do Until String.IsNullOrEmpty(t)

            ln = Cut(t, vbLf).Trim
            If Not String.IsNullOrEmpty(ln) Then
                ' Duplicates within one paste are added only once. For example,
                ' "12345,67890,12345" inserts 12345 and 67890.
                If Not added.Contains(ln) Then
                    added.Add(ln)
                    zip = New ZipCodes
                    zip.Zipcode = ln
                    zip.Total_Pop = 0
                    zip.Notes = ""
                    zip.Location = Selected_Location.Loc_ID

                    ' A grid row is added only when ZipCodes__Insert reports success, so the grid
                    ' only lists zip codes that were saved.
                    If ZipCodes__Insert(zip) Then
                        With gxZips.AddItem
                            .BeginEdit()
                            .Cells("Zipcode").Value = zip.Zipcode
                            .Cells("Population").Value = zip.Total_Pop
                            .Cells("Notes").Value = zip.Notes
                            .EndEdit()
                        End With
                    End If

                End If
            End If
        Loop
        gxZips.AutoSizeColumns()
        gxZips.Refresh()

        Dim pop As Integer = 0

        ' The population total covers only the selected grid rows, with thousands separators
        ' removed before conversion. The zip count covers all rows.
        For Each selected As Janus.Windows.GridEX.GridEXSelectedItem In gxZips.SelectedItems
            pop += sInt((selected.GetRow.Cells("Population").Text & "").Replace(",", "").Trim)
        Next

        lblZipCount.Text = gxZips.RowCount & " Zipcodes  " & pop.ToString & " Population"

        MsgBox("done")

    End Sub

    Private Sub rbGPS_PW_CheckedChanged(sender As Object, e As EventArgs) Handles rbGPS_PW.CheckedChanged

    End Sub

    ''' <summary>
    ''' A right click copies the map link for the selected location to the clipboard; any other
    ''' button opens it.
    ''' </summary>
    Private Sub buttViewOnly_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttViewOnly.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Clipboard.SetText("http://maps.dispatch.example/apps/mapthis3/mapthis.aspx?locid=" & Selected_Location.ID_Num.ToString)
        Else
            Process.Start("http://maps.dispatch.example/apps/mapthis3/mapthis.aspx?locid=" & Selected_Location.ID_Num.ToString)
        End If
    End Sub

    Private Sub buttViewOnly_Click(sender As Object, e As EventArgs) Handles buttViewOnly.Click

    End Sub

    Private Sub cbDisableMapAccess_CheckedChanged(sender As Object, e As EventArgs) Handles cbDisableMapAccess.CheckedChanged

    End Sub

    Private Sub cbDisableMapAccess_Click(sender As Object, e As EventArgs) Handles cbDisableMapAccess.Click
        Change_Made()
    End Sub

    Private Sub cbQuote_Sendout__LS_CheckedChanged(sender As Object, e As EventArgs) Handles cbQuote_Sendout__LS.CheckedChanged, cbQuote_Sendout__Roadside.CheckedChanged
        ' Focused limits this to user clicks, so setting the boxes from code while loading a
        ' location does not mark the form as changed.
        If sender.Focused Then Change_Made()
    End Sub

    Private Sub llPalt_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llPalt.LinkClicked
        Process.Start("http://www.tracking.example")
    End Sub

    Private Sub cbPT_Active_CheckedChanged(sender As Object, e As EventArgs) Handles cbPT_Active.CheckedChanged
        ' GPS can only be set while the active box is checked.
        cbPT_GPS.Enabled = cbPT_Active.Checked
    End Sub

    Private Sub cbPT_Active_Click(sender As Object, e As EventArgs) Handles cbPT_Active.Click
        Change_Made()
    End Sub

    Private Sub cbPT_GPS_Click(sender As Object, e As EventArgs) Handles cbPT_GPS.Click


    End Sub

#Region "Dispatching Numbers"
    Private Sub lvDispatchedNumbers_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lvDispatchedNumbers.SelectedIndexChanged
        If lvDispatchedNumbers.SelectedItems.Count = 0 Then
            buttDispatchingNumbers__Delete.Enabled = False
        Else
            buttDispatchingNumbers__Delete.Enabled = True
        End If
    End Sub
    Private Sub buttDisaptchingNumbers__New_Click(sender As System.Object, e As System.EventArgs) Handles buttDisaptchingNumbers__New.Click
        ' A number cannot be added until the advertised name is filled in. The box is tinted as a
        ' warning, and the tint is reset in txtSFAFranID_TextChanged once the user types.
        If String.IsNullOrEmpty(txtProperTitle.Text.Trim) Then
            MessageBox.Show("Before adding numbers you must set a Advertised Name in the box above", "New Number")
            txtProperTitle.Focus()
            txtProperTitle.BackColor = Color.LightCoral
            Exit Sub
        End If

        Dim title As String = ""
        Dim number As String = ""

        title = InputBox("Enter title for this number", "New Number").Trim

        If String.IsNullOrEmpty(title) Then
            Exit Sub
        End If

        number = InputBox("Enter number", "New Number").Trim

        If String.IsNullOrEmpty(number) Then
            Exit Sub
        End If

        Dim c As Char
        Dim tNum As String = ""

        ' Keeps only the digits, so "555.123.4567" or "(555) 123 4567" both become "5551234567".
        For Each c In number
            If Char.IsDigit(c) Then
                tNum &= c
            End If
        Next

        If tNum.Length = 10 Then
            ' Mid is 1-based: "5551234567" becomes "(555) 123-4567".
            number = "(" & Mid(tNum, 1, 3) & ") " & Mid(tNum, 4, 3) & "-" & Mid(tNum, 7)
        ElseIf tNum.Length > 10 Then
            MessageBox.Show("The number can only be 10 digits long, xxx xxx xxxx", "New Number")
            Exit Sub
        ElseIf tNum.Length < 10 Then
            MessageBox.Show("The number must have an area code", "New Number")
            Exit Sub
        End If

        lvDispatchedNumbers.Items.Add(title).SubItems.Add(number)
        Change_Made()
    End Sub

    Private Sub buttDispatchingNumbers__Delete_Click(sender As Object, e As EventArgs) Handles buttDispatchingNumbers__Delete.Click
        If lvDispatchedNumbers.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected entry is removed, even if several are selected.
        lvDispatchedNumbers.Items.Remove(lvDispatchedNumbers.SelectedItems(0))
        Change_Made()
    End Sub
#End Region

    Private Sub txtSFAFranID_TextChanged(sender As Object, e As EventArgs) _
        Handles txtAdv_City.TextChanged,
                txtAdv_Address.TextChanged,
                txtAdv_WebPage.TextChanged,
                txtAdv_State.TextChanged,
                txtAdv_Zipcode.TextChanged,
                txtSFAFranID.TextChanged,
                txtProperTitle.TextChanged

        If sender.Focused Then
            Change_Made()
            ' Resets the title box to the normal background, taken from another text box, clearing
            ' the warning set when a number was added without a title.
            If txtProperTitle.Name = sender.Name Then
                txtProperTitle.BackColor = txtSSite_AngiesList.BackColor
            End If
        End If
    End Sub

    Private Sub txtSSite_AngiesList_TextChanged(sender As Object, e As EventArgs) _
        Handles txtSSite_AngiesList.TextChanged,
            txtSSite_Superpages.TextChanged,
            txtSSite_CitySearch.TextChanged,
            txtSSite_YellowPages.TextChanged,
            txtSSite_Review_US.TextChanged,
            txtSSite_LinkedIn.TextChanged,
            txtSSite_YouTube.TextChanged,
            txtSSite_Twitter.TextChanged,
            txtSSite_Facebook.TextChanged,
            txtSSite_Google.TextChanged,
            txtSSite_Yelp.TextChanged
        If sender.Focused = False Then Exit Sub
        Change_Made()

    End Sub

    Private Sub gxResults_Loc_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxResults_Loc.MouseDoubleClick
        If gxResults_Loc.SelectedItems.Count = 0 Then Exit Sub
        cmbLocations.Text = gxResults_Loc.SelectedItems(0).GetRow.Cells("Location").Text
        Select_This_Location(cmbLocations.Text)
    End Sub

    Private Sub gxResults_Loc_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxResults_Loc.FormattingRow

    End Sub

    Private Sub cbSMSSendouts_Click(sender As Object, e As EventArgs) Handles cbSMSSendouts.Click, cbActiveSMS__Receipts.Click
        Change_Made()
    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles txtAdv_State.TextChanged

    End Sub

#Region "Sub Area Settings"

    ''' <summary>
    ''' Only a right click with at least one area selected opens the menu. Each existing tax rate
    ''' becomes a submenu item whose Tag holds its Tax_Entry.
    ''' </summary>
    Private Sub Sub_Area__gxAreas_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Sub_Area__gxAreas.MouseUp
        If Sub_Area__gxAreas.SelectedItems.Count <> 0 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim MyMenu As New ContextMenu
                Dim alreadymade As New List(Of String)

                MyMenu.MenuItems.Add("Add New Tax", AddressOf Sub_Area__Menu__Add_New_Tax)
                With MyMenu.MenuItems.Add("Add Already Made Tax")
                    If subarea__Tax_Rates.Count > 0 Then

                        For Each t As Tax_Entry In subarea__Tax_Rates
                            .MenuItems.Add(t.Title & " (" & t.Rate & "%)", AddressOf Sub_Area__Menu__Add_Made_Tax).Tag = t
                            alreadymade.Add(t.Title.ToUpper)

                        Next
                    End If
                End With

                MyMenu.Show(sender, e.Location)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the Tax_Entry from the clicked item's Tag to each selected area, one area at a time.
    ''' </summary>
    Private Sub Sub_Area__Menu__Add_Made_Tax(ByVal sender As MenuItem, e As EventArgs)
        If Sub_Area__gxAreas.SelectedItems.Count = 0 Then Exit Sub

        Sub_Area__gxAreas.Enabled = False


        Dim rate As Tax_Entry = sender.Tag

        Dim AREA As WelroTra.PRIRELOR.Sub_Areas.Area__Detail

        Panel5.Enabled = False
        DoEvents()

        For Each selected As Janus.Windows.GridEX.GridEXSelectedItem In Sub_Area__gxAreas.SelectedItems
            ' Rows whose ID no longer resolves to an area are skipped.
            AREA = WelroTra.PRIRELOR.Sub_Areas.Sub_Area_Mgr.Get_SubArea(sLong(selected.GetRow.Cells("ID").Text))

            If IsNothing(AREA) Then Continue For

            AREA.Tax_Area = rate.Title
            AREA.Tax_Rate = rate.Rate
            Sub_Area__Show_Area()
            Sub_Area__buttSaveArea.Text = "Updating Area"
            DoEvents()
            AREA.Loc_ID = Selected_Location.Loc_ID
            ' The change is sent with the area's Compile output, after the area's Loc_ID is set to
            ' the current location.
            WelroTra.PRIRELOR.WCF_Engine.Send_Data__Phaseout(5160, AREA.Compile, "", 1, 0, AREA.Loc_ID, 0, WelroTra.PRIRELOR.WCF_Engine.Sections.Location_Settings, 0)
            ' Waits for other code to set the save button text back to "Update Area", checking
            ' every 250 ms and pumping messages. The next area is only sent after that, so one
            ' update finishes before the next starts.
            Do Until Sub_Area__buttSaveArea.Text = "Update Area"
                Threading.Thread.Sleep(250)
                DoEvents()
            Loop
        Next

        sub_Area__Clear_Screen()
        Sub_Area__Refresh_Areas()
        Panel5.Enabled = True
        Sub_Area__gxAreas.Enabled = True
        MessageBox.Show("Done Updating")
    End Sub
    Private Sub Sub_Area__Menu__Add_New_Tax(ByVal sender As Object, e As EventArgs)
        If Sub_Area__gxAreas.SelectedItems.Count = 0 Then Exit Sub

        Sub_Area__gxAreas.Enabled = False

        Dim rate As New Tax_Entry

        rate.Title = InputBox("Enter Area Name", "New Tax").Trim
        If String.IsNullOrEmpty(rate.Title) Then
            Sub_Area__gxAreas.Enabled = True
            Exit Sub
        End If

        ' Titles are cut to 40 characters.
        If rate.Title.Length > 40 Then
            rate.Title = rate.Title.Substring(0, 40).Trim
        End If

        ' A percent sign is removed before conversion, so "9.55%" and "9.55" both give 9.55.
        rate.Rate = sDecimal(InputBox("Enter the Tax Rate.  Please only include the amount, ex: ""9.55"" for ""9.55%"".", "New Tax").Trim.Replace("%", ""))
        ' A zero rate, which includes a cancelled or blank input box, stops before any area is
        ' changed.
        If rate.Rate = 0 Then
            Sub_Area__gxAreas.Enabled = True
            MessageBox.Show("Rate can not be zero, cancelled.")
            Exit Sub
        End If

        Dim AREA As WelroTra.PRIRELOR.Sub_Areas.Area__Detail

        Panel5.Enabled = False
        DoEvents()

        For Each selected As Janus.Windows.GridEX.GridEXSelectedItem In Sub_Area__gxAreas.SelectedItems
            AREA = WelroTra.PRIRELOR.Sub_Areas.Sub_Area_Mgr.Get_SubArea(sLong(selected.GetRow.Cells("ID").Text))

            If IsNothing(AREA) Then Continue For

            AREA.Tax_Area = rate.Title
            AREA.Tax_Rate = rate.Rate
            Sub_Area__Show_Area()
            Sub_Area__buttSaveArea.Text = "Updating Area"
            DoEvents()
            AREA.Loc_ID = Selected_Location.Loc_ID
            WelroTra.PRIRELOR.WCF_Engine.Send_Data__Phaseout(5160, AREA.Compile, "", 1, 0, AREA.Loc_ID, 0, WelroTra.PRIRELOR.WCF_Engine.Sections.Location_Settings, 0)
            Do Until Sub_Area__buttSaveArea.Text = "Update Area"
                Threading.Thread.Sleep(250)
                DoEvents()
            Loop
        Next

        sub_Area__Clear_Screen()
        Sub_Area__Refresh_Areas()
        Panel5.Enabled = True
        Sub_Area__gxAreas.Enabled = True
        MessageBox.Show("Done Updating")
    End Sub
#End Region

    ''' <summary>
    ''' The master account form is created once and reused. Later clicks reload it with the current
    ''' location's ID.
    ''' </summary>
    Private Sub buttOpenMaster_Click(sender As Object, e As EventArgs) Handles buttOpenMaster.Click
        If IsNothing(Master_Account_Mgr) Then
            Master_Account_Mgr = New frm_Master_Account(Selected_Location.Loc_ID)
        Else
            Master_Account_Mgr.Show_MA(Selected_Location.Loc_ID)
        End If
        Master_Account_Mgr.Visible = True
        Master_Account_Mgr.BringToFront()
    End Sub

    Private Sub o_dtpExpireTime_Click(sender As Object, e As EventArgs) Handles o_dtpExpireTime.Click
        Change_Made()
    End Sub

    Private Sub o_txtETA_TextChanged(sender As Object, e As EventArgs) _
        Handles o_txtPrice_New.TextChanged,
        o_txtPrice_Add.TextChanged,
        o_txtMsg.TextChanged,
            o_txtETA.TextChanged

        If sender.Focused = False Then Exit Sub
        Change_Made()

    End Sub

    Private Sub o_cbShutdown_Click(sender As Object, e As EventArgs) Handles o_cbShutdown.Click,
        o_rbPrice_None.Click,
        o_rbPrice_Add.Click,
        o_rbPrice_New.Click
        Change_Made()
    End Sub

    Private Sub o_dtpExpireTime_ValueChanged(sender As Object, e As EventArgs) Handles o_dtpExpireTime.ValueChanged
        If o_dtpExpireTime.Focused Then Change_Made()

        If IsNothing(Selected_Location) Then Exit Sub

        ' Uses the location's own local time, so the expiry is judged in that location's time
        ' zone.
        Dim n As Date = Selected_Location.Get_Local_Now(False)
        If n > o_dtpExpireTime.Value Then
            pOverrides.Enabled = False
            lblOverrides.Text = "Date Expired"
        Else
            pOverrides.Enabled = True
            ' Under one whole hour, DateDiff gives 0 hours, so minutes are shown instead. For
            ' example, 40 minutes gives "40 mins."
            Dim t As Integer = DateDiff(DateInterval.Hour, n, o_dtpExpireTime.Value)
            If t = 0 Then
                t = DateDiff(DateInterval.Minute, n, o_dtpExpireTime.Value)
                lblOverrides.Text = "Override will run for " & t.ToString & " mins."
            Else
                ' Above 48 hours the time is shown in days to one decimal. For example, 72 hours
                ' gives "3 days." and 50 hours gives "2.1 days."; 30 hours gives "30 hours."
                lblOverrides.Text = "Override will run for " & IIf(t > 48, (t / 24).ToString("###0.#") & " days.", t.ToString & " hours.")
            End If

        End If

    End Sub

End Class
