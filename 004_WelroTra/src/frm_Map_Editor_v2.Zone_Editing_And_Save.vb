Imports Microsoft.Maps.MapControl.WPF
Imports System.Math
Imports System.Windows.Media
Imports System.Windows.Shapes
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports System.Web.UI.WebControls
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Services
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Assets
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.GUI

Partial Public Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks the shape up through the sender's Tag with Get_Poly rather than using the sender
    ''' directly, and does nothing when no shape matches. The selected zone shows the edit-mode
    ''' stroke while edit-pins mode is on; any other hovered shape gets the highlighted stroke.
    ''' </summary>
    Private Sub Title_Enter(sender As Object, e As Input.MouseEventArgs)
        Dim t = Get_Poly(sender.Tag)
        If IsNothing(t) Then Exit Sub

        ' Zones are matched to shapes by name through the shape's ToolTip, which is why renaming a
        ' zone must also update the ToolTip.
        If (Not IsNothing(Selected_Zone)) AndAlso (Selected_Zone.Zone_Name = t.ToolTip) Then
            If rbMap_EditPins.Checked Then
                t.StrokeThickness = Zone_Stroke_EditMode
            Else
                t.StrokeThickness = Zone_Stroke_Highlighted
            End If
        Else
            t.StrokeThickness = Zone_Stroke_Highlighted
        End If
    End Sub

    ''' <summary>
    ''' Restores the stroke after hovering. The selected zone keeps the selected stroke in pan or
    ''' place-titles mode and the edit-mode stroke in the other modes; every other shape drops back
    ''' to the unselected stroke.
    ''' </summary>
    Private Sub Zone_Leave(sender As Object, e As Input.MouseEventArgs)
        If (Not IsNothing(Selected_Zone)) AndAlso (Selected_Zone.Zone_Name = sender.ToolTip) Then
            If rbMap_Pan.Checked Or rbMap__Place_Titles.Checked Then
                sender.StrokeThickness = Zone_Stroke_Selected
            Else
                sender.StrokeThickness = Zone_Stroke_EditMode
            End If
        Else
            sender.StrokeThickness = Zone_Stroke_UnSelected
        End If
    End Sub

    ''' <summary>
    ''' Left clicks are ignored while a new zone or poly is being placed and while a pin is being
    ''' moved. Right clicks always return here because right clicks on the map are used for placing
    ''' new zones and polys.
    ''' </summary>
    Private Sub Zone_Click(sender As Object, e As Input.MouseButtonEventArgs)
        If New_Zone_Mode Or New_Poly_Mode Then Exit Sub
        If e.ChangedButton = Input.MouseButton.Right Then Exit Sub

        If Pin_Move_Active Then Exit Sub

        ' Zone_Select runs only when the clicked shape belongs to a different zone, so clicking a
        ' second poly of the same zone keeps the zone selected and only switches the poly.
        If IsNothing(Selected_Zone) OrElse (Selected_Zone.Zone_Name <> sender.Tooltip) Then
            Zone_Select(sender.tooltip)
        End If

        'Select Poly regardless
        Poly_Select(sender)

    End Sub

    ''' <summary>
    ''' Same stroke rules as Title_Enter, but the sender itself is the shape.
    ''' </summary>
    Private Sub Zone_Enter(sender As Object, e As Input.MouseEventArgs)
        If (Not IsNothing(Selected_Zone)) AndAlso (Selected_Zone.Zone_Name = sender.ToolTip) Then
            If rbMap_EditPins.Checked Then
                sender.StrokeThickness = Zone_Stroke_EditMode
            Else
                sender.StrokeThickness = Zone_Stroke_Highlighted
            End If
        Else
            sender.StrokeThickness = Zone_Stroke_Highlighted
        End If
    End Sub

    Private Sub buttMap__GotoCenter_Click(sender As Object, e As EventArgs) Handles buttMap__GotoCenter.Click
        Goto_Center()
    End Sub

    ''' <summary>
    ''' Does nothing when no map is loaded or the map has no stored center, so a new map without a
    ''' center never moves the view.
    ''' </summary>
    Private Sub Goto_Center()

        If IsNothing(Selected_Map) Then Exit Sub
        If IsNothing(Selected_Map.Center_Point) Then Exit Sub
        ucMap.show_Point(Selected_Map.Center_Point.Lat, Selected_Map.Center_Point.Lon, Selected_Map.Center_ZL)

    End Sub

    ''' <summary>
    ''' Captures the current view center and zoom level into the map. Nothing is sent to the server
    ''' here; the values are stored only when the map is saved.
    ''' </summary>
    Private Sub buttMap__Update_Center_Click(sender As Object, e As EventArgs) Handles buttMap__Update_Center.Click
        Dim L = ucMap.myMap.Center

        Selected_Map.Center_Point = New PointD(L.Latitude, L.Longitude)

        Selected_Map.Center_ZL = ucMap.myMap.ZoomLevel

        Changes_Made()

        MessageBox.Show("Center & Zoom Level Updated")

    End Sub

    ''' <summary>
    ''' One handler serves all four mode radio buttons. Borders are reset first and the selected
    ''' poly is re-highlighted afterwards, so it shows the stroke that belongs to the new mode.
    ''' </summary>
    Private Sub rbMap_Pan_CheckedChanged(sender As Object, e As EventArgs) Handles rbMap_EditPins.CheckedChanged, rbMap_Pan.CheckedChanged, rbMap__Place_Titles.CheckedChanged, rbMap__Place_Centers.CheckedChanged
        'Remove the selected border
        Refresh_Poly()

        'Highlight for activation
        Refresh_Selected_Poly()

    End Sub

    Private Sub gxZones_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxZones.FormattingRow


    End Sub


    Private Sub gxZones_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles gxZones.SelectionChanged

        ' With several rows selected, only the first row's Title is used.
        If gxZones.SelectedItems.Count = 0 Then Exit Sub

        Dim x_Title As String = gxZones.SelectedItems(0).GetRow.Cells("Title").Value

        'Select Zone
        Zone_Select(x_Title)

        'Deselect Poly
        Proly_Deselect()
        ' Selected_PD is cleared along with the drawn poly, so the delete, copy and replace
        ' buttons cannot act on a poly of the previously selected zone.
        Selected_PD = Nothing

        'Zoom to Zone
        If IsNothing(Selected_Zone) Then Exit Sub

        ' Centers the view on the centroid of the zone's first poly only, keeping the current zoom
        ' level; a zone with several polys is framed by its first one.
        Dim t = MMath.Compute2DPolygonCentroid(Selected_Zone.Poly_List(0).Poly_Point_List)
        If IsNothing(t) Then Exit Sub

        ucMap.show_Point(t, ucMap.myMap.ZoomLevel)

    End Sub

    ''' <summary>
    ''' One handler for ten detail controls. The Focused check keeps programmatic filling, when a
    ''' zone is selected, from writing back into the zone; only user edits pass. Every edit rewrites
    ''' all fields from all the controls at once, not just the one that changed.
    ''' </summary>
    Private Sub txtAddedETA_TextChanged(sender As Object, e As EventArgs) Handles txtAddedPrice.TextChanged, txtAddedETA.TextChanged, txtMessage_To_Dispatch.TextChanged, cbSubArea_Pricing.CheckedChanged, txtETA_Override_Min.TextChanged, cbLocksmith_Only.CheckedChanged, txtETA_Override_Max.TextChanged, cbNo_Coverage.CheckedChanged, txtOOAPayroll.TextChanged, cbInformational.CheckedChanged
        If IsNothing(Selected_Zone) Then Exit Sub
        If Not sender.Focused Then Exit Sub

        'Save Zone Information to Memory (having this by event only seems less likely to create a repetitive save loop)

        'Mark List in Bold to show that changes are being made
        Changes_Made()

        'Save Zone Details
        Selected_Zone.Price_Adjustment = sMoney(txtAddedPrice.Text.Trim)
        ' The OOA payroll value is cleaned through Currency.Clean, while the added price goes
        ' through sMoney.
        Selected_Zone.OOA_To_Payroll = PRIRELOR.Currency.Clean(txtOOAPayroll.Text)
        Selected_Zone.ETA_Adjustment = sDecimal(txtAddedETA.Text.Trim)
        Selected_Zone.ETA_Override_Min = sDecimal(txtETA_Override_Min.Text.Trim)
        Selected_Zone.ETA_Override_Max = sDecimal(txtETA_Override_Max.Text.Trim)
        Selected_Zone.Message_To_Dispatch = txtMessage_To_Dispatch.Text.Trim

        With Selected_Zone
            .Sub_Area_Pricing = cbSubArea_Pricing.Checked
            .Locksmith_Only = cbLocksmith_Only.Checked
            .No_Coverage = cbNo_Coverage.Checked
            .Informational_Only = cbInformational.Checked
        End With

        ' Pushes the updated zone values into its row in the zones grid.
        Refresh_Zones__Details__Update(Selected_Zone)
    End Sub

    ''' <summary>
    ''' Does not track what changed; the save step decides by comparing the compiled map text with
    ''' Org_Map.
    ''' </summary>
    Private Sub Changes_Made()
        buttSaveChanges.Enabled = True
        buttSaveChanges.Text = "Save Changes"
    End Sub

    ''' <summary>
    ''' Removes the zone object from the map's list, redraws everything and disables the button
    ''' until another zone is selected.
    ''' </summary>
    Private Sub buttDeleteZone_Click(sender As Object, e As EventArgs) Handles buttDeleteZone.Click
        Selected_Map.Zones.Remove(Selected_Zone)
        Selected_Zone = Nothing

        Refresh_Screen()
        buttDeleteZone.Enabled = False
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Only switches into new-zone mode; the zone is created later by a right click on the map, and
    ''' Zone_Click ignores clicks on existing zones meanwhile.
    ''' </summary>
    Private Sub buttAddNewZone_Click(sender As Object, e As EventArgs) Handles buttAddNewZone.Click
        New_Zone_Mode = True
        buttAddNewZone.Text = "Right Mouse Click a Spot on the map"
        buttAddNewZone.Enabled = False
        Refresh_Poly()

        'DeHighLight Everything
        UnSelected_Selected_Poly()

        'Refresh the Poly Details Screen
        Selected_Poly = Nothing
    End Sub

    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        Save_Changes()
    End Sub

    Private Sub Save_Changes()
        ' Identical compiled text means nothing is sent and the button keeps its current state.
        If Selected_Map.Compile = Org_Map Then
            'Nothing Has Changed
        Else
            buttSaveChanges.Enabled = False
            ' The button stays disabled with the wait text; this method does not clear
            ' Update_Map__Running or restore the button.
            Update_Map__Running = True
            buttSaveChanges.Text = "Please Wait..."

            Dim x_Title As String
            If Is_Altmap Then
                ' The logged title differs for the alternate map and the primary map so the two
                ' kinds of save can be told apart.
                x_Title = Logger.Title_This("Alt Zone Map")
            Else
                x_Title = Logger.Title_This("Primary Zone Map")
            End If

            Selected_Map.Loc_ID = Selected_Location.Loc_ID

            ' Sorting mutates the live zone list before compiling, so the zones grid and the
            ' compiled text both follow name order afterwards.
            With Selected_Map.Zones 'Sort the zones by Name for easier reading
                .Sort(Function(x, y) x.Zone_Name.CompareTo(y.Zone_Name))
            End With

            Selected_Map.Last_Changed = Now
            ' Sends request 110 with the compiled map, the alternate-map flag, the log title and
            ' "0". Copying the map uses the same request with "1" and the flag inverted.
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(110, Selected_Location.Loc_ID, PRIRELOR.WCF_Engine.Sections.Location_Settings, my_Page_ID, {Selected_Map.Compile(), Is_Altmap.ToString, x_Title, "0"}, {Selected_Location.Loc_ID})

        End If
    End Sub

    Private Sub buttCopyMap_Click(sender As Object, e As EventArgs) Handles buttCopyMap.Click
        ' A confirmation is asked only when the alternate map is being copied over the primary
        ' one; copying the primary into the alternate proceeds without a prompt.
        If Is_Altmap Then
            If MessageBox.Show("This will replace your primary map with the following, continue?", "Replace Map", MessageBoxButtons.YesNoCancel) = System.Windows.Forms.DialogResult.Yes Then
                'Good
            Else
                Exit Sub
            End If
        End If

        'Record the title in case there is an error...
        Dim x_Title As String
        If Not Is_Altmap Then
            x_Title = Logger.Title_This("Alt Zone Map Replaced with Primary Map")
        Else
            x_Title = Logger.Title_This("Primary Zone Map Replaced with Alt Map")
        End If

        buttCopyMap.Text = "Please Wait..."
        buttCopyMap.Enabled = False

        Selected_Map.Loc_ID = Selected_Location.Loc_ID
        ' Sending the inverted alternate-map flag makes the server store the current map as the
        ' other map; the trailing "1" marks the request as a copy.
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(110, Selected_Location.Loc_ID, PRIRELOR.WCF_Engine.Sections.Location_Settings, my_Page_ID, {Selected_Map.Compile, (Not Is_Altmap).ToString, x_Title, "1"}, {Selected_Location.Loc_ID})
    End Sub

    Private Sub lblSendNow_Click(sender As Object, e As EventArgs) Handles lblSendNow.Click
        'Resends Data to mobile Units
        Dim p = InputBox("Password", "").Trim

        ' The input is trimmed and upper-cased and accepted in either of two fixed spellings;
        ' cancelling the box yields an empty string, which never matches. A match sends request
        ' 120 with no payload.
        If (p.ToUpper = "SENDNOW_PASSWORD") Or (p.ToUpper = "SENDNOW PASSWORD") Then
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(120, Selected_Location.Loc_ID, PRIRELOR.WCF_Engine.Sections.Location_Settings, my_Page_ID, Nothing)
            MessageBox.Show("Broadcast Sent")
        End If
    End Sub

    Private Sub buttZoneColor_Click(sender As Object, e As EventArgs) Handles buttZoneColor.Click
        If IsNothing(Selected_Zone) Then
            MessageBox.Show("You must select a zone first before changing its color.")
            Exit Sub
        End If

        Dim t As New ColorDialog
        ' The dialog opens on Label1's background color rather than the zone's stored color.
        t.Color = Label1.BackColor
        If t.ShowDialog = DialogResult.OK Then

            'Save Color
            Selected_Zone.Color = t.Color

            'Change Color of Zone
            If Not IsNothing(Selected_Poly) Then
                ' Only the currently selected drawn poly is refilled; other polys of the same zone
                ' keep their old fill until the map is redrawn. The fill opacity is set after the
                ' brush exists because it is a property of that brush.
                Selected_Poly.Fill = New SolidColorBrush(Windows.Media.Color.FromArgb(Selected_Zone.Color.A, Selected_Zone.Color.R, Selected_Zone.Color.G, Selected_Zone.Color.B))
                Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
            End If

            'Show Color
            lblSelected_Zone.BackColor = Selected_Zone.get_Color_Brighter

            'Mark List in Bold to show that changes are being made
            Changes_Made()

        End If

    End Sub

    ''' <summary>
    ''' Writes the compiled map text as-is to the chosen file. Failures are logged under FILE_TAG
    ''' and the user sees no message.
    ''' </summary>
    Private Sub buttExportMap_Click(sender As Object, e As EventArgs) Handles buttExportMap.Click
        Try
            Using t As New SaveFileDialog
            t.Filter = "Pulsar Map File (*.pmap)|*.pmap"

            If t.ShowDialog = DialogResult.OK Then
                System.IO.File.WriteAllText(t.FileName, Selected_Map.Compile)
                MessageBox.Show("Map Exported")
            End If
            End Using
        Catch ex As Exception
            Logger.Record(ex, "Export Map", FILE_TAG)
        End Try
    End Sub

    Private Sub buttImportMap_Click(sender As Object, e As EventArgs) Handles buttImportMap.Click
        Try
            Using t As New OpenFileDialog
            t.Filter = "Pulsar Map File (*.pmap)|*.pmap"

            If t.ShowDialog = DialogResult.OK Then
                Dim _Zones = System.IO.File.ReadAllText(t.FileName)

                'Deselect Anything Selected
                lblSelected_Zone.Text = "Select a Zone"
                lblSelected_Zone.BackColor = System.Drawing.Color.WhiteSmoke
                ' Selection is cleared before the zones are replaced, so no selected object from
                ' the old zone list survives the import.
                Proly_Deselect()
                Selected_Zone = Nothing

                'Import Zones
                Selected_Map.Decompile(_Zones)
                Selected_Map.Loc_ID = Selected_Location.Loc_ID 'In case we are using an old map, assign the active location

                'Update Screen
                Reset_Screen__GO()

                'Mark List in Bold to show that changes are being made
                Changes_Made()

            End If
            End Using
        Catch ex As Exception
            Logger.Record(ex, "Import Map", FILE_TAG)
        End Try
    End Sub


    Private Sub buttRename_Zone_Click(sender As Object, e As EventArgs) Handles buttRename_Zone.Click
        If IsNothing(Selected_Zone) Then Exit Sub
        ' A cancelled InputBox returns an empty string, which exits at the next check.
        Dim n As String = InputBox("Enter the new title", "Rename Zone", Selected_Zone.Zone_Name).Trim
        If String.IsNullOrEmpty(n) Then Exit Sub

        'Verify New Name is not already being used
        For Each z In Selected_Map.Zones
            ' The duplicate check is case-insensitive and ignores surrounding spaces, and skips
            ' the zone itself by ID. For example, an existing "North " blocks a new name "north",
            ' but renaming a zone to a different casing of its own name is allowed.
            If (z.ID <> Selected_Zone.ID) AndAlso (z.Zone_Name.ToUpper.Trim = n.ToUpper.Trim) Then
                MessageBox.Show("Name already used")
                Exit Sub
            End If
        Next

        If MessageBox.Show("Confirm Rename " & Selected_Zone.Zone_Name & " to " & n, "Rename Zone", System.Windows.Forms.MessageBoxButtons.YesNoCancel) = System.Windows.Forms.DialogResult.Yes Then
            'Good

            'Update Title on Screen and in Active Memory
            Selected_Zone.Zone_Name = n

            'Save the ToolTip
            If Not IsNothing(Selected_Poly) Then
                ' Keeps the shape's ToolTip in step with the zone name, because the hover and
                ' click handlers find the selected zone by comparing against the ToolTip.
                Selected_Poly.ToolTip = n
            End If

            Refresh__Selected_Zone()
            Refresh_Titles()
            Refresh_Zones__Details()

            'Mark List in Bold to show that changes are being made
            Changes_Made()


        End If
    End Sub

    Private Sub buttHideMap_Click(sender As Object, e As EventArgs) Handles buttHideMap.Click
        ' The button caption doubles as the toggle state, so changing the caption text would break
        ' this check.
        If buttHideMap.Text = "Hide Map" Then
            buttHideMap.Text = "Show Map"
            SplitContainer1.Panel1Collapsed = True
        Else
            buttHideMap.Text = "Hide Map"
            SplitContainer1.Panel1Collapsed = False
        End If
    End Sub


    Private Sub buttSet_Loc_Help_Click(sender As Object, e As EventArgs) Handles buttSet_Loc_Help.Click
        MessageBox.Show("Center points are used for figuring out Mileage.  If you have multiple, when mileage is figured it will pick the closest center point.")
    End Sub

    Private Sub buttAddPoly_Click(sender As Object, e As EventArgs) Handles buttAddPoly.Click
        'Add another polygon to the selected zone
        If IsNothing(Selected_Zone) Then
            MessageBox.Show("You must select a zone first before adding another poly to it.")
            Exit Sub
        End If

        ' Only enters new-poly mode; the poly is added by the next right click on the map.
        New_Poly_Mode = True
        MessageBox.Show("Right Mouse Click a Spot on the map")
        buttAddPoly.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears only the drawn shape and the delete button; Selected_PD is left untouched, so callers
    ''' that need it gone clear it themselves.
    ''' </summary>
    Private Sub Proly_Deselect()
        Selected_Poly = Nothing
        buttDeletePoly.Enabled = False
    End Sub

    Private Sub buttDeletePoly_Click(sender As Object, e As EventArgs) Handles buttDeletePoly.Click
        ' The highlight is removed before the checks, so it is removed even when nothing is
        ' deleted.
        UnSelected_Selected_Poly()
        If IsNothing(Selected_Zone) Then Exit Sub
        If IsNothing(Selected_PD) Then Exit Sub

        ' Deleting the only poly removes the whole zone after a confirmation whose default button
        ' is Cancel; with more polys, only Selected_PD is removed from the list.
        If Selected_Zone.Poly_List.Count = 1 Then 'This is the last poly for this zone
            If MessageBox.Show("Deleting the last Poly for a Zone will delete the entire zone.  Continue?", "Delete Zone", System.Windows.Forms.MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3) <> DialogResult.Yes Then Exit Sub

            'Remove Poly
            Selected_Map.Zones.Remove(Selected_Zone)
            Selected_Zone = Nothing

        Else
            Selected_Zone.Poly_List.Remove(Selected_PD)
        End If

        'Mark List in Bold to show that changes are being made
        Changes_Made()

        'Refresh the Screen
        Refresh_Zones()

    End Sub



    ''' <summary>
    ''' Runs only for user changes because of the Focused check. An empty selection clears the
    ''' auto-select location, and a name that Get_Location__By_FullName cannot find also clears it
    ''' rather than keeping the previous value.
    ''' </summary>
    Private Sub cmbAutoChangeToLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAutoChangeToLoc.SelectedIndexChanged
        If IsNothing(Selected_Zone) Then Exit Sub
        If Not sender.Focused Then Exit Sub

        'Mark List in Bold to show that changes are being made
        Changes_Made()

        'Update Zone
        If cmbAutoChangeToLoc.Text = "" Then
            Selected_Zone.Auto_Select_Location = Nothing
        Else
            With Selected_Zone
                Dim t = Locations.Get_Location__By_FullName(cmbAutoChangeToLoc.Text)
                If Not IsNothing(t) Then
                    .Auto_Select_Location = t.Loc_ID
                Else
                    .Auto_Select_Location = Nothing
                End If
            End With
        End If

        'Save
        Refresh_Zones__Details__Update(Selected_Zone)
    End Sub

    Private Sub buttServices_Excluded_Click(sender As Object, e As EventArgs) Handles buttServices_Excluded.Click
        If Not IsNothing(Selected_Zone) Then
            ' The dialog receives the full service list and the zone's current exclusions; on OK
            ' the exclusion list is replaced wholesale with the dialog's svrExcluded.
            Dim t As New frm_Map_Editor_v2__Services(Services_Listed, Selected_Zone.Services_Excluded, True)

            If t.ShowDialog = DialogResult.OK Then
                Selected_Zone.Services_Excluded.Clear()
                Selected_Zone.Services_Excluded.AddRange(t.svrExcluded.ToArray)
                Refresh_Zones__Details__Update(Selected_Zone)
                Refresh__Services_Excluded()

                'Mark List in Bold to show that changes are being made
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub Refresh__Services_Excluded()
        lblServices_Excluded_Values.Text = get_Services_Excluded(Selected_Zone)
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of short titles by matching each excluded UID against
    ''' Services_Listed; UIDs with no listed service are skipped. For two matches the loop builds
    ''' "A, B, " and the last two characters are cut to give "A, B". With no matches, or no zone,
    ''' the text becomes "No Services Excluded".
    ''' </summary>
    Private Function get_Services_Excluded(ByRef z As Zone__Detail) As String
        Dim txt As String = ""
        If Not IsNothing(z) Then
            For Each uid In z.Services_Excluded
                For Each svr In Services_Listed
                    If uid = svr.UID Then
                        txt &= svr.Short_Title & ", "
                        Exit For
                    End If
                Next
            Next
        End If

        If Not String.IsNullOrEmpty(txt) Then
            txt = txt.Substring(0, txt.Length - 2).Trim
        Else
            txt = "No Services Excluded"
        End If
        Return txt
    End Function

    ''' <summary>
    ''' Shows the zone's rules summary, then rebuilds the list view with one row per rule whose
    ''' account Get_Account resolves and whose rule text is not empty.
    ''' </summary>
    Private Sub Refresh__Account_Rules()
        Dim txt As String = ""
        If Not IsNothing(Selected_Zone) Then
            txt = Selected_Zone.get_Account_Rules
        Else
            txt = ""
        End If

        lblAccount_Details.Text = txt

        'Refresh Detail
        lvAccount_Rules.Items.Clear()
        For Each ar In Selected_Zone.Acc_Rule_List
            Dim act = PRIRELOR.Accounts.Get_Account(ar.ID)
            If IsNothing(act) Then Continue For

            'Update Rule Text
            txt = ar.get_Rule
            If String.IsNullOrEmpty(txt) Then Continue For
            lvAccount_Rules.Items.Add(act.Account_Name).SubItems.Add(txt)
        Next
    End Sub

    Private Sub buttAccount_Rules_Click(sender As Object, e As EventArgs) Handles buttAccount_Rules.Click
        If IsNothing(Selected_Location) Then
            MessageBox.Show("No Location Selected")
            Exit Sub
        End If

        If IsNothing(Selected_Zone) Then
            MessageBox.Show("Please select a zone first.", "Account Rules")
            Exit Sub
        End If

        ' The dialog is given the location and the zone; after OK the rule labels are rebuilt from
        ' Selected_Zone and the grid row is updated.
        Dim f As New frm_Map_Editor_v2__Accounts(Selected_Location, Selected_Zone)
        If f.ShowDialog = DialogResult.OK Then

            'Mark List in Bold to show that changes are being made
            Changes_Made()

            'Save the Rule to Memory
            Refresh__Account_Rules()
            Refresh_Zones__Details__Update(Selected_Zone)
        End If
    End Sub

    Private Sub buttSubAreaOverride_Click(sender As Object, e As EventArgs) Handles buttSubAreaOverride.Click
        MessageBox.Show("*Sub Area Override: Your Zone Price Adjustment becomes the minimum.  If your Sub Area pricing is equal or higher than your Zone Price, the Sub Area price will be used instead.", "Sub Area Override")
    End Sub

    ''' <summary>
    ''' Despite the button and message names, this copies the selected poly, not the whole zone, as
    ''' its compiled text.
    ''' </summary>
    Private Sub ButtCopyZone_Click(sender As Object, e As EventArgs) Handles buttCopyZone.Click
        If IsNothing(Selected_PD) Then
            MessageBox.Show("No Zone Selected")
            Exit Sub
        End If

        'Put Selected Zone in the Clipboard
        Clipboard.SetText(Selected_PD.Compile)
        MessageBox.Show("Poly Copied", "Copy Poly")
    End Sub

    Private Sub ButtPasteZone_Click(sender As Object, e As EventArgs) Handles buttPasteZone.Click
        If IsNothing(Selected_Zone) Then
            MessageBox.Show("Select a Zone you want this poly to be placed in and click again.", "Paste Poly")
            Exit Sub
        End If

        Dim p As New Poly__Detail

        Try
            p.DeCompile(Clipboard.GetText)
        Catch ex As Exception

        End Try

        If p.ID = Nothing Then
            MessageBox.Show("Paste Failed", "Paste Poly")
            Exit Sub
        End If

        'Update PolyID if we are adding it to the same zone.
        p.ID = Guid.NewGuid

        ' The pasted poly becomes Selected_PD, so a following copy or replace works on it.
        Selected_Zone.Poly_List.Add(p)
        Selected_PD = p

        'Refresh the Map Screen
        Refresh_Screen()


        'Mark List in Bold to show that changes are being made
        Changes_Made()
    End Sub

    Private Sub ButtReplacePoly_Click(sender As Object, e As EventArgs) Handles buttReplacePoly.Click
        If IsNothing(Selected_PD) Then
            MessageBox.Show("Select a Poly you want to Replace and click again.", "Paste Poly")
            Exit Sub
        End If

        Dim p As New Poly__Detail

        Try
            p.DeCompile(Clipboard.GetText)
        Catch ex As Exception
            'No text in clipboard
        End Try

        If p.ID = Nothing Then
            MessageBox.Show("Paste Failed", "Paste Poly")
            Exit Sub
        End If

        ' Only the points are replaced; the target poly keeps its own ID and stays in its zone.
        With Selected_PD
            .Poly_Point_List.Clear()
            .Poly_Point_List.AddRange(p.Poly_Point_List.ToArray)
        End With

        'Refresh the Map Screen
        Refresh_Screen()

        'Mark List in Bold to show that changes are being made
        Changes_Made()
    End Sub

    Private Sub cbLanmenix_AutoAssign_Click(sender As Object, e As EventArgs) Handles cbLanmenix_AutoAssign.Click
        If IsNothing(Selected_Zone) Then Exit Sub

        ' The click handler flips the box itself and copies the new state into the zone; the
        ' CheckedChanged handler below then enables or disables the delay box to match.
        cbLanmenix_AutoAssign.Checked = Not cbLanmenix_AutoAssign.Checked
        Selected_Zone.Lanmenix_AutoAssign__Enabled = cbLanmenix_AutoAssign.Checked


        'Mark List in Bold to show that changes are being made
        Changes_Made()

        Refresh_Zones__Details__Update(Selected_Zone)
    End Sub

    Private Sub cbLanmenix_AutoAssign_CheckedChanged(sender As Object, e As EventArgs) Handles cbLanmenix_AutoAssign.CheckedChanged
        txtLanmenix_AutoAssign.Enabled = cbLanmenix_AutoAssign.Checked
    End Sub

    Private Sub txtLanmenix_AutoAssign_TextChanged(sender As Object, e As EventArgs) Handles txtLanmenix_AutoAssign.TextChanged
        If IsNothing(Selected_Zone) Then Exit Sub

        Try
            If sender.Focused Then
                'Mark List in Bold to show that changes are being made
                Changes_Made()

                ' The delay is parsed with sInt; any exception in this handler is swallowed,
                ' leaving the zone unchanged.
                Selected_Zone.Lanmenix_AutoAssign__Delay = sInt(txtLanmenix_AutoAssign.Text.Trim)
                Refresh_Zones__Details__Update(Selected_Zone)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtLanmenix_AutoAssign_MouseLeave(sender As Object, e As EventArgs) Handles txtLanmenix_AutoAssign.MouseLeave
        Try
            ' Values above 30 are cut to 30 when the mouse leaves. Setting Text raises
            ' TextChanged, which stores the capped value in the zone only if the box still has
            ' focus.
            Dim x = sInt(txtLanmenix_AutoAssign.Text)
            If x > 30 Then txtLanmenix_AutoAssign.Text = "30"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub buttShowMap_Click(sender As Object, e As EventArgs)
        ' Collapses the second panel of SplitContainer1, leaving only the map panel visible.
        SplitContainer1.Panel2Collapsed = True


    End Sub


End Class
