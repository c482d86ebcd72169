' Lets the user edit the make, model and year-range vehicle entries of the selected pricing header
' (Selected_SVP) within the selected profile (Selected_PP), and export, copy, paste, import and
' check those entries for overlaps. The gxVehicles grid and Selected_SVP.Groups are kept in step.
' The grid selection sets Selected_VRow and Selected_VGroup, which the make and model combos then
' write back into. Year ranges are stored as text ("All Years", "Up to N", "N and up", "N - M"),
' built by Collect_Year_Range and parsed back with Cut. Most handlers return early unless their
' control has focus, so values set by code are not saved back, and each user edit calls
' Changes_Made to enable saving.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.LORRILIA
Imports WelroTra.PRIRELOR.MM
Imports WCF_Engine.Requester__Thread

Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only on an exact match of make ID, model ID and year-range text, so "2010 - 2015" and
    ''' "2010-2015" count as different entries.
    ''' </summary>
    Private Function Already_Exists(ByVal sModel As Integer, ByVal sMake As Integer, ByVal Year_Range As String) As Boolean
        For Each vp As Vehicle_Pricing___Detail In Selected_SVP.Groups
            If vp.Make_ID = sMake AndAlso vp.Model_ID = sModel AndAlso vp.Year_Range = Year_Range Then
                Return True
            End If
        Next
        Return False
    End Function


    Private Sub gxVehicles_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles gxVehicles.RowDoubleClick
        Remove_Selected_Vehicle_Entry()
    End Sub
    ''' <summary>
    ''' Only the first selected row is removed. If get_YMM finds no matching entry, the grid row is
    ''' left in place, so the grid never loses a row that is still in Selected_SVP.Groups.
    ''' </summary>
    Private Sub Remove_Selected_Vehicle_Entry()
        If gxVehicles.SelectedItems.Count = 0 Then Return
        Dim gxR As GridEXRow = gxVehicles.SelectedItems(0).GetRow
        Dim vg As Vehicle_Pricing___Detail = Selected_SVP.get_YMM(gxR.Cells("Make_ID").Value, gxR.Cells("Model_ID").Value, gxR.Cells("Year Range").Value)
        If IsNothing(vg) Then Return
        ' The entry is removed from the data first and then from the grid, which keeps the two
        ' lists in step.
        Selected_SVP.Groups.Remove(vg)
        gxR.Delete()
        Changes_Made()
    End Sub
    Private Sub cmbModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModel.SelectedIndexChanged
        ' The focus check stops a model set by gxVehicles_SelectionChanged from being written back
        ' as an edit.
        If cmbModel.Focused = False Then Return
        If IsNothing(Selected_VGroup) Then Return
        If IsNothing(Selected_VRow) Then Return
        If Selected_VRow.Selected = False Then Return

        Selected_VGroup.Model_ID = cmbModel.SelectedValue
        Selected_VGroup.Model_Name = cmbModel.SelectedItem.Text

        With Selected_VRow
            .BeginEdit()
            .Cells("Model").Value = Selected_VGroup.Model_Name
            .Cells("Model_ID").Value = Selected_VGroup.Model_ID
            .EndEdit()
        End With
        Changes_Made()
    End Sub

    Private Sub cmbMakes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMakes.SelectedIndexChanged
        ' This block reads the current model into a local that is never used afterwards.
        If Not cmbModel.Text = "" Then
            Dim Sel_Model As Integer = cmbModel.SelectedValue
        End If

        ' The model list is rebuilt on every make change, including changes made by code, so
        ' cmbModel always lists only the models of the current make.
        cmbModel.Items.Clear()
        cmbModel.Text = ""

        Dim UIc As New Janus.Windows.EditControls.UIComboBoxItem
        UIc.Text = " All Models"
        ' A model value of 0 stands for every model of the make. Ana__Find_Model treats Model_ID 0
        ' that way too.
        UIc.Value = 0
        cmbModel.Items.Add(UIc)


        Dim SelectMake As Integer = cmbMakes.SelectedValue

        For Each M As Model__Detail In MM.Mgr.LSModels
            If M.Make_ID = SelectMake Then
                UIc = New Janus.Windows.EditControls.UIComboBoxItem
                UIc.Text = M.Name
                UIc.Value = M.MyID
                cmbModel.Items.Add(UIc)
            End If
        Next

        ' Only a user-driven make change reaches this point. Because a new make invalidates the
        ' old model, the group's model is reset to 0 with an empty name.
        If cmbMakes.Focused = False Then Return
        If IsNothing(Selected_VGroup) Then Return

        Selected_VGroup.Make_ID = cmbMakes.SelectedValue
        Selected_VGroup.Make_Name = cmbMakes.SelectedItem.Text
        Selected_VGroup.Model_ID = 0
        Selected_VGroup.Model_Name = ""

        With Selected_VRow
            .BeginEdit()
            .Cells("Make").Value = Selected_VGroup.Make_Name
            .Cells("Model").Value = Selected_VGroup.Model_Name
            .Cells("Make_ID").Value = Selected_VGroup.Make_ID
            .Cells("Model_ID").Value = Selected_VGroup.Model_ID
            .EndEdit()
        End With
        Changes_Made()
    End Sub

    Private Function Collect_Year_Range() As String
        ' Builds the range from the two text boxes, where a blank box means that side is open. For
        ' example, start "2010" with a blank end gives "2010 and up", and "2010"/"2015" gives
        ' "2010 - 2015". The four branches cover every blank/non-blank combination.
        If txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim <> "" Then
            Return "Up to " & sInt(txtYearEnd.Text.Trim)
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim = "" Then
            Return sInt(txtYearStart.Text.Trim) & " and up"
        ElseIf txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim = "" Then
            Return "All Years"
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim <> "" Then
            Return sInt(txtYearStart.Text.Trim) & " - " & sInt(txtYearEnd.Text.Trim)
        End If

        Return "All Years"
    End Function
    ''' <summary>
    ''' Here 0 means an open side: (0, 2015) gives "Up to 2015" and (2010, 0) gives "2010 and up". A
    ''' negative start matches no branch and falls through to "All Years".
    ''' </summary>
    Private Function Collect_Year_Range(ByVal year_start As Integer, ByVal year_end As Integer) As String
        If year_start = 0 And year_end <> 0 Then
            Return "Up to " & year_end.ToString
        ElseIf year_start > 0 And year_end = 0 Then
            Return year_start.ToString & " and up"
        ElseIf year_start = 0 And year_end = 0 Then
            Return "All Years"
        ElseIf year_start > 0 And year_end <> 0 Then
            Return year_start.ToString & " - " & year_end.ToString
        End If

        Return "All Years"
    End Function
    ''' <summary>
    ''' Lists the years in x1's range for which x2.is_Within_Year is true, joining consecutive years
    ''' into runs. If is_Within_Year held for 2012, 2013 and 2015, the result would be "2012-2013
    ''' 2015".
    ''' </summary>
    Private Function Collect_Year_Differences(ByVal x1 As Ana_Entry, ByVal x2 As Ana_Entry) As String
        ' An end of 0 is treated as open and replaced by 99999 so the bound comparison below
        ' works.
        If x1.Year_End = 0 Then x1.Year_End = 99999
        If x2.Year_End = 0 Then x2.Year_End = 99999


        If x1.Year_Start = x2.Year_Start AndAlso x2.Year_End = x1.Year_End Then
            'exact duplicates
            Return "All Years"
        End If

        Dim retS As String = ""
        Dim last_Year As Integer = -1

        Dim y1_start As Integer = x1.Year_Start
        Dim y1_end As Integer = x1.Year_End
        ' An open range is walked from 1980 up to next year, so that the loop stays finite.
        If y1_start = 0 Then y1_start = 1980
        If y1_end = 99999 Then y1_end = Now.Year + 1

        Dim add_Hy As Boolean = False

        For x = y1_start To y1_end
            If x2.is_Within_Year(x) = True Then
                If last_Year = -1 Then
                    last_Year = x
                    retS &= x & " "
                ElseIf last_Year = x - 1 Then
                    last_Year = x
                    add_Hy = True
                Else
                    ' A gap ends the current run. If the run spans more than one year, it is
                    ' closed with "-lastYear" before the new year starts.
                    If add_Hy = True Then
                        add_Hy = False
                        retS = retS.Trim & "-" & last_Year & " "
                    End If
                    last_Year = x
                    retS &= x & " "
                End If


            End If
        Next

        ' Closes a run that is still open when the loop ends.
        If add_Hy = True Then
            retS = retS.Trim & "-"
            retS &= last_Year & " "
        End If

        Return retS.Trim
    End Function
    Private Sub gxVehicles_SelectionChanged(sender As Object, e As EventArgs) Handles gxVehicles.SelectionChanged
        If IsNothing(Selected_SVP) Then Return
        If gxVehicles.SelectedItems.Count = 0 Then Return
        If gxVehicles.Focused = False Then Return

        Selected_VRow = gxVehicles.SelectedItems(0).GetRow
        ' The year range is read from the cell's Text here, while removal reads its Value.
        Selected_VGroup = Selected_SVP.get_YMM(Selected_VRow.Cells("Make_ID").Value, Selected_VRow.Cells("Model_ID").Value, Selected_VRow.Cells("Year Range").Text)

        If IsNothing(Selected_VGroup) Then Return

        Dim Find As String

        Dim UIc As New Janus.Windows.EditControls.UIComboBoxItem
        UIc.Text = Selected_VGroup.Make_Name
        UIc.Value = Selected_VGroup.Make_ID
        ' The make is set before the model because any make change event clears and refills
        ' cmbModel. Neither combo has focus at this point, so neither writes back to the group.
        cmbMakes.SelectedItem = UIc

        UIc = New Janus.Windows.EditControls.UIComboBoxItem
        UIc.Text = Selected_VGroup.Model_Name
        UIc.Value = Selected_VGroup.Model_ID
        cmbModel.SelectedItem = UIc

        Find = Selected_VGroup.Year_Range
        If Find.Contains("All Years") Then
            txtYearEnd.Text = ""
            txtYearStart.Text = ""
        ElseIf Find.Contains("Up to") Then
            ' The result of Cut is discarded, and Find is then read as the end year, so the call
            ' is made for its effect on Find.
            Cut(Find, "Up to ")
            txtYearEnd.Text = Find.Trim
            txtYearStart.Text = ""
        ElseIf Find.Contains("and up") Then
            txtYearEnd.Text = ""
            txtYearStart.Text = Cut(Find, "and up").Trim
        ElseIf Find.Contains("-") Then
            ' Two successive Cut calls on Find take the start year and then the end year of "N -
            ' M".
            txtYearStart.Text = Cut(Find, "-").Trim
            txtYearEnd.Text = Cut(Find, "-").Trim
        End If
    End Sub
    Private Sub txtGroupTitle_TextChanged(sender As Object, e As EventArgs) Handles txtGroupTitle.TextChanged
        If IsNothing(Selected_SVP) Then Return
        If txtGroupTitle.TextBox.Focused = False Then Return

        Selected_SVP.Group = txtGroupTitle.Text.Trim
        ' Renames the entry shown in the group combo as the user types, so it matches
        ' Selected_SVP.Group.
        cmbGroups.SelectedItem.Text = txtGroupTitle.Text.Trim
        cmbGroups.Text = txtGroupTitle.Text.Trim
        Changes_Made()
    End Sub

    ''' <summary>
    ''' The only effect of an edit is to enable the save button, and nothing here disables it again.
    ''' </summary>
    Private Sub Changes_Made()
        buttSaveChanges.Enabled = True
    End Sub

    Private Sub cbNotQuotable_CheckedChanged(sender As Object, e As EventArgs) Handles cbNotQuotable.CheckedChanged
        If IsNothing(Selected_SVP) Then Return
        'may be called by the program
        If cbNotQuotable.Focused = False Then Return

        ' The checkbox state is stored directly as Quotable.
        Selected_SVP.Quotable = cbNotQuotable.Checked
        Changes_Made()
    End Sub

    ''' <summary>
    ''' With no Handles clause, this runs only for controls it is attached to with AddHandler. The
    ''' sender must be a Janus EditBox for the cast to work. It does not change Selected_SVP.
    ''' </summary>
    Private Sub txtProg_None_TextChanged(sender As Object, e As EventArgs)
        If CType(sender, Janus.Windows.GridEX.EditControls.EditBox).TextBox.Focused = False Then Return

        Changes_Made()
    End Sub
    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        If IsNothing(Selected_SVP) Then Return
        If txtMessage.TextBox.Focused = False Then Return

        Selected_SVP.Message = txtMessage.Text.Trim
        Changes_Made()
    End Sub

    Private Sub txtMessage_To_Customer_TextChanged(sender As Object, e As EventArgs) Handles txtMessage_To_Customer.TextChanged
        If IsNothing(Selected_SVP) Then Return
        If txtMessage_To_Customer.TextBox.Focused = False Then Return

        Selected_SVP.Messag_To_Customer = txtMessage_To_Customer.Text.Trim
        Changes_Made()
    End Sub

    Private Sub buttShowExample_Click(sender As Object, e As EventArgs) Handles buttShowExample.Click
        ' Previews the message by replacing each price's ID_Key placeholder with its formatted
        ' retail price, in Price_List order.
        Dim sMes As String = "Based on the information you have given me, " & txtMessage.Text
        For Each p As Part_Price__Detail In Selected_SVP.Price_List
            sMes = sMes.Replace(p.ID_Key, Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(sMes)
    End Sub
    Private Sub buttShowExample2_Click(sender As Object, e As EventArgs) Handles buttShowExample2.Click
        Dim sMes As String = txtMessage_To_Customer.Text
        For Each p As Part_Price__Detail In Selected_SVP.Price_List
            sMes = sMes.Replace(p.ID_Key, Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(sMes)

    End Sub

    Private Sub cbOverride_CheckedChanged(sender As Object, e As EventArgs) Handles cbOverride.CheckedChanged
        If IsNothing(Selected_SVP) Then Return
        If cbOverride.Focused = False Then Return

        Selected_SVP.Override = cbOverride.Checked
        Changes_Made()
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehicleGroupsToolStripMenuItem.Click
        ' Builds a CSV for each header. The rows are: the group name; then price, second price,
        ' the quotable label, the override label, and the message with %1/%2 replaced by the two
        ' prices; then one row per vehicle entry with an empty first column; then an empty quoted
        ' row as a separator.
        Dim T As String = ""

        For Each svp As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            T &= """" & svp.Group & """" & vbCrLf
            T &= """" & Empty_Or_Money_String(svp.Price) & """" & ","
            T &= """" & Empty_Or_Money_String(svp.Price2) & """" & ","
            T &= """" & IIf(sBool(svp.Quotable), "Quotable", "Inspection Required") & """" & ","
            T &= """" & IIf(sBool(svp.Override), "New Prince", "Price Increase") & """" & ","
            T &= """" & svp.Message.Replace("%1", Empty_Or_Money_String(svp.Price)).Replace("%2", Empty_Or_Money_String(svp.Price2)) & """" & vbCrLf
            For Each vg As Vehicle_Pricing___Detail In svp.Groups
                T &= """" & "" & """" & ","
                T &= """" & vg.Make_Name & """" & ","
                T &= """" & vg.Model_Name & """" & ","
                T &= """" & vg.Year_Range & """" & vbCrLf
            Next

            T &= """" & "" & """" & vbCrLf

        Next

        Dim sFD As New SaveFileDialog
        sFD.Filter = "CSV files (*.csv)|*.csv|All files|*.*"
        ' Nothing is written if the dialog is cancelled. Otherwise the file is saved and opened
        ' with its associated program.
        If Not sFD.ShowDialog = DialogResult.Cancel Then
            File.WriteAllText(sFD.FileName, T)
            Process.Start(sFD.FileName)
        End If


    End Sub

    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click

    End Sub
    Private Sub Import__From_PP(ByVal pp As Pricing_Profile__Detail)

        Dim pf As New frm_Pricing_Profile__Select_Group(pp)
        If Not pf.ShowDialog = DialogResult.Cancel Then
            For Each r In pf.gx.GetCheckedRows
                For Each vp As Vehicle_Pricing_Header__Detail In pf.Master_Profile__SVP_List
                    ' The ID is compared with the cell text through VB's implicit conversion.
                    If vp.ID = r.Cells("ID").Text Then
                        ' The new ID is one above the highest ID already in Selected_PP, computed
                        ' in the same way as get_Next_ID.
                        Dim Ix As Integer = 0
                        For Each vpx As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
                            If Ix < CDbl(vpx.ID) Then Ix = CInt(vpx.ID)
                        Next
                        Ix += 1

                        ' The copy gets its own Price_List and Groups lists, filled with the
                        ' source header's items.
                        Dim Cloned As New Vehicle_Pricing_Header__Detail
                        Cloned.ID = Ix
                        Cloned.Group = vp.Group
                        Cloned.Price = vp.Price
                        Cloned.Quotable = vp.Quotable
                        Cloned.Override = vp.Override
                        Cloned.Price2 = vp.Price2
                        Cloned.Message = vp.Message
                        Cloned.Price_List.AddRange(vp.Price_List.ToArray)
                        Cloned.Groups.AddRange(vp.Groups.ToArray)
                        Selected_PP.SVP__List.Add(Cloned)

                        Changes_Made()
                        ' Stops after the first header matching this checked row.
                        Exit For
                    End If
                Next
            Next

            ' Realignment and redisplay run once, after all checked rows are imported.
            ReAlignment()
            Changes_Made()
            Show_Selected()
        End If
    End Sub

    ''' <summary>
    ''' Returns the highest header ID plus one, or 1 if the list is empty. For example, IDs 3, 7 and
    ''' 5 give 8.
    ''' </summary>
    Private Function get_Next_ID() As Integer
        Dim Ix As Integer = 0
        For Each vp As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            If Ix < CDbl(vp.ID) Then Ix = CInt(vp.ID)
        Next
        Ix += 1
        Return Ix
    End Function
    Private Sub buttCopy_Click(sender As Object, e As EventArgs) Handles buttCopy.Click
        Dim T As String = ""

        ' Each row is written as Make, Make_ID, Model, Model_ID, start year and end year,
        ' separated by tabs. This is the column order buttPaste_Click reads. If the grid is empty,
        ' the clipboard is left unchanged.
        For Each r In gxVehicles.GetRows
            T &= r.Cells("Make").Text & vbTab
            T &= r.Cells("Make_ID").Text & vbTab
            T &= r.Cells("Model").Text & vbTab
            T &= r.Cells("Model_ID").Text & vbTab

            'get year range
            Dim ys As String = ""
            Dim ye As String = ""
            Year_Range(r.Cells("Year Range").Value, ys, ye)

            T &= ys & vbTab
            T &= ye & vbCrLf

        Next

        If T <> "" Then Clipboard.SetText(T)
    End Sub

    ''' <summary>
    ''' Splits a stored range into start and end text, with blank meaning open: "Up to 2015" gives
    ''' ("", "2015") and "2010 - 2015" gives ("2010", "2015"). Unrecognised text gives two blanks.
    ''' </summary>
    Private Sub Year_Range(ByVal s As String, ByRef ys As String, ByRef ye As String)
        If s.Contains("All Years") Then
            ye = ""
            ys = ""
        ElseIf s.Contains("Up to") Then
            Cut(s, "Up to ")
            ye = s.Trim
            ys = ""
        ElseIf s.Contains("and up") Then
            ye = ""
            ys = Cut(s, "and up").Trim
        ElseIf s.Contains("-") Then
            ys = Cut(s, "-").Trim
            ye = Cut(s, "-").Trim
        Else
            ye = ""
            ys = ""
        End If
    End Sub

    Private Sub buttPaste_Click(sender As Object, e As EventArgs) Handles buttPaste.Click
        Dim T As String = Clipboard.GetText.Trim
        If String.IsNullOrEmpty(T) Then Return

        ' Rows are added to the grid and, when a header is selected, to Selected_SVP.Groups.
        Do Until T = ""
            ' Each pass takes one CRLF-separated line off T, and the loop ends once T is empty.
            Dim TL As String = Cut(T, vbCrLf)
            With gxVehicles.AddItem
                .BeginEdit()
                .Cells("Make").Value = Cut(TL, vbTab)
                .Cells("Make_ID").Value = Cut(TL, vbTab)
                .Cells("Model").Value = Cut(TL, vbTab)
                .Cells("Model_ID").Value = Cut(TL, vbTab)

                ' Both years go through sInt. Because the integer overload of Collect_Year_Range
                ' treats 0 as open, a blank year that converts to 0 produces an open-ended range.
                Dim ys As Integer = sInt(Cut(TL, vbTab))
                Dim ye As Integer = sInt(Cut(TL, vbTab))

                .Cells("Year Range").Value = Collect_Year_Range(ys, ye)
                .EndEdit()

                If Not IsNothing(Selected_SVP) Then
                    Selected_SVP.Groups.Add(Vehicle_Pricing___Detail.Of_Cells(.Cells))
                End If
            End With
        Loop
        Changes_Made()

    End Sub

    Private Sub frm_Pricing_Profile_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Detaches the response handler on close, so the requester no longer calls into this form.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' True if any header in the profile has an entry with the model's make and either this model
    ''' or Model_ID 0 (all models). Year ranges are ignored.
    ''' </summary>
    Private Function Ana__Find_Model(ByRef m As Model__Detail) As Boolean
        For Each svp As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List

            If svp.Groups.Count > 0 Then


                For Each vpg As Vehicle_Pricing___Detail In svp.Groups
                    If vpg.Make_ID = m.Make_ID AndAlso (vpg.Model_ID = m.MyID OrElse vpg.Model_ID = 0) Then
                        Return True
                    End If
                Next
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Collects every entry for exactly this make and model, with years parsed into numbers where 0
    ''' is an open start and 99999 an open end. It then reports the first entry whose range overlaps
    ''' any other.
    ''' </summary>
    Private Sub Ana__Collect_Duplicates(ByRef m As Model__Detail)


        Dim au As String = ""
        Dim yr_s As String = ""


        Dim d As New List(Of Ana_Entry)
        For Each svp As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            If svp.Groups.Count > 0 Then


                For Each vpg As Vehicle_Pricing___Detail In svp.Groups
                    ' Entries with make 0, model 0 and "All Years" are skipped, and only named
                    ' entries with this exact model ID are kept, so Model_ID 0 entries are not
                    ' included.
                    If vpg.Make_ID <> 0 OrElse vpg.Model_ID <> 0 OrElse vpg.Year_Range <> "All Years" Then
                        If vpg.Make_Name <> "" AndAlso vpg.Make_ID = m.Make_ID AndAlso vpg.Model_ID = m.MyID Then
                            Dim llx As New Ana_Entry()
                            llx.id = Guid.NewGuid
                            llx.Group = svp.Group
                            llx.Group_UID = svp.UID
                            yr_s = vpg.Year_Range

                            If yr_s.Contains("and up") Then
                                ' Examples: "2010 and up" gives 2010 to 99999, "Up to 2015" gives
                                ' 0 to 2015, and "2010 - 2015" gives 2010 to 2015. Text in no
                                ' known format is read as a single year.
                                llx.Year_Start = sInt(Cut(yr_s, "and up"))
                                llx.Year_End = 99999
                            ElseIf yr_s.Contains("Up to") Then
                                Cut(yr_s, "Up to")
                                llx.Year_Start = 0
                                llx.Year_End = sInt(yr_s)
                            ElseIf yr_s.Contains("All Years") Then
                                llx.Year_Start = 0
                                llx.Year_End = 99999
                            ElseIf yr_s.Contains("-") Then
                                llx.Year_Start = sInt(Cut(yr_s, "-"))
                                llx.Year_End = sInt(yr_s)
                            Else
                                llx.Year_Start = sInt(yr_s)
                                llx.Year_End = sInt(yr_s)
                            End If
                            d.Add(llx)
                        End If
                    End If
                Next
            End If
        Next

        If d.Count > 1 Then
            Dim dupeComp As String = ""
            For Each ll As Ana_Entry In d

                ' The text in au grows with the Compile output of every entry examined, including
                ' earlier ones that had no overlap.
                au &= ll.Compile

                For Each lx As Ana_Entry In d
                    If lx.id = ll.id Then Continue For
                    ' Two entries overlap if they share a start or an end, or if either endpoint
                    ' of one lies inside the other. For example, 2010 to 99999 and 2012 to 2014
                    ' overlap because 2012 falls in the first range.
                    If ll.Year_Start = lx.Year_Start Or ll.Year_End = lx.Year_End OrElse
                       (ll.Year_Start >= lx.Year_Start AndAlso ll.Year_Start <= lx.Year_End) OrElse
                       (ll.Year_End <= lx.Year_End AndAlso ll.Year_End >= lx.Year_Start) OrElse
                       (lx.Year_Start >= ll.Year_Start AndAlso lx.Year_Start <= ll.Year_End) OrElse
                       (lx.Year_End <= ll.Year_End AndAlso lx.Year_End >= ll.Year_Start) _
                    Then
                        lx.Dup_Year_Start = ll.Year_Start
                        lx.Dup_Year_End = ll.Year_End

                        au &= lx.Compile
                        ' An end of 99999 is converted back to 0 so that the label reads "N and
                        ' up".
                        dupeComp &= "," & lx.Group & " (" & Collect_Year_Range(lx.Year_Start, IIf(lx.Year_End = 99999, 0, lx.Year_End)) & ")"
                    End If
                Next
                If String.IsNullOrEmpty(dupeComp) Then Continue For

                dupeComp = ll.Group & " (" & Collect_Year_Range(ll.Year_Start, IIf(ll.Year_End = 99999, 0, ll.Year_End)) & ")" & dupeComp
                ' Invoke runs the insert on the form's UI thread. It receives the make title,
                ' model name, a list such as "A (2010 and up),B (2012 - 2014)", and the au text.
                Invoke(New Refresh_Analysis_Dups__InsertD(AddressOf Refresh_Analysis__Dup_Insert), New Object() {m.Make_Title, m.Name, dupeComp, au})

                ' At most one overlap report is produced per model.
                Exit For
            Next

        End If

    End Sub

End Class

End Namespace
