Imports System.Threading
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.MM

Namespace PRIRELOR.LORRILIA
''' <summary>
''' The parts of the v3 profile editor that it shares with frm_Pricing_Profile_v2 (vehicle groups,
''' analysis, import, child profiles, access, menus), taken after v2.
''' </summary>
Partial Public Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    Private Sub cmbMakes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMakes.SelectedIndexChanged
        Dim Model_ID As Int32 = 0
        If Not cmbModel.Text = "" Then Model_ID = cmbModel.SelectedValue
        cmbModel.Items.Clear()
        cmbModel.Text = ""
        Dim t As New Janus.Windows.EditControls.UIComboBoxItem
        t.Text = "All Models"
        ' Value 0 is the "All Models" entry. A group with Model_ID 0 applies to every model of the
        ' make.
        t.Value = 0
        cmbModel.Items.Add(t)
        Dim Make_ID As Int32 = cmbMakes.SelectedValue
        For Each m In Mgr.LSModels
            If m.Make_ID = Make_ID Then
                t = New Janus.Windows.EditControls.UIComboBoxItem
                t.Text = m.Name
                t.Value = m.MyID
                cmbModel.Items.Add(t)
            End If
        Next


        ' The Focused check limits write-back to user picks. gxVehicles_SelectionChanged also sets
        ' cmbMakes.SelectedItem, and without the check that load would overwrite the group and
        ' flag unsaved changes.
        If cmbMakes.Focused AndAlso Not IsNothing(Selected_VGroup) Then
            Selected_VGroup.Make_ID = cmbMakes.SelectedValue
            Selected_VGroup.Make_Name = cmbMakes.SelectedItem.Text
            ' A new make clears the model, because the old Model_ID belongs to the previous make.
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
        End If
    End Sub

    ''' <summary>
    ''' Builds the stored Year Range text from the two boxes. gxVehicles_SelectionChanged,
    ''' Year_Range and Ana__Collect_Duplicates read it back by searching for "All Years", "Up to",
    ''' "and up" and "-", so these literals must not change.
    ''' </summary>
    Private Function Collect_Year_Range() As String
        If txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim <> "" Then
            Return "Up to " & sInt(txtYearEnd.Text.Trim)
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim = "" Then
            Return sInt(txtYearStart.Text.Trim) & " and up"
        ElseIf txtYearStart.Text.Trim = "" And txtYearEnd.Text.Trim = "" Then
            Return "All Years"
        ElseIf txtYearStart.Text.Trim <> "" And txtYearEnd.Text.Trim <> "" Then
            Return sInt(txtYearStart.Text.Trim) & " - " & sInt(txtYearEnd.Text.Trim)
        Else
            Return "All Years"
        End If
    End Function

    ''' <summary>
    ''' Lists the years inside x1's span that x2 also covers. An end of 0 means open-ended and
    ''' becomes 99999. The walk starts at 1980 when x1 has no start and stops at next calendar year
    ''' when x1 has no end, so the loop never runs up to 99999.
    ''' </summary>
    Private Function Collect_Year_Differences(x1 As Ana_Entry, x2 As Ana_Entry) As String

        If x1.Year_End = 0 Then x1.Year_End = 99999
        If x2.Year_End = 0 Then x2.Year_End = 99999


        ' Identical spans, after the open-end mapping above, are reported as the whole range
        ' without walking the years.
        If x1.Year_Start = x2.Year_Start AndAlso x2.Year_End = x1.Year_End Then Return "All Years"

        Dim x As String = ""
        Dim last_year As Int32 = -1

        Dim y_start As Int32
        If x1.Year_Start = 0 Then
            y_start = 1980
        Else
            y_start = x1.Year_Start
        End If

        Dim y_end As Int32
        If x1.Year_End = 99999 Then
            y_end = Now.Year + 1
        Else
            y_end = x1.Year_End
        End If

        Dim doubling As Boolean = False
        For year As Int32 = y_start To y_end
            If x2.is_Within_Year(year) Then
                If last_year = -1 Then
                    last_year = year
                    x &= year & " "
                ElseIf last_year = year - 1 Then
                    last_year = year
                    doubling = True
                Else
                    If doubling Then
                        doubling = False
                        x = x.Trim & "-" & last_year & " "
                    End If
                    last_year = year
                    x &= year & " "
                End If
            End If
        Next
        If doubling Then
            x = x.Trim & "-"
            x &= last_year & " "
        End If
        Return x.Trim
    End Function

    Private Sub gxVehicles_SelectionChanged(sender As Object, e As EventArgs) Handles gxVehicles.SelectionChanged
        If Not IsNothing(Selected_SVP) Then
            If Not gxVehicles.SelectedItems.Count = 0 AndAlso gxVehicles.Focused Then
                Selected_VRow = gxVehicles.SelectedItems(0).GetRow
                ' The group is looked up by make ID, model ID and Year Range text together. The
                ' grid row and the group must keep the same three values or the lookup finds
                ' nothing.
                Selected_VGroup = Selected_SVP.get_YMM(Selected_VRow.Cells("Make_ID").Value, Selected_VRow.Cells("Model_ID").Value, Selected_VRow.Cells("Year Range").Text)
                If Not IsNothing(Selected_VGroup) Then

                    Dim t As New Janus.Windows.EditControls.UIComboBoxItem
                    t.Text = Selected_VGroup.Make_Name
                    t.Value = Selected_VGroup.Make_ID
                    cmbMakes.SelectedItem = t

                    t = New Janus.Windows.EditControls.UIComboBoxItem
                    t.Text = Selected_VGroup.Model_Name
                    t.Value = Selected_VGroup.Model_ID
                    cmbModel.SelectedItem = t


                    ' Fills the year boxes from the forms written by Collect_Year_Range. "Up to"
                    ' and "and up" are tested before "-" so that only the "start - end" form
                    ' reaches the hyphen branch.
                    Dim txt As String = Selected_VGroup.Year_Range
                    If txt.Contains("All Years") Then
                        txtYearEnd.Text = ""
                        txtYearStart.Text = ""
                    ElseIf txt.Contains("Up to") Then
                        Cut(txt, "Up to ")
                        txtYearEnd.Text = txt.Trim
                        txtYearStart.Text = ""
                    ElseIf txt.Contains("and up") Then
                        txtYearEnd.Text = ""
                        txtYearStart.Text = Cut(txt, "and up").Trim
                    ElseIf txt.Contains("-") Then
                        txtYearStart.Text = Cut(txt, "-").Trim
                        txtYearEnd.Text = Cut(txt, "-").Trim
                    End If

                End If

            End If
        End If
    End Sub

    Private Sub txtGroupTitle_TextChanged(sender As Object, e As EventArgs) Handles txtGroupTitle.TextChanged
        If Not IsNothing(Selected_SVP) Then
            ' Like the other editors, this writes back only while the control has focus. Loading a
            ' group sets these texts in code and must not count as an edit.
            If txtGroupTitle.TextBox.Focused Then
                Selected_SVP.Group = txtGroupTitle.Text.Trim
                cmbGroups.SelectedItem.Text = txtGroupTitle.Text.Trim
                cmbGroups.Text = txtGroupTitle.Text.Trim
                Changes_Made()

            End If
        End If
    End Sub

    Public Sub Changes_Made()
        ' This only enables saving. Nothing on this form disables the button again.
        buttSaveChanges.Enabled = True
    End Sub

    Private Sub txtProg_None_TextChanged(sender As Object, e As EventArgs)
        Dim txt As Janus.Windows.GridEX.EditControls.EditBox = sender
        If txt.TextBox.Focused Then Changes_Made()
    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        If Not IsNothing(Selected_SVP) Then
            If txtMessage.TextBox.Focused Then
                Selected_SVP.Message = txtMessage.Text.Trim
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub txtMessage_To_Customer_TextChanged(sender As Object, e As EventArgs) Handles txtMessage_To_Customer.TextChanged
        If Not IsNothing(Selected_SVP) Then
            If txtMessage_To_Customer.TextBox.Focused Then
                Selected_SVP.Messag_To_Customer = txtMessage_To_Customer.Text.Trim
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub buttShowExample_Click(sender As Object, e As EventArgs) Handles buttShowExample.Click
        ' Needs a selected group. Each price's ID_Key placeholder in the message is replaced with
        ' its formatted retail price.
        Dim msg As String = "Based on the information you have given me, " & txtMessage.Text
        For Each p In Selected_SVP.Price_List
            msg = msg.Replace(p.ID_Key, Currency.Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(msg)
    End Sub

    Private Sub buttShowExample2_Click(sender As Object, e As EventArgs) Handles buttShowExample2.Click
        Dim msg As String = txtMessage_To_Customer.Text
        For Each p In Selected_SVP.Price_List
            msg = msg.Replace(p.ID_Key, Currency.Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(msg)
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehicleGroupsToolStripMenuItem.Click
        Dim txt As String = ""
        ' Layout per group: a title line, then one line of price, price2, quotable label, override
        ' label and message, then one line per vehicle with an empty first column, then a line
        ' holding only "" before the next group.
        For Each svp In Selected_PP.SVP__List
            txt &= """" & svp.Group & """" & vbCrLf
            txt &= """" & Currency.Empty_Or_Money_String(svp.Price) & """," '"Price"
            txt &= """" & Currency.Empty_Or_Money_String(svp.Price2) & """," '"Price2"
            txt &= """" & IIf(sBool(svp.Quotable), "Quotable", "Inspection Required") & """," '"Quotable"
            txt &= """" & IIf(sBool(svp.Override), "New Prince", "Price Increase") & """," '"Message"
            ' The %1 and %2 placeholders are filled with Price and Price2 so the exported message
            ' reads as customers see it.
            txt &= """" & svp.Message.Replace("%1", Currency.Empty_Or_Money_String(svp.Price & "")).Replace("%2", Currency.Empty_Or_Money_String(svp.Price2 & "")) & """" & vbCrLf

            For Each y In svp.Groups
                txt &= """""," 'pricing group
                txt &= """" & y.Make_Name & ""","
                txt &= """" & y.Model_Name & ""","
                txt &= """" & y.Year_Range & """" & vbCrLf
            Next
            txt &= """""" & vbCrLf
        Next
        Dim o As New SaveFileDialog
        o.Filter = "CSV files (*.csv)|*.csv|All files|*.*"

        If o.ShowDialog <> DialogResult.Cancel Then
            System.IO.File.WriteAllText(o.FileName, txt)
            ' Opens the saved file with whatever program Windows associates with its extension.
            Process.Start(o.FileName)
        End If

    End Sub

    Private Sub Import__From_PP(pp As Pricing_Profile__Detail)
        Dim frm As New frm_Pricing_Profile__Select_Group(pp)
        If Not frm.ShowDialog = DialogResult.Cancel Then
            For Each row In frm.gx.GetCheckedRows
                For Each svp In frm.Master_Profile__SVP_List
                    If svp.ID = row.Cells("ID").Text Then
                        Dim nid As Int32 = 0
                        ' The next ID is worked out again for each imported group, so groups
                        ' imported together get distinct IDs. With IDs 3 and 7 present the next is
                        ' 8, and with an empty list it is 1.
                        For Each x In Selected_PP.SVP__List
                            If nid < x.ID Then nid = x.ID
                        Next
                        nid += 1
                        Dim new_svp As New Vehicle_Pricing_Header__Detail
                        new_svp.ID = nid
                        new_svp.Group = svp.Group
                        new_svp.Price = svp.Price
                        new_svp.Quotable = svp.Quotable
                        new_svp.Override = svp.Override
                        new_svp.Price2 = svp.Price2
                        new_svp.Message = svp.Message
                        new_svp.Price_List.AddRange(svp.Price_List.ToArray)
                        new_svp.Groups.AddRange(svp.Groups.ToArray)

                        Selected_PP.SVP__List.Add(new_svp)
                        Changes_Made()
                        ' Stops at the first master group whose ID matches the checked row.
                        Exit For
                    End If
                Next
            Next

            ReAlignment()
            Changes_Made()
            Show_Selected()
        End If
    End Sub

    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click
    End Sub

    Private Function get_Next_ID() As Int32
        Dim n As Int32 = 0
        For Each x In Selected_PP.SVP__List
            If n < x.ID Then n = x.ID
        Next
        ' Highest existing ID plus one, so IDs stay unique within the profile even after
        ' deletions.
        Return n + 1
    End Function

    Private Sub buttCopy_Click(sender As Object, e As EventArgs) Handles buttCopy.Click
        Dim x As String = ""
        Dim ys As String = ""
        Dim ye As String = ""
        ' One line per grid row with tab-separated fields: Make, Make_ID, Model, Model_ID, start
        ' year, end year. buttPaste reads the same order, and an open side is written as an empty
        ' field.
        For Each RR In gxVehicles.GetRows
            x &= RR.Cells("Make").Text & vbTab
            x &= RR.Cells("Make_ID").Text & vbTab
            x &= RR.Cells("Model").Text & vbTab
            x &= RR.Cells("Model_ID").Text & vbTab
            Year_Range(RR.Cells("Year Range").Value, ys, ye)
            x &= ys & vbTab
            x &= ye & vbCrLf
        Next
        Clipboard.SetText(x)
    End Sub

    Private Sub Year_Range(s As String, ByRef ys As String, ByRef ye As String)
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
        If IsNothing(Selected_SVP) Then Exit Sub
        ' Trimming removes the trailing line break left by buttCopy, so the loop does not add an
        ' empty final row.
        Dim Pasted_Data As String = (Clipboard.GetText & "").Trim

        If Not String.IsNullOrEmpty(Pasted_Data) Then
            Do While Not Pasted_Data = ""
                Dim d As String = Cut(Pasted_Data, vbCrLf)
                With gxVehicles.AddItem
                    .BeginEdit()
                    .Cells("Make").Value = Cut(d, vbTab)
                    .Cells("Make_ID").Value = Cut(d, vbTab)
                    .Cells("Model").Value = Cut(d, vbTab)
                    .Cells("Model_ID").Value = Cut(d, vbTab)
                    Dim ys As Int32 = sInt(Cut(d, vbTab))
                    Dim ye As Int32 = sInt(Cut(d, vbTab))
                    ' Pasted years are rebuilt into the same Year Range text the rest of the form
                    ' parses.
                    .Cells("Year Range").Value = Collect_Year_Range(ys, ye)
                    .EndEdit()
                    ' The row's vehicle also goes into the group, as a new entry's does, so that
                    ' selecting the row finds it and the save writes it.
                    Dim vg = Vehicle_Pricing___Detail.Of_Cells(.Cells)
                    Selected_SVP.Groups.Add(vg)
                    ' Its v3 entry goes in at the same index, as the model and year edits read it there.
                    Dim y As New Ecomm.Pricing__Match_YMM_v3.YMMType
                    y.Decompile(vg.Compile)
                    Selected_Price_Group.Match_YMM_List.Add(y)
                End With
            Loop
            Changes_Made()
        End If
    End Sub

    Private Sub frm_Pricing_Profile_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detaches from the shared response event so it no longer calls into this form after it
        ' closes.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Function Ana__Find_Model(ByRef m As Model__Detail) As Boolean
        For Each svp In Selected_PP.SVP__List
            If svp.Groups.Count > 0 Then
                For Each g In svp.Groups
                    ' A model counts as assigned through a make match with either its own model ID
                    ' or a group set to "All Models" (Model_ID 0) for that make.
                    If g.Make_ID = m.Make_ID AndAlso (g.Model_ID = m.MyID OrElse g.Model_ID = 0) Then
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    Private Sub Ana__Collect_Duplicates(ByRef m As Model__Detail)
        Dim output As String = ""
        Dim yr As String = ""

        Dim ana_List As New List(Of Ana_Entry)

        For Each svp In Selected_PP.SVP__List
            If svp.Groups.Count > 0 Then
                For Each g In svp.Groups
                    ' Skips only the catch-all row, meaning make 0, model 0 and All Years. Any
                    ' other row with a make name and an exact make and model match is collected.
                    If Not (g.Make_ID = 0 AndAlso g.Model_ID = 0) OrElse g.Year_Range <> "All Years" Then
                        If g.Make_Name <> "" AndAlso g.Make_ID = m.Make_ID AndAlso g.Model_ID = m.MyID Then
                            Dim t As New Ana_Entry
                            t.id = Guid.NewGuid
                            t.Group = svp.Group
                            t.Group_UID = svp.UID

                            yr = g.Year_Range
                            ' Open ends map to 0 and 99999 so the overlap test can treat every
                            ' entry as a closed range. A bare year such as "2005" becomes 2005 to
                            ' 2005.
                            If yr.Contains("and up") Then
                                t.Year_Start = sInt(Cut(yr, "and up"))
                                t.Year_End = 99999
                            ElseIf yr.Contains("Up to") Then
                                Cut(yr, "Up to")
                                t.Year_Start = 0
                                t.Year_End = sInt(yr)
                            ElseIf yr.Contains("All Years") Then
                                t.Year_Start = 0
                                t.Year_End = 99999
                            ElseIf yr.Contains("-") Then
                                t.Year_Start = sInt(Cut(yr, "-"))
                                t.Year_End = sInt(yr)
                            Else
                                t.Year_Start = sInt(yr)
                                t.Year_End = sInt(yr)
                            End If

                            ana_List.Add(t)
                        End If
                    End If
                Next
            End If
        Next

        If ana_List.Count > 1 Then
            Dim Years_Dup As String = ""
            For Each R In ana_List
                output &= R.Compile

                For Each RE In ana_List
                    If Not RE.id = R.id Then

                        ' Ranges are inclusive on both ends, so touching spans count as
                        ' overlapping. For example "2000 - 2005" and "2005 and up" (2005 to 99999)
                        ' share 2005.
                        If (R.Year_Start = RE.Year_Start Or
                        R.Year_End = RE.Year_End) OrElse
                        (R.Year_Start >= RE.Year_Start AndAlso R.Year_Start <= RE.Year_End) OrElse
                        (R.Year_End <= RE.Year_End AndAlso R.Year_End >= RE.Year_Start) OrElse
                        (RE.Year_Start >= R.Year_Start AndAlso RE.Year_Start <= R.Year_End) OrElse
                        (RE.Year_End <= R.Year_End AndAlso RE.Year_End >= R.Year_Start) Then
                            RE.Dup_Year_Start = R.Year_Start
                            RE.Dup_Year_End = R.Year_End
                            output &= RE.Compile
                            ' 99999 is turned back into 0 so Collect_Year_Range prints the open
                            ' end as "and up" instead of the sentinel.
                            Years_Dup &= "," & RE.Group & " (" & Collect_Year_Range(RE.Year_Start, IIf(RE.Year_End = 99999, 0, RE.Year_End)) & ")"
                        End If
                    End If

                Next
                If String.IsNullOrEmpty(Years_Dup) Then
                    output = ""
                Else
                    Years_Dup = R.Group & " (" & Collect_Year_Range(R.Year_Start, IIf(R.Year_End = 99999, 0, R.Year_End)) & ")" & Years_Dup
                    ' This runs on a worker thread, so the grid row is added through Invoke on the
                    ' UI thread. Exit Sub keeps it to one issue row per model.
                    Me.Invoke(New Refresh_Analysis_Dups__InsertD(AddressOf Refresh_Analysis__Dup_Insert), m.Make_Title, m.Name, Years_Dup, output)
                    Exit Sub
                End If


            Next
        End If

    End Sub

    Private Sub Refresh_Analysis()
        gxAna.ClearItems()
        gxAna_Dups.ClearItems()
        ' Both analyses run off the UI thread, duplicates first and then unassigned models. The
        ' grids are cleared here, before the thread starts, because they can only be touched
        ' safely from the UI thread.
        Dim thread1 As New System.Threading.Thread(AddressOf Refresh_Analysis_Both__Thread)
        thread1.Start()
    End Sub

    Private Sub Refresh_Analysis_Both__Thread()
        Refresh_Analysis_Dup__Thread()
        Refresh_Analysis__Thread()
    End Sub

    Private Sub Refresh_Analysis_Dup__Thread()
        Try

            For Each m In Mgr.LSModels
                Ana__Collect_Duplicates(m)
            Next
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Dup_Finished))
        Catch ex As Exception
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     Refresh_Analysis__Dup_Finished()
                                                     MessageBox.Show(ex.Message)
                                                 End Sub))
            End If
        End Try
    End Sub

    Private Sub Refresh_Analysis__Thread()
        Try
            For Each m In Mgr.LSModels
                If Ana__Find_Model(m) = False Then
                    Me.Invoke(New Refresh_Analysis__InsertD(AddressOf Refresh_Analysis__Insert), m.Make_Title, m.Name, "Not Assigned")
                End If
            Next
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Finished))

        Catch ex As Exception
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     Refresh_Analysis__Finished()
                                                     MessageBox.Show(ex.Message)
                                                 End Sub))
            End If
        End Try
    End Sub

    Private Sub Refresh_Analysis__Finished()
        gxAna.AutoSizeColumns()
        ' Each finish handler re-enables MenuStrip2, so the menu is usable again once either
        ' analysis completes.
        MenuStrip2.Enabled = True
        gxAna.CollapseGroups()
    End Sub

    Private Sub Refresh_Analysis__Dup_Finished()
        gxAna_Dups.AutoSizeColumns()
        MenuStrip2.Enabled = True

        ' The tab caption shows the number of overlap rows found, or "No Issues" when there are
        ' none.
        Dim rows As Int32 = gxAna_Dups.GetRows.Length
        If rows = 0 Then
            tpDuplicates.Text = "Issues (No Issues)"
        Else
            tpDuplicates.Text = "Issues (" & rows & ")"
        End If
    End Sub

    Private Sub Refresh_Analysis__Insert(m As String, v As String, n As String)
        With gxAna.AddItem
            .BeginEdit()
            .Cells("Make").Value = m
            .Cells("Model").Value = v
            .Cells("Note").Value = n
            .EndEdit()
        End With
    End Sub

    Private Sub Refresh_Analysis__Dup_Insert(m As String, v As String, n As String, group As String)
        With gxAna_Dups.AddItem
            .BeginEdit()
            .Cells("Make").Value = m
            .Cells("Model").Value = v
            .Cells("Note").Value = n
            .Cells("Groups").Value = group
            .EndEdit()
        End With
    End Sub

    Private Sub RefreshUnassignedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshUnassignedToolStripMenuItem.Click
        ' The menu is disabled before the worker thread starts, so the refresh cannot be started
        ' again while it runs.
        MenuStrip2.Enabled = False
        Me.gxAna.ClearItems()
        Dim T As New System.Threading.Thread(AddressOf Refresh_Analysis__Thread)
        T.Start()
    End Sub

    Private Sub gxAna_Dups_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxAna_Dups.FormattingRow

    End Sub

    Private Sub gxAna_Dups_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxAna_Dups.MouseUp
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        ' The row is kept so the update and remove handlers can delete it after a single conflict
        ' is resolved.
        selected_Dup_Row = gxAna_Dups.SelectedItems(0).GetRow
        Dim S = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Groups").Value, String)

        ' Reset each time the menu opens and set again below from this row's conflict count.
        Selected_Issues__Is_Multi = False

        Dim C As New ContextMenu
        C.MenuItems.Add("Year Conflicts")
        C.MenuItems.Add("-")
        Dim count As Integer = 0
        Dim ME_List As New List(Of Ana_Entry)
        Do Until String.IsNullOrEmpty(S)
            Dim entry As New Ana_Entry
            entry.Decompile(S)
            ' A Year_End of 99999 is turned into 0, because 0 is the value the trim options below
            ' test for as an open end.
            If entry.Year_End = 99999 Then entry.Year_End = 0
            ME_List.Add(entry)
        Loop
        For Each entry In ME_List
            ' Groups missing from the profile get no submenu and do not add to the count.
            Dim SVPH = Selected_PP.get_Group(entry.Group_UID)
            If IsNothing(SVPH) Then Continue For
            Dim M1 As New MenuItem(entry.Group)
            M1.MenuItems.Add("Goto this Group", AddressOf menu__Goto_Dup).Tag = entry.Compile
            Dim M2 As New MenuItem("Remove Completely from this group")
            M2.MenuItems.Add("Confirm", AddressOf menu__Remove_Dup).Tag = entry.Compile
            M1.MenuItems.Add(M2)

            For Each ME__Target In ME_List
                If ME__Target.Group_UID = entry.Group_UID Then Continue For
                ' Offers to trim this entry so it ends the year before the other group starts. For
                ' example, 2005-2010 against 2008-2012 offers 2005 to 2007. Equal start years
                ' offer no trim.
                If entry.Year_Start < ME__Target.Year_Start Then
                    M1.MenuItems.Add("Change Year Range to " & Collect_Year_Range(entry.Year_Start, ME__Target.Year_Start - 1), AddressOf menu__Update_Dup).Tag = entry.Compile
                ElseIf entry.Year_Start > ME__Target.Year_Start AndAlso ME__Target.Year_End <> 0 AndAlso (entry.Year_End = 0 OrElse ME__Target.Year_End < entry.Year_End) Then
                    M1.MenuItems.Add("Change Year Range to " & Collect_Year_Range(ME__Target.Year_End + 1, entry.Year_End), AddressOf menu__Update_Dup).Tag = entry.Compile
                End If
                ' Counts ordered pairs of different groups, whether or not a trim option was
                ' added. Two conflicting groups give 2 and three give 6, so "count > 2" means
                ' three or more groups.
                count += 1
            Next
            M1.MenuItems.Add("-")
            M1.MenuItems.Add(SVPH.get_PriceList_Short)

            ' Split gets vbCrLf where it expects a Char, so only the carriage return splits the
            ' lines; Trim then removes the line feed left on each line.
            Dim lines As String() = SVPH.get_Message_Chopped.Split(vbCrLf)
            For Each line As String In lines
                M1.MenuItems.Add(line.Trim)
            Next

            C.MenuItems.Add(Collect_Year_Range(entry.Year_Start, CInt(IIf(entry.Year_End = 99999, 0, entry.Year_End))))
            C.MenuItems.Add(M1)
            C.MenuItems.Add("-")

        Next
        If count > 2 Then
            Selected_Issues__Is_Multi = True
        End If
        C.Show(sender, e.Location)
    End Sub

    Private Sub menu__Goto_Dup(ByVal sender As Object, ByVal e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        ' Selecting the combo item fires SelectedIndexChanged, which loads the group before the
        ' tab is switched.
        Dim group = CType(sender.tag, String)

        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)
        For Each Jitem As Janus.Windows.EditControls.UIComboBoxItem In cmbGroups.Items
            If Jitem.Text = entry.Group Then
                cmbGroups.SelectedItem = Jitem
                Exit For
            End If
        Next

        tcMain.SelectedTab = UiTabPage4

    End Sub

    Private Sub menu__Update_Dup(ByVal sender As MenuItem, ByVal e As EventArgs)
        ' The new range is read back from the menu text, so this prefix must match the captions
        ' built in the MouseUp handler exactly.
        Dim txt = sender.Text.Replace("Change Year Range to ", "")
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim group = CType(sender.tag, String)
        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)

        For Each SVP In Selected_PP.SVP__List
            If SVP.Group = entry.Group Then
                For Each item In SVP.Groups
                    If item.Make_Name = make AndAlso item.Model_Name = model AndAlso item.Year_Range = year_range Then
                        item.Year_Range = txt

                        ' With a single conflict, the grid row is deleted in place. With several,
                        ' the whole duplicate analysis is restarted instead, because the other
                        ' rows may change.
                        If Selected_Issues__Is_Multi = False Then
                            Refresh_Analysis__Dup_Finished()
                            If Not IsNothing(selected_Dup_Row) Then
                                selected_Dup_Row.Delete()
                            End If
                        End If
                        If SVP.Group = Me.cmbGroups.Text Then
                            Refresh_Selected_Entry()
                        End If
                        Changes_Made()
                        ' Exit For only leaves the loop over vehicles, so the outer loop still
                        ' checks the remaining SVPs.
                        If Selected_Issues__Is_Multi = False Then
                            Exit For
                        Else
                            Refresh_Analysis_Dup__Start()
                            Exit For
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub Refresh_Selected_Entry()
        Clear_Screen()
        Select_Group(CType(Me.cmbGroups.SelectedValue, String))
    End Sub

    Private Sub menu__Remove_Dup(ByVal sender As Object, ByVal e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim group = CType(sender.tag, String)

        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)

        For Each SVP In Selected_PP.SVP__List
            If SVP.Group = entry.Group Then
                For Each item In SVP.Groups
                    If item.Make_Name = make AndAlso item.Model_Name = model AndAlso item.Year_Range = year_range Then
                        SVP.Groups.Remove(item)

                        If Selected_Issues__Is_Multi = False Then
                            Refresh_Analysis__Dup_Finished()
                            If Not IsNothing(selected_Dup_Row) Then
                                selected_Dup_Row.Delete()
                            End If
                        End If
                        If SVP.Group = Me.cmbGroups.Text Then
                            Refresh_Selected_Entry()
                        End If
                        Changes_Made()
                        ' Both branches leave the loop right after Remove, so the For Each over
                        ' SVP.Groups never moves on once the collection has changed. Moving an
                        ' enumerator on after a change throws for the standard collections.
                        If Selected_Issues__Is_Multi = False Then
                            Exit For
                        Else
                            Refresh_Analysis_Dup__Start()
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

    End Sub

    Private Sub cmbGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroups.SelectedIndexChanged
        Select_Group(CType(Me.cmbGroups.SelectedValue, String))
    End Sub







    Private Sub gxVehicles_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxVehicles.FormattingRow

    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        If IsNothing(Selected_SVP) Then Exit Sub
        Dim new__group = New Vehicle_Pricing___Detail
        ' New vehicles start as "All Years" until a range is entered.
        new__group.Year_Range = "All Years"
        If String.IsNullOrEmpty(cmbMakes.Text) = False Then
            new__group.Make_ID = CType(cmbMakes.SelectedValue, Integer)
            new__group.Make_Name = cmbMakes.SelectedItem.Text
        End If
        Me.cmbModel.Text = ""
        Me.cmbModel.SelectedValue = 0
        txtYearEnd.Text = ""
        txtYearStart.Text = ""
        ' The new vehicle is added to the group before its row, so Selected_VGroup points at the
        ' object that is stored.
        Selected_SVP.Groups.Add(new__group)
        ' Its v3 entry goes in at the same index, as the model and year edits read it there.
        Dim y As New Ecomm.Pricing__Match_YMM_v3.YMMType
        y.Decompile(new__group.Compile)
        Selected_Price_Group.Match_YMM_List.Add(y)
        Selected_VGroup = new__group
        Selected_VRow = Me.gxVehicles.AddItem()
        With Selected_VRow
            .BeginEdit()
            .Cells("Make").Value = new__group.Make_Name
            .Cells("Model").Value = new__group.Model_Name
            .Cells("Make_ID").Value = new__group.Make_ID
            .Cells("Model_ID").Value = new__group.Model_ID
            .Cells("Year Range").Value = "All Years"
            .EndEdit()
        End With
        Me.gxVehicles.SelectedItems.Clear()
        Me.gxVehicles.SelectedItems.Add(Selected_VRow.Position)
        ' The makes list is opened so the user picks a make for the new row straight away.
        cmbMakes.DroppedDown = True
        cmbMakes.Focus()
        Changes_Made()
    End Sub

    Private Sub RemoveAllYMMsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveAllYMMsToolStripMenuItem.Click
        If IsNothing(Selected_SVP) Then Exit Sub
        ' The default button is Cancel, so pressing Enter does not delete the vehicles.
        If MessageBox.Show("Delete all vehicles listed under this group?", "Remove All Vehicles", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = Windows.Forms.DialogResult.Yes Then
            Me.gxVehicles.ClearItems()
            Selected_SVP.Groups.Clear()
            If IsNothing(Selected_SVP) = False Then
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub VehicleGroupsFromMasterGroupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub gxPrices_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxPrices.FormattingRow

    End Sub

    Private Sub gxPrices_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gxPrices.SelectionChanged
        If Me.gxPrices.SelectedItems.Count = 0 Then Exit Sub
        Selected_PPRow = Me.gxPrices.SelectedItems(0).GetRow
        Show_Prices()
    End Sub

    Private Sub txtMFG_TextChanged(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub txtStockNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    ''' <summary>
    ''' Finds the lowest free slot from 1 to 9 and names the new key "%n". For example, with %1 and
    ''' %2 taken the new key is %3. When all nine are taken, nothing is added.
    ''' </summary>
    ''' <summary>New match item ("%n", the first free n) in the selected group.</summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If IsNothing(Selected_Price_Group) Then Return
        Dim iCount = 0
        Do
            iCount += 1
        Loop While Selected_Price_Group.Match_Items_List.Exists(Function(x) (x.ID_Key & "").Contains("%" & iCount.ToString))
        Dim y As New Ecomm.Pricing__Match_Items_v3.ItemType With {.ID_Key = "%" & iCount.ToString}
        Selected_Price_Group.Match_Items_List.Add(y)
        Refresh_Price_List()
        Selected_Price_Item = y
        Loaditem(y)
        Changes_Made()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Create_Group()
    End Sub

    ''' <summary>
    ''' Returns the first "New Entry n" name that no group in the profile uses. For example, with
    ''' "New Entry 1" and "New Entry 2" present it returns "New Entry 3". Each clash rescans the
    ''' whole list.
    ''' </summary>
    Private Function get_Title() As String
        Dim i As Integer = 0
jmp:
        i += 1
        Dim sName = "New Entry " & i
        For Each m In Selected_PP.SVP__List
            If m.Group = sName Then GoTo jmp
        Next
        Return sName
    End Function

    ''' <summary>
    ''' Adds an empty group with a new ID and UID, selects it in the combo and loads it into the
    ''' editor.
    ''' </summary>
    Private Sub Create_Group()
        Clear_Screen()
        Dim x As New Vehicle_Pricing_Header__Detail
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        x.Group = get_Title()
        Selected_PP.SVP__List.Add(x)
        ' Keeps SVP__List ordered by group name after each add.
        Selected_PP.SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))
        Dim cb_item As New UIComboBoxItem()
        cb_item.Text = x.Group
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.Items.Sort()
        cmbGroups.SelectedItem = cb_item
        Selected_SVP = x
        Refresh_SVP()
        Changes_Made()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles buttDelete_Group.Click
        If IsNothing(Selected_SVP) Then Return
        ' The default button is Cancel, so pressing Enter does not delete. Any answer but Yes
        ' leaves the group in place.
        Dim dr = MessageBox.Show("Continue with deleting " & Selected_SVP.Group & "?", "Delete Group", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If dr <> Windows.Forms.DialogResult.Yes Then Return
        Selected_PP.SVP__List.Remove(Selected_SVP)
        Selected_PP.Pricing__List.RemoveAll(Function(g) g.Group.ID = Selected_SVP.ID)
        cmbGroups.Items.Remove(cmbGroups.SelectedItem)
        cmbGroups.Text = ""
        Selected_SVP = Nothing
        Clear_Screen()
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Blocked while the profile is synced to the master profile.
    ''' </summary>
    Private Sub CloneGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles buttClone_Group.Click
        If Selected_PP.is_Synced Then
            MessageBox.Show("You can not clone groups while synced to the Master Profile.  This block be removed after next version.")
            Return
        End If
        If IsNothing(Selected_SVP) Then Return
        Dim x As New Vehicle_Pricing_Header__Detail
        x.Decompile(Selected_SVP.Compile)
        x.Group = "Clone of " & Selected_SVP.Group
        ' A new ID and UID keep the clone distinct from its source.
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        Selected_PP.SVP__List.Add(x)

        Dim cb_item As New UIComboBoxItem()
        ' The combo shows Display here, where Create_Group uses Group.
        cb_item.Text = x.Display
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.SelectedItem = cb_item
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Profile-wide modifiers are stored as trimmed text, then the price list and snapshot are
    ''' rebuilt.
    ''' </summary>
    Private Sub txtMods_TextChanged(sender As Object, e As EventArgs) Handles txtMod_CoG.TextChanged, txtMod_Labor.TextChanged, txtMod_Markup_Percents.TextChanged, txtMod_Svr_Prog.TextChanged, txtMod_Upcharge.TextChanged
        If sender.Textbox.Focused = False Then Return
        Selected_PP.Mod_CoG = txtMod_CoG.Text.Trim
        Selected_PP.Mod_Labor = txtMod_Labor.Text.Trim
        Selected_PP.Mod_Markup = txtMod_Markup_Percents.Text.Trim
        Selected_PP.Mod_ServiceProgramming = txtMod_Svr_Prog.Text.Trim
        Selected_PP.Mod_Upcharge = txtMod_Upcharge.Text.Trim
        Refresh_Price_List()
        Refresh_Snapshot()
        Changes_Made()
    End Sub

    Private Sub FromSpecificToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FromSpecificToolStripMenuItem.Click
        Dim x = InputBox("Please enter the ID you want to import from", "Import").Trim
        ' Cancelling the InputBox yields an empty string, which ends here along with a zero ID.
        If String.IsNullOrEmpty(x) Then Return
        Dim id = sLong(x)
        If id = 0 Then Return
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {id})
    End Sub

    Private Sub MasterGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterGroupToolStripMenuItem.Click
        ' Uses the same profile ID 2 that buttStartUpdate_Click handles with request 12300.
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {2})
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem.Click
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {MASTER_EXCEPTION_PROFILE_ID})
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cbLockPrice_CheckedChanged(sender As Object, e As EventArgs) Handles cbLockPrice.CheckedChanged
        If cbLockPrice.Focused = False Then Return
        If IsNothing(Selected_Price_Item) OrElse Not cbLockPrice.Focused Then Return
        Selected_Price_Item.Lock_Price = cbLockPrice.Checked
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub buttStartUpdate_Click(sender As Object, e As EventArgs) Handles buttStartUpdate.Click
        Profiles_To_Update.Clear()
        ' Only profile 2 and the master exception profile send an update request. The button is
        ' disabled afterwards in every case.
        If Selected_PP.ID = 2 Then
            Send_Data__Phaseout(WCF_Engine.Headers.Get_Child_Profile_List, , Sections.Location_Settings, my_page_id)
        ElseIf Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            Send_Data__Phaseout(WCF_Engine.Headers.Start_Child_Profile_List_Update, , Sections.Location_Settings, my_page_id)
        End If
        buttStartUpdate.Enabled = False
    End Sub

    Private Sub gxSnapshot_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxSnapshot.FormattingRow

    End Sub

    Private Sub gxSnapshot_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxSnapshot.MouseDoubleClick
        If gxSnapshot.SelectedItems.Count = 0 Then Return
        Dim x = gxSnapshot.SelectedItems(0)
        Dim row = x.GetRow
        ' Stored before cmbGroups.Text changes, so the key is already set if the group switch
        ' reacts to it.
        Select_Usage_Key = row.Cells("Usage Key").Value
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    Private Sub cbApply_Mods_CheckedChanged(sender As Object, e As EventArgs) Handles cbApply_Mods.CheckedChanged
        Refresh_Price_List()
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Filter()
    End Sub

    Private Sub Refresh_Filter()
        ' Terms are upper-cased here, and the worker upper-cases each field it compares against.
        Search_Terms_New = txtFilter.Text.Trim.ToUpper
        ' Only one worker runs at a time. A running worker picks up the new terms through
        ' Search_Terms_New and restarts.
        If Search_Live = True Then Return
        Search_Live = True
        Dim th As New Thread(AddressOf Refresh_Filter__Thread)
        th.Start()
    End Sub

    Private Sub Refresh_Filter__Reset()
        gxVS.ClearItems()
    End Sub

    Private Sub Refresh_Filter__Insert(x As Vehicle_Pricing_Header__Detail, m As Vehicle_Pricing___Detail)
        Dim row = gxVS.AddItem
        With row
            .BeginEdit()
            .Cells("Make").Value = m.Make_Name
            .Cells("Model").Value = m.Model_Name
            .Cells("Year(s)").Value = m.Year_Range
            .Cells("Group").Value = x.Group
            .EndEdit()
        End With
    End Sub

    Private Sub Refresh_Filter__Finished()
        gxVS.AutoSizeColumns()
        If Search_Terms Is Nothing OrElse Search_Terms <> Search_Terms_New Then Refresh_Filter()
    End Sub

    ''' <summary>
    ''' All grid access is marshalled to the UI thread. EndInvoke waits for each call, so the reset
    ''' finishes before any insert and rows arrive in scan order.
    ''' </summary>
    Private Sub Refresh_Filter__Thread()
        Try
            Dim asyncResult As IAsyncResult
            Dim terms As List(Of String) = New List(Of String)
            Dim x As New MethodInvoker(AddressOf Refresh_Filter__Reset)

' Restart point: clears the grid and rebuilds the term list from the latest text.
jmp__start_again:
            asyncResult = BeginInvoke(x)
            EndInvoke(asyncResult)
            Search_Terms = Search_Terms_New
            terms.Clear()
            Dim iYear As Integer
            Dim tfilter As String
            ' Splits on single spaces and drops empty pieces. For example, "FORD  F150" gives two
            ' terms.
            For Each s In Search_Terms.Split(" ")
                If String.IsNullOrEmpty(s.Trim) = False Then
                    terms.Add(s)
                End If
            Next
            For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
                ' Checked once per group. If the text changed mid-scan, the search starts over
                ' from an empty grid.
                If Search_Terms <> Search_Terms_New Then GoTo jmp__start_again
                If IsNothing(z.Groups) = False Then
                    For Each vv As Vehicle_Pricing___Detail In z.Groups
                        If IsNothing(vv) = False Then
                            ' Every term must match for a vehicle to be listed.
                            For Each p In terms
                                iYear = sInt(p)
                                ' A term from 1901 to 2199 is treated as a year and must fall
                                ' within the vehicle's range. For example, "2015" does not match a
                                ' range that ends before 2015. Other terms are substring matches.
                                If iYear > 1900 AndAlso iYear < 2200 Then
                                    If vv.is_Within_Year(iYear) = True Then
                                    Else
                                        GoTo jmp_skip
                                    End If
                                Else
                                    ' & "" turns a missing name into an empty string, so ToUpper
                                    ' does not fail.
                                    tfilter = (vv.Make_Name & "").ToUpper
                                    If tfilter.Contains(p) = False Then
                                        tfilter = (vv.Model_Name & "").ToUpper
                                        If tfilter.Contains(p) = False Then
                                            tfilter = (vv.Year_Range & "").ToUpper
                                            ' A term found in none of make, model or year range
                                            ' skips this vehicle.
                                            If tfilter.Contains(p) = False Then GoTo jmp_skip
                                        End If
                                    End If
                                End If
                            Next
                            Dim y As New Refresh_Filter__InsertDel(AddressOf Refresh_Filter__Insert)
                            asyncResult = BeginInvoke(y, New Object() {z, vv})
                            EndInvoke(asyncResult)
                        End If
' The label sits before Next, so GoTo skips only the insert for this vehicle.
jmp_skip:
                    Next
                End If
            Next
        Catch ex As InvalidOperationException
            Search_Terms = Nothing
        Catch ex As Exception
        End Try
        ' Other exceptions are swallowed. Search_Live is cleared after the Try so the next text change
        ' can start a new worker.
        Search_Live = False
        Invoke(New MethodInvoker(AddressOf Refresh_Filter__Finished))
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Refresh_Snapshot()
    End Sub

    Private Sub gxVS_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles gxVS.RowDoubleClick
        If gxVS.SelectedItems.Count = 0 Then Return
        Dim x = gxVS.SelectedItems(0)
        Dim row = x.GetRow
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gives each group the ID of the master group with the same name. Returns False only when
    ''' there is no master group, and True even when nothing changed.
    ''' </summary>
    Private Function ReAlignment() As Boolean
        If IsNothing(Master_Group) Then Return False
        Dim change_made As Boolean = False
        For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            For Each jz As Vehicle_Pricing_Header__Detail In Master_Group.SVP__List
                If z.Group = jz.Group Then
                    ' Exit For and GoTo jmp_out both stop the search at the first master group
                    ' with the same name.
                    If z.ID = jz.ID Then Exit For
                    z.ID = jz.ID
                    change_made = True
                    GoTo jmp_out
                End If
            Next
jmp_out:
        Next
        If change_made = True Then Changes_Made()
        Return True
    End Function

    Private Sub UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Click
        If ReAlignment() = False Then
            MessageBox.Show("No Master Profile Found", "Realign Profile")
            Return
        End If
        MessageBox.Show("Done", "Realign Profile")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Refresh_Analysis_Dup__Start()
    End Sub

    Private Sub Refresh_Analysis_Dup__Start()
        ' The menu stays disabled while the duplicate analysis thread runs.
        MenuStrip2.Enabled = False
        gxAna_Dups.ClearItems()
        Dim th As New Thread(AddressOf Refresh_Analysis_Dup__Thread)
        th.Start()
    End Sub

    Private Sub GxAna_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAna.FormattingRow

    End Sub

    ''' <summary>The duplicates grid's context menu, built in Pricing_Profile__Dup_Menu.</summary>
    Private Sub gxAna_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAna.MouseUp
        Pricing_Profile__Dup_Menu.Show(gxAna, e, Selected_PP, Dup_Last_Used, Dup__Selected_Make, Dup__Selected_Model,
            AddressOf menu__Dup_Assign, AddressOf menu__Dup_Assign_Custom, AddressOf menu__Dup_Assign_Fill,
            AddressOf menu__New_Assign, AddressOf menu__New_Assign_Custom, AddressOf menu__New_Assign_Fill, AddressOf menu__Dup_Remove)
    End Sub

    Private Sub menu__Dup_Remove(sender As Object, e As EventArgs)
        ' Deletes only the row in the analysis grid.
        gxAna.SelectedItems(0).GetRow.Delete()
    End Sub

    ''' <summary>
    ''' The menu of gxAna (gxAna_MouseUp) adds the picked model (Dup__Selected_Make/Model) to a
    ''' group: for all years, for a year range the user types, or for the years below the ones the
    ''' model already has in other groups ("fill"). The group is the one whose UID the menu item
    ''' carries, or a new one.
    ''' </summary>
    Private Sub menu__Dup_Assign(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), "All Years")
    End Sub

    Private Sub menu__Dup_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(get_Group_By_UID(sender.Tag), years)
    End Sub

    Private Sub menu__Dup_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), Fill_Year_Range())
    End Sub

    Private Sub menu__New_Assign(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), "All Years")
    End Sub

    Private Sub menu__New_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(Create_Group(get_Title()), years)
    End Sub

    Private Sub menu__New_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), Fill_Year_Range())
    End Sub

    Private Function get_Group_By_UID(uid As Object) As Vehicle_Pricing_Header__Detail
        If IsNothing(uid) Then Return Nothing
        Return Selected_PP.get_Group(CType(uid, Guid))
    End Function

    ''' <summary>Start and end year from the user; "" when cancelled.</summary>
    Private Function Ask_Year_Range() As String
        Dim s As String = InputBox("First year (empty for no lower limit)", "Year Range").Trim
        Dim e As String = InputBox("Last year (empty for no upper limit)", "Year Range").Trim
        Misc.Car_Year(s)
        Misc.Car_Year(e)
        If s = "" AndAlso e = "" Then Return "All Years"
        Return Collect_Year_Range(sInt(s), sInt(e))
    End Function

    ''' <summary>
    ''' The years below the lowest year the model already has in any group: "Up to" that year less
    ''' one, or all years when it has none.
    ''' </summary>
    Private Function Fill_Year_Range() As String
        Dim lowest As Integer = 0
        For Each svp In Selected_PP.SVP__List
            For Each g In svp.Groups
                If g.Model_ID = Dup__Selected_Model.MyID Then
                    Dim l As Integer = g.get_Lowest_Year
                    If l > 0 AndAlso (lowest = 0 OrElse l < lowest) Then lowest = l
                End If
            Next
        Next
        If lowest = 0 Then Return "All Years"
        Return Collect_Year_Range(0, lowest - 1)
    End Function

    Private Sub Dup_Assign(svp As Vehicle_Pricing_Header__Detail, year_Range As String)
        If IsNothing(svp) OrElse IsNothing(Dup__Selected_Make) OrElse IsNothing(Dup__Selected_Model) Then Return
        If Not IsNothing(svp.get_YMM(Dup__Selected_Make.MyID, Dup__Selected_Model.MyID, year_Range)) Then
            MessageBox.Show(svp.Group & " already holds " & Dup__Selected_Model.Name & " " & year_Range)
            Return
        End If
        svp.Groups.Add(New Vehicle_Pricing___Detail With {.Make_ID = Dup__Selected_Make.MyID, .Model_ID = Dup__Selected_Model.MyID,
                                                          .Make_Name = Dup__Selected_Make.Name, .Model_Name = Dup__Selected_Model.Name, .Year_Range = year_Range})
        Dup_Last_Used.Remove(svp)
        Dup_Last_Used.Insert(0, svp)
        If gxAna.SelectedItems.Count > 0 Then gxAna.SelectedItems(0).GetRow.Delete()
        If svp Is Selected_SVP Then Refresh_SVP()
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Same four text forms as the text-box version, with 0 meaning an open side. For example
    ''' (2005, 0) gives "2005 and up", (0, 2010) gives "Up to 2010" and (0, 0) gives "All Years". A
    ''' negative start with an end of 0 matches no branch and also gives "All Years".
    ''' </summary>
    Private Function Collect_Year_Range(year_start As Int32, year_end As Int32) As String
        If year_start = 0 And year_end <> 0 Then
            Return "Up to " & year_end.ToString
        ElseIf year_start > 0 And year_end = 0 Then
            Return year_start.ToString & " and up"
        ElseIf year_start = 0 And year_end = 0 Then
            Return "All Years"
        ElseIf year_start > 0 And year_end <> 0 Then
            Return year_start.ToString & " - " & year_end.ToString
        Else
            Return "All Years"
        End If
    End Function

    ''' <summary>
    ''' Same as Create_Group() but with a given title, and returns the new header to the caller.
    ''' </summary>
    Private Function Create_Group(title As String) As Vehicle_Pricing_Header__Detail
        Clear_Screen()
        Dim x As New Vehicle_Pricing_Header__Detail
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        x.Group = title
        Selected_PP.SVP__List.Add(x)
        Selected_PP.SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))
        Dim cb_item As New UIComboBoxItem()
        cb_item.Text = x.Group
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.Items.Sort()
        cmbGroups.SelectedItem = cb_item
        Selected_SVP = x
        Refresh_SVP()
        Changes_Made()
        Return x
    End Function

End Class
End Namespace
