' Backs the vehicle-group editor of the pricing profile form and its coverage analysis. The grid,
' combos and year boxes write into Selected_SVP and Selected_VGroup, and every user edit ends in
' Changes_Made to enable saving. Year ranges move between numbers and display text ("Up to N", "N
' and up", "All Years", "N - M"): Collect_Year_Range builds that text, and the selection, copy and
' analysis code parse it back. Grid rows go out to CSV or the clipboard and come back by paste,
' and groups can be imported from another profile. Refresh_Analysis runs a background thread that
' lists unassigned and overlapping models, sending each grid insert to the UI thread with Invoke.
Imports System.ComponentModel
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.LORRILIA
Imports WelroTra.PRIRELOR.MM

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region



    Private Sub cmbMakes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMakes.SelectedIndexChanged
        Dim Model_ID As Int32 = 0
        ' Model_ID is read before the list is cleared, since clearing the items changes the
        ' selection.
        If Not cmbModel.Text = "" Then Model_ID = cmbModel.SelectedValue
        cmbModel.Items.Clear()
        cmbModel.Text = ""
        ' The model list is rebuilt with "All Models" (value 0) first, then only the models whose
        ' Make_ID matches the chosen make.
        Dim t As New Janus.Windows.EditControls.UIComboBoxItem
        t.Text = "All Models"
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


        ' The focus test tells a user's pick from the programmatic SelectedItem set in
        ' gxVehicles_SelectionChanged. Only a user pick rewrites the group and grid row, and it
        ' resets the model to 0 ("All Models") because the old model may not belong to the new
        ' make.
        If cmbMakes.Focused AndAlso Not IsNothing(Selected_VGroup) Then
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
        End If
    End Sub

    ''' <summary>
    ''' Builds the display text from the two year boxes, with blank meaning open. For example, start
    ''' "2005" with a blank end gives "2005 and up", and both filled gives "2005 - 2010".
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
    ''' Numeric form of the same text, where 0 means an open end. For example, (0, 2010) gives "Up
    ''' to 2010" and (2003, 0) gives "2003 and up". A negative start falls through every test to
    ''' "All Years".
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
    ''' Lists the years of x1's range that x2 also covers, joining runs of consecutive years as
    ''' "a-b" and separating runs with spaces. An open end becomes 99999. Ana_Entry is a class, so
    ''' that substitution is written into the caller's entries.
    ''' </summary>
    Private Function Collect_Year_Differences(x1 As Ana_Entry, x2 As Ana_Entry) As String

        If x1.Year_End = 0 Then x1.Year_End = 99999
        If x2.Year_End = 0 Then x2.Year_End = 99999


        If x1.Year_Start = x2.Year_Start AndAlso x2.Year_End = x1.Year_End Then Return "All Years"

        Dim x As String = ""
        Dim last_year As Int32 = -1

        ' An open start is walked from 1980 and an open end up to next year, so the loop always
        ' has finite bounds.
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

        ' Here doubling means the current run has grown past its first year. For example, x1
        ' 2000-2005 and x2 2002-2010 write "2002 " at 2002, then 2003 to 2005 only extend the run,
        ' and the closing step makes "2002-2005". With no common year the result is empty.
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
                    ' A gap closes any open run by appending "-last" before the new year starts a
                    ' fresh run.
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
            ' The grid must have focus, so only user selections load the editor. get_YMM finds the
            ' group by make ID, model ID and the row's year text.
            If Not gxVehicles.SelectedItems.Count = 0 AndAlso gxVehicles.Focused Then
                Selected_VRow = gxVehicles.SelectedItems(0).GetRow
                Selected_VGroup = Selected_SVP.get_YMM(Selected_VRow.Cells("Make_ID").Value, Selected_VRow.Cells("Model_ID").Value, Selected_VRow.Cells("Year Range").Text)
                If Not IsNothing(Selected_VGroup) Then

                    Dim t As New Janus.Windows.EditControls.UIComboBoxItem
                    t.Text = Selected_VGroup.Make_Name
                    t.Value = Selected_VGroup.Make_ID
                    ' Setting cmbMakes fires its SelectedIndexChanged, which refills cmbModel
                    ' before the model is set below. The combo is not focused at that point, so
                    ' the group is left unchanged.
                    cmbMakes.SelectedItem = t

                    t = New Janus.Windows.EditControls.UIComboBoxItem
                    t.Text = Selected_VGroup.Model_Name
                    t.Value = Selected_VGroup.Model_ID
                    cmbModel.SelectedItem = t


                    ' Parses the display text back into the two boxes, checking the word forms
                    ' before the dash. Text that matches none of them leaves both boxes as they
                    ' were.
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
                        ' The two Cut calls are read in order from the same string, giving the
                        ' start year first and then the end year.
                        txtYearStart.Text = Cut(txt, "-").Trim
                        txtYearEnd.Text = Cut(txt, "-").Trim
                    End If

                End If

            End If
        End If
    End Sub

    Private Sub txtGroupTitle_TextChanged(sender As Object, e As EventArgs) Handles txtGroupTitle.TextChanged
        If Not IsNothing(Selected_SVP) Then
            ' Focus is checked on the inner TextBox. Renaming also updates the groups combo's item
            ' and its text, so the list shows the new title while it is typed.
            If txtGroupTitle.TextBox.Focused Then
                Selected_SVP.Group = txtGroupTitle.Text.Trim
                cmbGroups.SelectedItem.Text = txtGroupTitle.Text.Trim
                cmbGroups.Text = txtGroupTitle.Text.Trim
                Changes_Made()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Only enables the save button, and nothing in this file disables it again.
    ''' </summary>
    Private Sub Changes_Made()
        buttSaveChanges.Enabled = True
    End Sub

    Private Sub cbNotQuotable_CheckedChanged(sender As Object, e As EventArgs) Handles cbNotQuotable.CheckedChanged
        If Not IsNothing(Selected_SVP) Then
            ' The focus check stops form loading from counting as an edit, and the checkbox value
            ' is stored into Quotable as it stands.
            If cbNotQuotable.Focused Then
                Selected_SVP.Quotable = cbNotQuotable.Checked
                Changes_Made()
            End If
        End If
    End Sub


    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where it is attached with AddHandler.
    ''' The sender must be a GridEX EditBox, or the assignment fails with an InvalidCastException.
    ''' </summary>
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
        ' Previews the message by replacing each price entry's ID_Key with its formatted retail
        ' price, in Price_List order.
        Dim msg As String = "Based on the information you have given me, " & txtMessage.Text
        For Each p In Selected_SVP.Price_List
            msg = msg.Replace(p.ID_Key, Currency.Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(msg)
    End Sub

    Private Sub buttShowExample2_Click(sender As Object, e As EventArgs) Handles buttShowExample2.Click
        ' Same substitution as the preview above, but for the customer message and without the
        ' lead-in sentence.
        Dim msg As String = txtMessage_To_Customer.Text
        For Each p In Selected_SVP.Price_List
            msg = msg.Replace(p.ID_Key, Currency.Empty_Or_Money(p.Retail))
        Next
        MessageBox.Show(msg)
    End Sub

    Private Sub cbOverride_CheckedChanged(sender As Object, e As EventArgs) Handles cbOverride.CheckedChanged
        If Not IsNothing(Selected_SVP) Then
            If cbOverride.Focused Then
                Selected_SVP.Override = cbOverride.Checked
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehicleGroupsToolStripMenuItem.Click
        ' Each group is written as its title line, then a line with the prices, the quotable and
        ' override labels, and the message with %1 and %2 replaced by Price and Price2. After that
        ' comes one line per vehicle with an empty first column, then an empty quoted line as a
        ' separator.
        Dim txt As String = ""
        For Each svp In Selected_PP.SVP__List
            txt &= """" & svp.Group & """" & vbCrLf
            txt &= """" & Currency.Empty_Or_Money_String(svp.Price) & """," '"Price"
            txt &= """" & Currency.Empty_Or_Money_String(svp.Price2) & """," '"Price2"
            txt &= """" & IIf(sBool(svp.Quotable), "Quotable", "Inspection Required") & """," '"Quotable"
            txt &= """" & IIf(sBool(svp.Override), "New Prince", "Price Increase") & """," '"Message"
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

        ' The file is written unless the dialog is cancelled, then opened with its associated
        ' program through Process.Start.
        If o.ShowDialog <> DialogResult.Cancel Then
            System.IO.File.WriteAllText(o.FileName, txt)
            Process.Start(o.FileName)
        End If

    End Sub

    Private Sub Import__From_PP(pp As Pricing_Profile__Detail)
        Dim frm As New frm_Pricing_Profile__Select_Group(pp)
        If Not frm.ShowDialog = DialogResult.Cancel Then
            ' Each checked row is matched to a source group by comparing the ID with the row's
            ' "ID" cell text. Exit For stops at the first match.
            For Each row In frm.gx.GetCheckedRows
                For Each svp In frm.Master_Profile__SVP_List
                    If svp.ID = row.Cells("ID").Text Then
                        ' The next ID is worked out again for every import, because each add
                        ' raises the maximum. For example, IDs 3 and 7 give 8, and the next import
                        ' then gets 9.
                        Dim nid As Int32 = 0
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
                        Exit For
                    End If
                Next
            Next

            ' ReAlignment and Show_Selected run once after all imports, and only when the dialog
            ' was not cancelled.
            ReAlignment()
            Changes_Made()
            Show_Selected()
        End If
    End Sub


    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Returns the largest SVP ID plus one, or 1 when the list is empty.
    ''' </summary>
    Private Function get_Next_ID() As Int32
        Dim n As Int32 = 0
        For Each x In Selected_PP.SVP__List
            If n < x.ID Then n = x.ID
        Next
        Return n + 1
    End Function
    ''' <summary>
    ''' Puts one tab-separated line per grid row on the clipboard: Make, Make_ID, Model, Model_ID,
    ''' start year, end year. This is the same field order that buttPaste_Click reads back.
    ''' </summary>
    Private Sub buttCopy_Click(sender As Object, e As EventArgs) Handles buttCopy.Click
        Dim x As String = ""
        Dim ys As String = ""
        Dim ye As String = ""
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
    ''' <summary>
    ''' Splits display text into start and end strings, where blank means open. Every branch assigns
    ''' both outputs, so values from the previous row never carry over when buttCopy_Click reuses ys
    ''' and ye. For example, "2001 - 2006" gives "2001" and "2006".
    ''' </summary>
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
        ' Appending "" turns a Nothing result into an empty string before Trim.
        Dim Pasted_Data As String = (Clipboard.GetText & "").Trim

        If Not String.IsNullOrEmpty(Pasted_Data) Then
            ' Each pass takes one CRLF-separated line and reads its tab fields in copy order. The
            ' loop ends only once Pasted_Data is empty.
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
                    ' The numeric years are turned back into display text, so a blank start and
                    ' end become "All Years".
                    .Cells("Year Range").Value = Collect_Year_Range(ys, ye)
                    .EndEdit()
                    ' The row's vehicle also goes into the group, as a new entry's does, so that
                    ' selecting the row finds it and the save writes it.
                    Selected_SVP.Groups.Add(Vehicle_Pricing___Detail.Of_Cells(.Cells))
                End With
            Loop
            Changes_Made()
        End If
    End Sub

    Private Sub frm_Pricing_Profile_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detaches this form from the shared request's Response event, so the event source stops
        ' holding the closed form and stops calling into it.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
#Region "Analysis"
    ''' <summary>
    ''' Returns True at the first matching group in any SVP. A model with no matching group in the
    ''' profile gives False and is reported as "Not Assigned".
    ''' </summary>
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


    ''' <summary>
    ''' Collects every group across the profile that names this exact make and model; "All Models"
    ''' groups are not included. It then reports the first entry whose range overlaps another,
    ''' giving each model at most one issue row.
    ''' </summary>
    Private Sub Ana__Collect_Duplicates(ByRef m As Model__Detail)
        Dim output As String = ""
        Dim yr As String = ""

        Dim ana_List As New List(Of Ana_Entry)

        For Each svp In Selected_PP.SVP__List
            If svp.Groups.Count > 0 Then
                For Each g In svp.Groups
                    ' Skips only placeholder rows whose make and model are both 0 and whose range
                    ' is "All Years".
                    If Not (g.Make_ID = 0 AndAlso g.Model_ID = 0) OrElse g.Year_Range <> "All Years" Then
                        If g.Make_Name <> "" AndAlso g.Make_ID = m.Make_ID AndAlso g.Model_ID = m.MyID Then
                            Dim t As New Ana_Entry
                            t.id = Guid.NewGuid
                            t.Group = svp.Group
                            t.Group_UID = svp.UID

                            ' Open ends are stored as 0 for the start and 99999 for the end. A
                            ' lone year such as "2004" gives a start and end of 2004.
                            yr = g.Year_Range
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

        ' A model needs at least two entries to conflict. Entries are told apart by id and not by
        ' group, so two ranges inside one group can also clash.
        If ana_List.Count > 1 Then
            Dim Years_Dup As String = ""
            For Each R In ana_List
                output &= R.Compile

                For Each RE In ana_List
                    If Not RE.id = R.id Then

                        ' Two ranges overlap when their starts or ends are equal, or when either
                        ' endpoint lies inside the other range. For example, R 2000-2005 and RE
                        ' 2004-2010 match because 2005 falls in 2004..2010, and "Up to 2005"
                        ' matches "2000 and up" the same way.
                        If (R.Year_Start = RE.Year_Start Or
                        R.Year_End = RE.Year_End) OrElse
                        (R.Year_Start >= RE.Year_Start AndAlso R.Year_Start <= RE.Year_End) OrElse
                        (R.Year_End <= RE.Year_End AndAlso R.Year_End >= RE.Year_Start) OrElse
                        (RE.Year_Start >= R.Year_Start AndAlso RE.Year_Start <= R.Year_End) OrElse
                        (RE.Year_End <= R.Year_End AndAlso RE.Year_End >= R.Year_Start) Then
                            RE.Dup_Year_Start = R.Year_Start
                            RE.Dup_Year_End = R.Year_End
                            output &= RE.Compile
                            ' An end of 99999 is passed as 0 so the text reads "and up".
                            Years_Dup &= "," & RE.Group & " (" & Collect_Year_Range(RE.Year_Start, IIf(RE.Year_End = 99999, 0, RE.Year_End)) & ")"
                        End If
                    End If

                Next
                ' When R has no overlap, its compiled text is dropped and the next R starts from
                ' an empty output.
                If String.IsNullOrEmpty(Years_Dup) Then
                    output = ""
                Else
                    Years_Dup = R.Group & " (" & Collect_Year_Range(R.Year_Start, IIf(R.Year_End = 99999, 0, R.Year_End)) & ")" & Years_Dup
                    ' Invoke blocks this thread until the row is added. By position, Years_Dup
                    ' fills the Note cell and the compiled entries fill the Groups cell.
                    Me.Invoke(New Refresh_Analysis_Dups__InsertD(AddressOf Refresh_Analysis__Dup_Insert), m.Make_Title, m.Name, Years_Dup, output)
                    Exit Sub
                End If


            Next
        End If

    End Sub

    ''' <summary>
    ''' The grids are cleared on the UI thread before the worker starts. The worker then runs the
    ''' overlap pass and the unassigned pass one after the other.
    ''' </summary>
    Private Sub Refresh_Analysis()
        gxAna.ClearItems()
        gxAna_Dups.ClearItems()
        Dim thread1 As New System.Threading.Thread(AddressOf Refresh_Analysis_Both__Thread)
        thread1.Start()
    End Sub
    Private Sub Refresh_Analysis_Both__Thread()
        Refresh_Analysis_Dup__Thread()
        Refresh_Analysis__Thread()
    End Sub
    ''' <summary>
    ''' Each pass catches its own exceptions, so a failure here still lets the unassigned pass run.
    ''' The finish handler still runs on error, so MenuStrip2 is enabled again.
    ''' </summary>
    Private Sub Refresh_Analysis_Dup__Thread()
        Try

            For Each m In Mgr.LSModels
                Ana__Collect_Duplicates(m)
            Next
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Dup_Finished))
        Catch ex As Exception
            ' BeginInvoke is used only while the form has a live handle, so a form closed during
            ' the run gets no callback.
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
        MenuStrip2.Enabled = True
        gxAna.CollapseGroups()
    End Sub
    Private Sub Refresh_Analysis__Dup_Finished()
        gxAna_Dups.AutoSizeColumns()
        MenuStrip2.Enabled = True

        ' The tab caption shows the issue count, for example "Issues (3)" for three rows.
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

#End Region

    ''' <summary>
    ''' Holds one group's parsed year range for the model under analysis. The Guid id lets the
    ''' overlap check skip comparing an entry with itself.
    ''' </summary>
    Private Class Ana_Entry
        Public id As Guid
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Group As String
        Public Group_UID As Guid
        Public Year_Conflicts As String
        Public Dup_Year_Start As Integer
        Public Dup_Year_End As Integer

        Private Const MidKey As String = "A#v"
        Private Const ZndKey As String = "Zx44"

        ''' <summary>
        ''' Joins the fields with MidKey and ends the record with ZndKey. A Year_End of 99999 is
        ''' written as 0, so an open end is saved the same way as a blank one.
        ''' </summary>
        Public Function Compile() As String
            Return "" &
                Year_Conflicts & MidKey &
                Group & MidKey &
                Year_Start & MidKey &
                IIf(Year_End = 99999, 0, Year_End) & MidKey &
                Group_UID.ToString & MidKey &
              ZndKey
        End Function

        ''' <summary>
        ''' Reads the fields back in Compile's order from the text before ZndKey. A Year_End saved
        ''' as 0 stays 0 and is not turned back into 99999.
        ''' </summary>
        Public Sub Decompile(ByRef data As String)
            Dim jdata As String = Cut(data, ZndKey)

            Year_Conflicts = Cut(jdata, MidKey)
            Group = Cut(jdata, MidKey)
            Year_Start = sInt(Cut(jdata, MidKey))
            Year_End = sInt(Cut(jdata, MidKey))
            Group_UID = sGuid(Cut(jdata, MidKey))
        End Sub

        ''' <summary>
        ''' A range of 0 to 0 covers every year; otherwise both bounds are inclusive. For example,
        ''' 2000-2005 contains 2005, and 0-2005 contains any year up to 2005.
        ''' </summary>
        Friend Function is_Within_Year(ByVal year As Integer) As Boolean
            If Year_Start = 0 AndAlso Year_End = 0 Then
                Return True
            ElseIf Year_Start <= year AndAlso Year_End >= year Then
                Return True
            Else
                Return False
            End If
        End Function
    End Class

    ''' <summary>
    ''' These signatures match the two insert methods, so the worker thread can pass them to
    ''' Me.Invoke with their arguments.
    ''' </summary>
    Private Delegate Sub Refresh_Analysis_Dups__InsertD(m As String, v As String, n As String, group As String)
    Private Delegate Sub Refresh_Analysis__InsertD(m As String, v As String, n As String)

End Class
End Namespace
