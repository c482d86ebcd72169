' Lets the user manage master vehicle groups on the pricing profile form and check them for
' problems. gxVehicleGroups holds one row per group and child rows for its vehicles. Vehicle lists
' move through the clipboard as tab-separated text, and price buttons shift every group price at
' once. Two worker threads scan the groups: one lists models that belong to no group, the other
' lists models with overlapping year ranges in several groups. Both disable the menu and group
' grid while they read it and re-enable them on the UI thread when done. Duplicate rows carry a
' marker-delimited Groups string that the context menu handlers parse to jump to or delete an
' entry.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.MM

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form


#Region "Load/Save"

    ''' <summary>
    ''' Builds a new group from the group form fields and copies every row of gxVehicles under it as
    ''' child vehicles. The new row is then selected.
    ''' </summary>
    Private Sub llClone_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llClone.LinkClicked
        ' The new ID is one above the highest ID among the group rows. For example, IDs 3 and 7
        ' give 8, and an empty grid gives 1.
        Dim ID As Integer = 0
        For Each r As Janus.Windows.GridEX.GridEXRow In gxVehicleGroups.GetRows
            If ID < sInt(r.Cells("ID").Text) Then ID = sInt(r.Cells("ID").Text)
        Next
        ID += 1

        Dim r2 As Janus.Windows.GridEX.GridEXRow = gxVehicleGroups.AddItem
        r2.BeginEdit()
        r2.Cells("ID").Value = ID
        r2.Cells("Group").Value = txtGroupTitle.Text.Trim
        ' Prices are cleaned and stored as currency-formatted text. A blank field shows whatever
        ' Cleand returns for empty text.
        r2.Cells("Price").Value = Cleand(txtPrice.Text.Trim).ToString("c")
        ' Quotable and Override are both set from the same checkbox.
        r2.Cells("Quotable").Value = cbNotQuotable.Checked
        r2.Cells("Override").Value = cbNotQuotable.Checked
        r2.Cells("Price2").Value = Cleand(txtPrice2.Text.Trim).ToString("c")
        r2.Cells("Message").Value = txtMessage.Text.Trim
        r2.EndEdit()


        For Each r3 As Janus.Windows.GridEX.GridEXRow In gxVehicles.GetRows()
            ' Each vehicle is added as a child of the new group in the first child table, so it
            ' appears under that group and not as a group of its own.
            Dim v As Janus.Windows.GridEX.GridEXRow = gxVehicleGroups.AddItem(r2, gxVehicleGroups.RootTable.ChildTables(0))
            v.BeginEdit()
            v.Cells("Make").Value = r3.Cells("Make").Text
            v.Cells("Model").Value = r3.Cells("Model").Text
            v.Cells("Make_ID").Value = r3.Cells("Make_ID").Text
            v.Cells("Model_ID").Value = r3.Cells("Model_ID").Text
            v.Cells("Year Range").Value = r3.Cells("Year Range").Text
            v.EndEdit()
        Next
        ' The selection is cleared first so that only the cloned group ends up selected.
        gxVehicleGroups.SelectedItems.Clear()
        gxVehicleGroups.SelectedItems.Add(r2.RowIndex)
    End Sub


    Private Sub buttNewMasterGroup_Click(sender As System.Object, e As System.EventArgs) Handles buttNewMasterGroup.Click

    End Sub

    ''' <summary>
    ''' Runs the group load on a separate thread so the form stays responsive.
    ''' </summary>
    Private Sub Load_MGs__Start()
        Dim TH As New Threading.Thread(AddressOf Load_MGs__Thread)
        TH.Start()
    End Sub

    Private Sub Load_MGs__Thread()
    End Sub

    Private Delegate Sub Load_MGs__Finished_Delegate(data() As Byte)
    Private Sub Load_MGs__Finished(data() As Byte)
    End Sub



#End Region

    Private Sub gxMG_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxMG.FormattingRow

    End Sub


#Region "Activity"

    Private Sub gxMG_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxMG.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' Writes one line per vehicle: Make, Make_ID, Model, Model_ID, start year and end year,
    ''' separated by tabs and ended with CRLF. buttPaste_Click reads back the same column order.
    ''' </summary>
    Private Sub buttCopy_Click(sender As System.Object, e As System.EventArgs) Handles buttCopy.Click
        Dim t As String = ""
        Dim ys As String = ""
        Dim ye As String = ""

        For Each r As Janus.Windows.GridEX.GridEXRow In gxVehicles.GetRows

            t &= r.Cells("Make").Text & vbTab
            t &= r.Cells("Make_ID").Text & vbTab
            t &= r.Cells("Model").Text & vbTab
            t &= r.Cells("Model_ID").Text & vbTab

            ' Year_Range splits the displayed range into start and end text. An open side becomes
            ' an empty field.
            Year_Range(r.Cells("Year Range").Value, ys, ye)
            t &= ys & vbTab
            t &= ye & vbCrLf

        Next
        Clipboard.SetText(t)

    End Sub

    ''' <summary>
    ''' Turns range text back into two fields. The tests run in a fixed order: "All Years" first,
    ''' then "Up to", then "and up", then a dash.
    ''' </summary>
    Private Sub Year_Range(s As String, ByRef ys As String, ByRef ye As String)
        If s.Contains("All Years") Then ye = "" : ys = "" : Exit Sub

        ' "Up to 2010" gives an empty start and "2010" as the end.
        If s.Contains("Up to") Then
            Cut(s, "Up to ")
            ye = s.Trim
            ys = ""
            Exit Sub
        End If

        ' "2005 and up" gives "2005" as the start and an empty end.
        If s.Contains("and up") Then
            ye = ""
            ys = Cut(s, "and up").Trim
            Exit Sub
        End If

        ' The first Cut takes the text before the dash as the start, and the second takes what
        ' remains as the end. "2005-2010" gives 2005 and 2010.
        If s.Contains("-") Then
            ys = Cut(s, "-").Trim
            ye = Cut(s, "-").Trim
            Exit Sub
        End If

        ' Text that matches no pattern, such as a single year, gives two empty fields.
        ye = ""
        ys = ""


    End Sub

    ''' <summary>
    ''' Adds one vehicle row per clipboard line, reading columns in the order buttCopy_Click writes
    ''' them. Empty or whitespace-only clipboard text adds nothing.
    ''' </summary>
    Private Sub buttPaste_Click(sender As System.Object, e As System.EventArgs) Handles buttPaste.Click
        Dim ts As String = (Clipboard.GetText & "").Trim
        If String.IsNullOrEmpty(ts) Then Exit Sub


        ' Each pass cuts one CRLF-terminated line from ts. The loop ends once the whole text has
        ' been used up.
        Do Until ts = ""
            Dim t As String = Cut(ts, vbCrLf)

            Dim r As Janus.Windows.GridEX.GridEXRow = gxVehicles.AddItem()
            r.BeginEdit()
            r.Cells("Make").Value = Cut(t, vbTab)
            r.Cells("Make_ID").Value = Cut(t, vbTab)
            r.Cells("Model").Value = Cut(t, vbTab)
            r.Cells("Model_ID").Value = Cut(t, vbTab)
            Dim ys, ye As Integer
            ' Year fields go through sInt and Collect_Year_Range, which rebuilds the displayed
            ' range text from the two numbers.
            ys = sInt(Cut(t, vbTab))
            ye = sInt(Cut(t, vbTab))
            r.Cells("Year Range").Value = Collect_Year_Range(ys, ye)
            r.EndEdit()
        Loop
    End Sub

    ''' <summary>
    ''' Adds the amount in txtPriceMod to Price and Price2 of every group row. For example, with 5
    ''' entered, Price 100 and Price2 0 become 105 and 0.
    ''' </summary>
    Private Sub btnPlus_Click(sender As System.Object, e As System.EventArgs) Handles btnPlus.Click
        Dim m As Decimal = Cleand((txtPriceMod.Text))
        Dim r As Janus.Windows.GridEX.GridEXRow
        For Each r In gxVehicleGroups.GetRows
            ' Only prices above zero are changed, so a group with no price keeps zero.
            If r.Cells("Price").Value > 0 Then
                r.BeginEdit()
                r.Cells("Price").Value = r.Cells("Price").Value + m
                r.EndEdit()
            End If

            If r.Cells("Price2").Value > 0 Then
                r.BeginEdit()
                r.Cells("Price2").Value = r.Cells("Price2").Value + m
                r.EndEdit()
            End If


        Next
        ' Flags the profile as changed so the shifted prices are treated as unsaved.
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Each hover creates a tooltip describing the price-shift field.
    ''' </summary>
    Private Sub txtPriceMod_MouseHover(sender As Object, e As System.EventArgs) Handles txtPriceMod.MouseHover
        Dim tp As New ToolTip
        tp.SetToolTip(txtPriceMod, "Enter an integer to add or subtract from all prices.")

    End Sub

    ''' <summary>
    ''' Subtracts the txtPriceMod amount from positive Price and Price2 values. A result that falls
    ''' to zero or below is skipped by later presses of either button.
    ''' </summary>
    Private Sub btnMinus_Click(sender As System.Object, e As System.EventArgs) Handles btnMinus.Click

        Dim m As Decimal = Cleand((txtPriceMod.Text))

        Dim r As Janus.Windows.GridEX.GridEXRow
        For Each r In gxVehicleGroups.GetRows
            If r.Cells("Price").Value > 0 Then
                r.BeginEdit()
                r.Cells("Price").Value = r.Cells("Price").Value - m
                r.EndEdit()
            End If

            If r.Cells("Price2").Value > 0 Then
                r.BeginEdit()
                r.Cells("Price2").Value = r.Cells("Price2").Value - m
                r.EndEdit()
            End If
        Next
        Changes_Made()

    End Sub

#End Region

    Private Sub frm_Pricing_Profile_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detaches Connection__Response so responses from WCF_Engine no longer reach this form
        ' after it closes.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response


    End Sub


#Region "Analysis"


    ''' <summary>
    ''' One place where a model appears. A start of 0 or an end of 99999 means that side of the
    ''' range is open. id lets an entry skip comparing itself with itself.
    ''' </summary>
    Private Class Ana_Entry
        Public id As Guid
        Public Year_Start As Integer
        Public Year_End As Integer
        ''' <summary>
        ''' Holds the Group cell text. The menu handlers use this title to find the group row again.
        ''' </summary>
        Public Group As String


    End Class

    ''' <summary>
    ''' Returns True if any child row in any group assigns this model. A row assigns it when it has
    ''' the model's Make_ID with an empty or "0" Model_ID (the whole make), or when it has the
    ''' model's own ID as Model_ID.
    ''' </summary>
    Private Function Ana__Find_Model(ByRef m As Model__Detail) As Boolean

        For Each r As Janus.Windows.GridEX.GridEXRow In gxVehicleGroups.GetRows
            If r.Children > 0 Then
                For Each c As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                    If c.Cells("Make_ID").Value = m.Make_ID Then
                        If String.IsNullOrEmpty(c.Cells("Model_ID").Value) OrElse c.Cells("Model_ID").Value = "0" Then

                            Return True
                        End If
                    End If

                    ' This Model_ID test runs whether or not the make matched.
                    If c.Cells("Model_ID").Value = m.MyID Then
                        Return True
                    End If
                Next c

            End If
        Next

        Return False

    End Function



    ''' <summary>
    ''' Finds every child row that names this model by Model_ID and turns each into an Ana_Entry. If
    ''' any entry overlaps another, it adds one row for the model to gxAna_Dups through the UI
    ''' thread. Rows that assign the whole make by Make_ID are not counted here.
    ''' </summary>
    Private Sub Ana__Collect_Duplicates(ByRef m As Model__Detail)
        Dim ss As String = ""
        Dim t As String = ""

        Dim entries As New List(Of Ana_Entry)
        For Each MG As Janus.Windows.GridEX.GridEXRow In gxVehicleGroups.GetRows
            If MG.Children > 0 Then
                For Each Range As Janus.Windows.GridEX.GridEXRow In MG.GetChildRows
                    ' Matching is by Model_ID only, so the same model is collected from every
                    ' group it appears in.
                    If Range.Cells("Model_ID").Value = m.MyID Then
                        Dim e As New Ana_Entry
                        e.id = Guid.NewGuid
                        e.Group = MG.Cells("Group").Text

                        t = Range.Cells("Year Range").Value

                        ' Year text becomes numbers with 0 for an open start and 99999 for an open
                        ' end, so the overlap test can treat every entry as a closed range.
                        ' "2005-2010" gives 2005 and 2010, "2005 and up" gives 2005 and 99999, and
                        ' a single year "2005" gives 2005 and 2005.
                        If t.Contains("and up") Then
                            e.Year_Start = sInt(Cut(t, "and up"))
                            e.Year_End = 99999
                        ElseIf t.Contains("Up to") Then

                            Cut(t, "Up to")
                            e.Year_Start = 0
                            e.Year_End = sInt(t)
                        ElseIf t.Contains("All Years") Then
                            e.Year_Start = 0
                            e.Year_End = 99999
                        ElseIf t.Contains("-") Then
                            e.Year_Start = sInt(Cut(t, "-"))
                            e.Year_End = sInt(t)
                        Else
                            e.Year_Start = sInt(t)
                            e.Year_End = sInt(t)
                        End If

                        entries.Add(e)

                    End If
                Next

            End If
        Next


        ' A single entry cannot overlap anything, so models found in at most one place add no row.
        If entries.Count > 1 Then
            Dim Detials As String = ""
            For Each e As Ana_Entry In entries
                ' Each entry is stored as Group, "A#v", start, "A#v", end, "Zx44", with an open
                ' end stored as 0 again. gxAna_Dups_MouseUp and the menu handlers split on these
                ' markers, so all three must change together.
                ss &= e.Group & "A#v" & e.Year_Start & "A#v" & IIf(e.Year_End = 99999, 0, e.Year_End) & "Zx44"
                For Each e2 As Ana_Entry In entries
                    If e2.id <> e.id Then
                        ' Two entries overlap if they share a start or an end, or if either end of
                        ' one lies inside the other. Two ranges that are open on the same side
                        ' always count as overlapping.
                        If e.Year_Start = e2.Year_Start Or e.Year_End = e2.Year_End _
                                    OrElse (e.Year_Start >= e2.Year_Start AndAlso e.Year_Start <= e2.Year_End) _
                                    OrElse (e.Year_End <= e2.Year_End AndAlso e.Year_End >= e2.Year_Start) _
                                    OrElse (e2.Year_Start >= e.Year_Start AndAlso e2.Year_Start <= e.Year_End) _
                                    OrElse (e2.Year_End <= e.Year_End AndAlso e2.Year_End >= e.Year_Start) Then


                            ss &= e2.Group & "A#v" & e2.Year_Start & "A#v" & IIf(e2.Year_End = 99999, 0, e2.Year_End) & "Zx44"
                            Detials &= "," & e2.Group & " (" & Collect_Year_Range(e2.Year_Start, IIf(e2.Year_End = 99999, 0, e2.Year_End)) & ")"
                        End If

                    End If
                Next

                ' The first entry that overlaps another gives the model's one row.
                If String.IsNullOrEmpty(Detials) Then
                    ' This entry overlapped nothing, so its record is dropped before the next
                    ' entry starts adding to ss.
                    ss = ""
                Else
                    Detials = e.Group & " (" & Collect_Year_Range(e.Year_Start, IIf(e.Year_End = 99999, 0, e.Year_End)) & ")" & Detials
                    ' Invoke runs the insert on the UI thread and waits for it. Exit Sub then
                    ' limits each model to one duplicates row.
                    Me.Invoke(New Refresh_Analysis_Dups__InsertD(AddressOf Refresh_Analysis__Dup_Insert), m.Make_Title, m.Name, Detials, ss)
                    Exit Sub
                End If
            Next

        End If

    End Sub

    Private Sub Refresh_Analysis()

    End Sub

    ''' <summary>
    ''' Runs the duplicate scan and then the unassigned scan one after the other on the same thread.
    ''' Each scan re-enables the controls when it finishes.
    ''' </summary>
    Private Sub Refresh_Analysis_Both__Thread()
        Refresh_Analysis_Dup__Thread()
        Refresh_Analysis__Thread()
    End Sub

    ''' <summary>
    ''' Checks every model in Mgr.LSModels for overlapping group entries. This runs on a worker
    ''' thread started by RefreshDuplicatesToolStripMenuItem_Click.
    ''' </summary>
    Private Sub Refresh_Analysis_Dup__Thread()
        Try
            For Each m As Model__Detail In WelroTra.PRIRELOR.MM.Mgr.LSModels
                Ana__Collect_Duplicates(m)
            Next
            ' Invoke waits until the UI thread has resized the grid and re-enabled the controls.
            Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Dup_Finished))
        Catch ex As Exception
            ' On failure, the controls are re-enabled and the message shown only if the form still
            ' has a live handle. BeginInvoke does not block the worker.
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     Refresh_Analysis__Dup_Finished()
                                                     MessageBox.Show(ex.Message)
                                                 End Sub))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds a "Not Assigned" row to gxAna for each model that Ana__Find_Model cannot find in any
    ''' group. Rows are added one at a time on the UI thread.
    ''' </summary>
    Private Sub Refresh_Analysis__Thread()
        Try
            For Each m As Model__Detail In WelroTra.PRIRELOR.MM.Mgr.LSModels


                If Not Ana__Find_Model(m) Then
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

    ''' <summary>
    ''' Undoes the disabling done by RefreshUnassignedToolStripMenuItem_Click, then collapses the
    ''' gxAna groups.
    ''' </summary>
    Private Sub Refresh_Analysis__Finished()
        gxAna.AutoSizeColumns()
        MenuStrip2.Enabled = True
        gxVehicleGroups.Enabled = True
        gxAna.CollapseGroups()
    End Sub

    Private Sub Refresh_Analysis__Dup_Finished()
        gxAna_Dups.AutoSizeColumns()
        MenuStrip2.Enabled = True
        gxVehicleGroups.Enabled = True
    End Sub

    ''' <summary>
    ''' The delegate type lets Me.Invoke pass the three strings to Refresh_Analysis__Insert on the
    ''' UI thread.
    ''' </summary>
    Private Delegate Sub Refresh_Analysis__InsertD(ByVal m As String, ByVal v As String, ByVal n As String)
    Private Sub Refresh_Analysis__Insert(ByVal m As String, ByVal v As String, ByVal n As String)
        Dim r As Janus.Windows.GridEX.GridEXRow
        r = gxAna.AddItem
        r.BeginEdit()
        r.Cells("Make").Value = m
        r.Cells("Model").Value = v
        r.Cells("Note").Value = n
        r.EndEdit()
    End Sub


    ''' <summary>
    ''' Carries the make, the model, the readable overlap text and the marker-delimited group record
    ''' into gxAna_Dups.
    ''' </summary>
    Private Delegate Sub Refresh_Analysis_Dups__InsertD(ByVal m As String, ByVal v As String, ByVal n As String, ByVal group As String)
    Private Sub Refresh_Analysis__Dup_Insert(ByVal m As String, ByVal v As String, ByVal n As String, ByVal group As String)
        Dim r As Janus.Windows.GridEX.GridEXRow
        r = gxAna_Dups.AddItem
        r.BeginEdit()
        r.Cells("Make").Value = m
        r.Cells("Model").Value = v
        r.Cells("Note").Value = n
        r.Cells("Groups").Value = group
        r.EndEdit()
    End Sub

    ''' <summary>
    ''' Clears the old results and disables the menu and group grid, so the groups cannot be edited
    ''' while the worker reads them.
    ''' </summary>
    Private Sub RefreshUnassignedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshUnassignedToolStripMenuItem.Click
        MenuStrip2.Enabled = False
        gxAna.ClearItems()
        gxVehicleGroups.Enabled = False

        Dim TH As New System.Threading.Thread(AddressOf Refresh_Analysis__Thread)
        TH.Start()
    End Sub

    ''' <summary>
    ''' Same setup as the unassigned refresh, but it clears gxAna_Dups and starts the duplicate scan
    ''' instead.
    ''' </summary>
    Private Sub RefreshDuplicatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshDuplicatesToolStripMenuItem.Click
        MenuStrip2.Enabled = False
        gxAna_Dups.ClearItems()
        gxVehicleGroups.Enabled = False

        Dim TH As New System.Threading.Thread(AddressOf Refresh_Analysis_Dup__Thread)
        TH.Start()
    End Sub

    Private Sub gxAna_Dups_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAna_Dups.FormattingRow
    End Sub


    ''' <summary>
    ''' Shows a context menu with two lists of the groups named in the selected duplicate row. One
    ''' list deletes an entry and the other jumps to it.
    ''' </summary>
    Private Sub gxAna_Dups_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAna_Dups.MouseUp
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub


        Dim t As String = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Groups").Value
        Dim m As New ContextMenu
        m.MenuItems.Add("Select Which To Delete")
        m.MenuItems.Add("-")

        Dim MG As String
        Do Until String.IsNullOrEmpty(t)
            MG = Cut(t, "Zx44")
            ' The item text is the group title before the first "A#v". The Tag keeps the whole
            ' "Group A#v start A#v end" record for the handler.
            m.MenuItems.Add(Peek(MG, "A#v"), AddressOf menu__Remove_Dup).Tag = MG
        Loop
        m.MenuItems.Add("-")
        m.MenuItems.Add("Select Which To GoTo")
        m.MenuItems.Add("-")

        ' The Groups text is read again because the first loop cut it down to nothing.
        t = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Groups").Value
        Do Until String.IsNullOrEmpty(t)
            MG = Cut(t, "Zx44")
            m.MenuItems.Add(Peek(MG, "A#v"), AddressOf menu__Goto_Dup).Tag = MG
        Loop

        m.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Jumps to the child row in gxVehicleGroups that the chosen menu item stands for.
    ''' </summary>
    Private Sub menu__Goto_Dup(sender As Object, e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub

        Dim s As String = sender.Tag

        Dim ys, ye As Integer
        Dim yr As String
        Dim mk As String = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Make").Value
        Dim md As String = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Model").Value
        ' Splits the Tag back into group, start and end. An end of 0 means an open end, as
        ' Ana__Collect_Duplicates stored it.
        Dim MG As String = Cut(s, "A#v")
        ys = sInt(Cut(s, "A#v"))
        ye = sInt(Cut(s, "A#v"))
        ' The numbers are turned back into display text so they can be compared with the child's
        ' Year Range cell. For example, 2005 and 0 should give the same text as a "2005 and up"
        ' entry.
        yr = Collect_Year_Range(ys, ye)

        For Each r As Janus.Windows.GridEX.GridEXRow In gxVehicleGroups.GetRows
            If r.Cells("Group").Value = MG Then
                ' Only the first group with a matching title is searched, because Exit Sub follows
                ' whether or not a child matched.
                If r.Children Then
                    For Each r2 As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                        If r2.Cells("Make").Value = mk Then
                            If r2.Cells("Model").Value = md Then
                                If r2.Cells("Year Range").Value = yr Then
                                    Try
                                        ' Errors from switching tabs or moving to the row are
                                        ' ignored, so a failed jump does nothing visible.
                                        UiTab1.SelectedTab = UiTabPage4
                                        gxVehicleGroups.MoveTo(r2)
                                    Catch ex As Exception
                                    End Try

                                    Exit For
                                End If
                            End If
                        End If
                    Next

                    Exit Sub

                End If

            End If
        Next

    End Sub
    ''' <summary>
    ''' Deletes the child row that matches the chosen group, make, model and year text.
    ''' </summary>
    Private Sub menu__Remove_Dup(sender As Object, e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub

        Dim s As String = sender.Tag

        Dim ys, ye As Integer
        Dim yr As String
        Dim mk As String = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Make").Value
        Dim md As String = gxAna_Dups.SelectedItems.Item(0).GetRow.Cells("Model").Value
        Dim MG As String = Cut(s, "A#v")
        ys = sInt(Cut(s, "A#v"))
        ye = sInt(Cut(s, "A#v"))
        yr = Collect_Year_Range(ys, ye)

        For Each r As Janus.Windows.GridEX.GridEXRow In gxVehicleGroups.GetRows
            If r.Cells("Group").Value = MG Then
                If r.Children Then
                    For Each r2 As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                        ' Only the first matching child is deleted, and the profile is then
                        ' flagged as changed.
                        If r2.Cells("Make").Value = mk AndAlso r2.Cells("Model").Value = md AndAlso r2.Cells("Year Range").Value = yr Then
                            r2.Delete()
                            MessageBox.Show("Deleted")
                            Changes_Made()
                            Exit Sub
                        End If

                    Next

                    ' As in menu__Goto_Dup, only the first group with the title is searched.
                    Exit Sub

                End If

            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Sends a request to upgrade the selected pricing profile after the user confirms.
    ''' </summary>
    Private Sub UpgradeToV2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpgradeToV2ToolStripMenuItem.Click
        ' Nothing is sent for profile ID 1. Answering No or Cancel also aborts.
        If Selected_PP.ID = 1 Then Exit Sub
        If MessageBox.Show("Are you sure?  This can not be undone.", "Upgrade Profile", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then Exit Sub


        ' The menu item is disabled before sending so the request cannot be sent twice from this
        ' form.
        UpgradeToV2ToolStripMenuItem.Enabled = False

        ' Sends the pp__update_to_v2 header with the selected profile's ID in the
        ' Location_Settings section for this page.
        WCF_Engine.Send_Data__Phaseout(IDSS_Exchange__Headers.pp__update_to_v2, Nothing, WCF_Engine.Sections.Location_Settings, my_page_id, {"1.0"}, {Selected_PP.ID}, Nothing)
    End Sub
End Class
End Namespace
