' Handles the sub-area and holiday-pricing parts of the location form. Sub-area edits are read
' from the text boxes into an area record, compiled and sent through
' WCF_Engine.Send_Data__Phaseout. The button that started the request stays disabled with "Please
' Wait..." until a public callback patches the grid or a *_Failed method restores it.
' Sub_Area__Refresh_Areas rebuilds the grid for Selected_Location and collects distinct tax areas
' on the way. Holiday rows in lvHolidayPricing are edited in place through a context menu, and
' each accepted edit calls Change_Made.
Imports WelroTra.PRIRELOR

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed as the last argument of the add and delete requests; the update request sends 0 in
    ''' that place.
    ''' </summary>
    Dim My_ID As Long



#Region "Sub Areas"

    ''' <summary>
    ''' Distinct non-empty tax areas from the last refresh, one entry per title, filled by
    ''' Sub_Areas__Check_List.
    ''' </summary>
    Dim subarea__Tax_Rates As New List(Of Tax_Entry)

    ''' <summary>
    ''' Area the update and delete handlers act on; both exit without doing anything while it is
    ''' Nothing.
    ''' </summary>
    Dim Selected_Area As IDSS.Sub_Areas.Area__Detail

    ''' <summary>
    ''' Builds a fresh record from the selected area's UID and the current text boxes instead of
    ''' editing Selected_Area, so the old Tax_Area is still available for the change test in the
    ''' send call.
    ''' </summary>
    Private Sub Sub_Area__Update()
        If IsNothing(Selected_Area) = True Then Exit Sub

        Dim SA As New IDSS.Sub_Areas.Area__Detail()

        With SA
            .UID = Selected_Area.UID
            .Area_Name = Sub_Area__txtAreaName.Text.Trim
            ' Val keeps only the leading number, so "12.5x" gives 12.5 and "abc" gives 0.
            .OOA_Charge = Val(Sub_Area__txtDayC.Text)
            .OOA_Charge_night = Val(Sub_Area__txtDayC.Text)
            .Message = Sub_Area__txtMessage.Text.Trim
            .Inside_Zone = Val(Sub_Area__txtZone.Text)
            .State_Initial = Sub_Area__txtStateI.Text
            .Location_Num__PHASEOUT = Selected_Location.ID_Num
            .Location_Pointer = 0
            ' Linear scan for the Locs.Location index whose ID_Num matches the selected location;
            ' if none matches, Location_Pointer stays 0, the same value a match at index 0 gives.
            For X As Integer = 0 To Locs.Location.GetUpperBound(0)
                If WelroTra.Locs.Location(X).ID_Num = .Location_Num__PHASEOUT Then
                    .Location_Pointer = X
                    Exit For
                End If
            Next
            .Tax_Area = Sub_Area__txtTaxArea.Text.Trim
            ' The percent sign is stripped before parsing, so "7.25%" and "7.25" both give 7.25.
            .Tax_Rate = sDecimal(Sub_Area__txtTax_Rate.Text.Trim.Replace("%", ""))
            ' The eight names map to CoverType 0 to 7 in the same order as the Select Case blocks
            ' that fill the grid, so the lists must change together. Text outside them leaves
            ' CoverType at the record's default.
            Select Case Sub_Area__cbCoverage.Text
                Case "Cover" : .CoverType = 0
                Case "Day Only" : .CoverType = 1
                Case "Night Only" : .CoverType = 2
                Case "Do Not Cover" : .CoverType = 3
                Case "Ask If Able" : .CoverType = 4
                Case "NO RC / Cash Only" : .CoverType = 5
                Case "Message" : .CoverType = 6
                Case "No Cover Message" : .CoverType = 7
            End Select
        End With
        SA.Loc_ID = Selected_Location.Loc_ID

        ' The fourth argument is 1 only when the trimmed tax area text differs from
        ' Selected_Area's, for example "North" changed to "North County"; otherwise it is 0.
        WCF_Engine.Send_Data__Phaseout(5160, SA.Compile(), "", IIf(SA.Tax_Area <> Selected_Area.Tax_Area, 1, 0), 0, SA.Loc_ID, 0, WCF_Engine.Sections.Location_Settings, 0)
        ' Sub_Area__Update_Failed restores this button and its "Update Area" text.
        Sub_Area__buttSaveArea.Enabled = False
        Sub_Area__buttSaveArea.Text = "Please Wait..."

    End Sub

    Private Sub Sub_Area__buttAddNewArea_Click(sender As Object, e As EventArgs) Handles Sub_Area__buttAddNewArea.Click
        If IsNothing(Selected_Location) = True Then Exit Sub

        If Sub_Area__txtAreaName.Text.Trim = "" Then
            MsgBox("You must have a name before you can add a new area", MsgBoxStyle.OkOnly, "New Area")
            Return
        End If

        ' The scan starts at index 1, so Locs.Area(0) is never compared, and entries with UID 0
        ' are skipped. Names must match exactly with only the typed text trimmed, so "north" and
        ' "North" count as different areas.
        For X As Integer = 1 To Locs.Area.GetUpperBound(0)
            If Locs.Area(X).UID <> 0 AndAlso
                Locs.Area(X).Loc_ID = Selected_Location.Loc_ID AndAlso
                Locs.Area(X).Area_Name = Sub_Area__txtAreaName.Text.Trim Then
                MessageBox.Show("Area has already been entered into the system.", "Add Sub Area")
                Exit Sub
            End If
        Next

        Dim SA As New strucArea

        With SA
            ' The new area's UID is produced on the client by Misc.Get_Special_ID before the
            ' record is sent.
            .UID = Misc.Get_Special_ID()
            .Area_Name = Sub_Area__txtAreaName.Text.Trim
            .OOA_Charge = Val(Sub_Area__txtDayC.Text)
            .OOA_Charge_night = Val(Sub_Area__txtDayC.Text)
            .Location_Num__PHASEOUT = Selected_Location.ID_Num
            .Location_Pointer = 0
            .Loc_ID = Selected_Location.Loc_ID
            For X As Integer = 0 To Locs.Location.GetUpperBound(0)
                If WelroTra.Locs.Location(X).ID_Num = .Location_Num__PHASEOUT Then
                    .Location_Pointer = X
                    Exit For
                End If
            Next
            .Message = Sub_Area__txtMessage.Text.Trim
            .State_Initial = Sub_Area__txtStateI.Text
            .Inside_Zone = Val(Sub_Area__txtZone.Text)
            .Tax_Area = Sub_Area__txtTaxArea.Text.Trim
            .Tax_Rate = sDecimal(Sub_Area__txtTax_Rate.Text.Trim.Replace("%", ""))
            Select Case Sub_Area__cbCoverage.Text
                Case "Cover" : .CoverType = 0
                Case "Day Only" : .CoverType = 1
                Case "Night Only" : .CoverType = 2
                Case "Do Not Cover" : .CoverType = 3
                Case "Ask If Able" : .CoverType = 4
                Case "NO RC / Cash Only" : .CoverType = 5
                Case "Message" : .CoverType = 6
                Case "No Cover Message" : .CoverType = 7
            End Select
        End With

        ' Stays disabled until a reply arrives; Sub_Area__Add_Failed restores it with its "Add New
        ' Area" text.
        Sub_Area__buttAddNewArea.Enabled = False
        Sub_Area__buttAddNewArea.Text = "Please Wait..."

        ' Focus returns to the name box with its text selected, ready for the next name.
        Sub_Area__txtAreaName.Focus()
        Sub_Area__txtAreaName.SelectAll()

        ' Unlike the update request, the fourth argument is always 0 here and My_ID is passed
        ' last.
        WCF_Engine.Send_Data__Phaseout(5150, SA.Compile(), "", 0, 0, SA.Loc_ID, 0, WCF_Engine.Sections.Location_Settings, My_ID)

    End Sub

    Public Sub Sub_Area__Delete_Failed()
        System.Windows.Forms.MessageBox.Show("Could not delete this sub area.", "Delete", MessageBoxButtons.OK)
        Sub_Area__buttDeleteArea.Enabled = True
        Sub_Area__buttDeleteArea.Text = "Delete Area"
    End Sub

    Public Sub Sub_Area__Add_Failed()
        System.Windows.Forms.MessageBox.Show("Could not add this sub area.", "Add New", MessageBoxButtons.OK)
        Sub_Area__buttAddNewArea.Enabled = True
        Sub_Area__buttAddNewArea.Text = "Add New Area"
    End Sub

    Public Sub Sub_Area__Update_Failed()
        System.Windows.Forms.MessageBox.Show("Could not update this sub area.", "Update", MessageBoxButtons.OK)
        Sub_Area__buttSaveArea.Enabled = True
        Sub_Area__buttSaveArea.Text = "Update Area"
    End Sub

    Public Sub Sub_Area__Add_Saved(i As Integer)

    End Sub

    ''' <summary>
    ''' Rewrites the visible columns of the first grid row whose ID cell parses to sa.UID. If no row
    ''' matches, the grid is left unchanged.
    ''' </summary>
    Public Sub subarea__Update_GX(sa As IDSS.Sub_Areas.Area__Detail)
        Dim R As Janus.Windows.GridEX.GridEXRow
        For Each R In Sub_Area__gxAreas.GetRows
            If sLong(R.Cells("ID").Text) = sa.UID Then
                R.BeginEdit()
                R.Cells("Area Name").Value = sa.Area_Name
                R.Cells("Extra Charge").Value = sa.OOA_Charge

                Select Case sa.CoverType
                    Case 0 : R.Cells("Coverage").Value = "Cover"
                    Case 1 : R.Cells("Coverage").Value = "Day Only"
                    Case 2 : R.Cells("Coverage").Value = "Night Only"
                    Case 3 : R.Cells("Coverage").Value = "Do Not Cover"
                    Case 4 : R.Cells("Coverage").Value = "Ask If Able"
                    Case 5 : R.Cells("Coverage").Value = "NO RC / Cash Only"
                    Case 6 : R.Cells("Coverage").Value = "Message"
                    Case 7 : R.Cells("Coverage").Value = "No Cover Message"
                End Select

                R.Cells("Tax Area").Value = sa.Tax_Area
                ' When Tax_Rate equals Nothing the cell is left empty; otherwise a rate of 7.25 is
                ' shown as "7.25%".
                R.Cells("Tax Rate").Value = IIf(sa.Tax_Rate = Nothing, "", sa.Tax_Rate.ToString & "%")
                R.Cells("State").Value = sa.State_Initial
                R.Cells("Zone").Value = sa.Inside_Zone
                R.Cells("Message").Value = sa.Message
                R.EndEdit()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores the delete button, then removes the first row whose ID cell parses to lID. No
    ''' matching row leaves the grid as it is.
    ''' </summary>
    Public Sub Sub_Area__Delete_Saved(ByVal lID As Long)
        Sub_Area__buttDeleteArea.Enabled = True
        Sub_Area__buttDeleteArea.Text = "Delete Area"
        Dim R As Janus.Windows.GridEX.GridEXRow
        For Each R In Sub_Area__gxAreas.GetRows
            If sLong(R.Cells("ID").Text) = lID Then
                R.Delete()
                Exit For
            End If
        Next
    End Sub

    Private Sub Sub_Area__buttDeleteArea_Click(sender As Object, e As EventArgs) Handles Sub_Area__buttDeleteArea.Click
        If IsNothing(Selected_Area) = True Then Exit Sub
        Clipboard.SetText(Selected_Area.UID.ToString)
        ' The reply (5170, l1 = the UID) takes the row off the grid, or restores the button.
        Sub_Area__buttDeleteArea.Enabled = False
        Sub_Area__buttDeleteArea.Text = "Please Wait..."
        WCF_Engine.Send_Data__Phaseout(5170, "", "", Selected_Area.UID, 0, Selected_Area.Loc_ID, 0, WCF_Engine.Sections.Location_Settings, My_ID)
    End Sub

    ''' <summary>
    ''' Clears the grid and subarea__Tax_Rates before rebuilding, so both reflect only
    ''' Selected_Location's areas. Does nothing while no location is selected.
    ''' </summary>
    Private Sub Sub_Area__Refresh_Areas()
        If IsNothing(Selected_Location) = True Then Exit Sub

        Sub_Area__gxAreas.ClearItems()

        subarea__Tax_Rates.Clear()

        Dim Areas As List(Of IDSS.Sub_Areas.Area__Detail) = IDSS.Sub_Areas.Sub_Area_Mgr.Build_List(Selected_Location.Loc_ID)

        For Each sa As IDSS.Sub_Areas.Area__Detail In Areas
            Sub_Areas__Check_List(sa)
            Sub_Area__Refresh_Areas__Add(sa)
        Next

        ' Column widths are fitted once, after every row has been added.
        Sub_Area__gxAreas.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' The first rate seen for a title wins. Two areas named "North" at 7 and 8 leave one entry at
    ''' 7, and an area with an empty tax area adds nothing.
    ''' </summary>
    Private Sub Sub_Areas__Check_List(ByRef sa As IDSS.Sub_Areas.Area__Detail)
        Dim r As New Tax_Entry
        r.Title = sa.Tax_Area
        r.Rate = sa.Tax_Rate

        If String.IsNullOrEmpty(r.Title) Then Exit Sub

        For Each ra As Tax_Entry In subarea__Tax_Rates
            If ra.Title = r.Title Then Exit Sub
        Next

        subarea__Tax_Rates.Add(r)
    End Sub

    ''' <summary>
    ''' Appends one grid row per area. The ID cell holds the UID that subarea__Update_GX and
    ''' Sub_Area__Delete_Saved later match on.
    ''' </summary>
    Private Sub Sub_Area__Refresh_Areas__Add(ByRef sa As IDSS.Sub_Areas.Area__Detail)
        Dim R As Janus.Windows.GridEX.GridEXRow
        R = Sub_Area__gxAreas.AddItem()
        R.BeginEdit()
        R.Cells("Area Name").Value = sa.Area_Name
        R.Cells("Extra Charge").Value = sa.OOA_Charge
        R.Cells("ID").Value = sa.UID
        Select Case sa.CoverType
            Case 0 : R.Cells("Coverage").Value = "Cover"
            Case 1 : R.Cells("Coverage").Value = "Day Only"
            Case 2 : R.Cells("Coverage").Value = "Night Only"
            Case 3 : R.Cells("Coverage").Value = "Do Not Cover"
            Case 4 : R.Cells("Coverage").Value = "Ask If Able"
            Case 5 : R.Cells("Coverage").Value = "NO RC / Cash Only"
            Case 6 : R.Cells("Coverage").Value = "Message"
            Case 7 : R.Cells("Coverage").Value = "No Cover Message"
        End Select
        R.Cells("State").Value = sa.State_Initial
        R.Cells("Zone").Value = sa.Inside_Zone
        R.Cells("Message").Value = sa.Message
        R.Cells("Tax Area").Value = sa.Tax_Area
        R.Cells("Tax Rate").Value = IIf(sa.Tax_Rate = Nothing, "", sa.Tax_Rate.ToString & "%")
        R.EndEdit()

    End Sub

    Private Sub Sub_Area__buttExport_Excel_Click(sender As Object, e As EventArgs) Handles Sub_Area__buttExport_Excel.Click
        Export_PHASEOUT.v2(Sub_Area__gxAreas, "SubAreas", "", "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Hides whichever label raised the click; the cast throws if the sender is not a Label.
    ''' </summary>
    Private Sub lblTime1_Click(sender As Object, e As EventArgs)
        CType(sender, Label).Visible = False
    End Sub

    ''' <summary>
    ''' Hover highlight, undone by lblTime1_MouseLeave, which sets the colour back to DarkBlue.
    ''' </summary>
    Private Sub lblTime1_MouseEnter(sender As Object, e As EventArgs)
        CType(sender, Label).ForeColor = Color.DarkGoldenrod
    End Sub

    Private Sub lblTime1_MouseLeave(sender As Object, e As EventArgs)
        CType(sender, Label).ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Rebuilds the context menu on every selection change so its first item shows the selected
    ''' holiday's name from column 0; "-" adds a separator line. Clearing the selection keeps the
    ''' previous menu attached.
    ''' </summary>
    Private Sub lvHolidayPricing_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvHolidayPricing.SelectedIndexChanged
        If lvHolidayPricing.SelectedItems.Count = 0 Then Exit Sub

        Dim CM As New ContextMenu()

        CM.MenuItems.Add(lvHolidayPricing.SelectedItems(0).SubItems(0).Text)
        CM.MenuItems.Add("-")
        CM.MenuItems.Add("Start Time", AddressOf Holiday__Change_DStart)
        CM.MenuItems.Add("End Time", AddressOf Holiday__Change_DEnd)
        CM.MenuItems.Add("Extra Charge", AddressOf Holiday__Change_Extra)
        CM.MenuItems.Add("Set Entire Day", AddressOf Holiday__Change_AllDay)

        lvHolidayPricing.ContextMenu = CM
    End Sub

    Private Sub Holiday__Change_Extra(sender As Object, e As EventArgs)
        ' Cancelling the prompt returns an empty string, which leaves the extra charge as it was.
        Dim extra As String = InputBox("Enter extra amount to charge for " & lvHolidayPricing.SelectedItems(0).SubItems(0).Text & ".", "Change Extra", lvHolidayPricing.SelectedItems(0).SubItems(3).Text)
        If extra = "" Then Exit Sub
        ' Only the leading number is stored, so "15.50 extra" becomes 15.5 and "abc" becomes 0.
        lvHolidayPricing.SelectedItems(0).SubItems(3).Text = Val(extra)
        Change_Made()
    End Sub

    Private Sub Holiday__Change_DStart(sender As Object, e As EventArgs)
        Dim time As String = InputBox("Enter time this extra charge will start at.", "Change Start Time", lvHolidayPricing.SelectedItems(0).SubItems(1).Text).Trim
        If time = "" Then Exit Sub

        ' A bare hour gets minutes appended before validation, so "9" becomes "9:00" and "14"
        ' becomes "14:00". Longer input is validated exactly as typed.
        If time.Length = 2 Or time.Length = 1 Then time &= ":00"

        Try
            ' CDate only rejects text that cannot be read as a date or time. Column 1 keeps the
            ' typed text, not the parsed value.
            Dim dt As Date = CDate(time)
        Catch ex As Exception
            MessageBox.Show("Invalid Time", "Change Start Time")
            Exit Sub
        End Try

        lvHolidayPricing.SelectedItems(0).SubItems(1).Text = time
        Change_Made()
    End Sub

    ''' <summary>
    ''' Follows the same rules as Holiday__Change_DStart, applied to the end time in column 2.
    ''' </summary>
    Private Sub Holiday__Change_DEnd(sender As Object, e As EventArgs)
        Dim time As String = InputBox("Enter time this extra charge will end at.", "Change End Time", lvHolidayPricing.SelectedItems(0).SubItems(2).Text).Trim
        If time = "" Then Exit Sub

        If time.Length = 2 Or time.Length = 1 Then time &= ":00"

        Try
            Dim dt As Date = CDate(time)
        Catch ex As Exception
            MessageBox.Show("Invalid Time", "Change End Time")
            Exit Sub
        End Try

        lvHolidayPricing.SelectedItems(0).SubItems(2).Text = time
        Change_Made()
    End Sub

    Private Sub Holiday__Change_AllDay(sender As Object, e As EventArgs)
        ' Covers the whole day as 00:00 to 23:59. These fixed values skip the time validation the
        ' other editors apply.
        lvHolidayPricing.SelectedItems(0).SubItems(1).Text = "00:00"
        lvHolidayPricing.SelectedItems(0).SubItems(2).Text = "23:59"
        Change_Made()
    End Sub

#End Region

End Class
