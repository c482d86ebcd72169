' Handles the filter panel, section buttons and list tools of the call search form. Picking a
' dispatcher builds a context menu of personnel grouped by location, then refreshes the selected
' search terms. The account filters and the phone-number import both narrow Pulled_Calls, using
' Pulled_Locations and the account list, and redraw the grid through Refresh_CallList or
' Show_Call. The account filters leave Pulled_Calls intact, so Reset can redraw the full set,
' while the number import replaces its contents. The section buttons share one colour scheme that
' Section__Refresh reads back, and is_Locked decides whether hovering may change the shown
' section.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.Per.mod_Per
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Locations
Imports System.Collections.Generic
Imports WelroTra.PRIRELOR.Calls.Column_Manager
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Recalls
Imports WelroTra.PRIRELOR.Scheduling
Imports WelroTra.PRIRELOR.Tech_Arrival
Imports WelroTra.PRIRELOR.mod_Voice
Imports WelroTra.PRIRELOR.Call_Searching

Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds a context menu of dispatchers with one submenu per enabled location. Holding Shift
    ''' lists every person by name and job title; otherwise only a fixed set of job title codes
    ''' appears, by display name. Each item's Tag holds the person's ID for menu__Dispatched_By.
    ''' </summary>
    Private Sub txtDispatched_By_ButtonClick(sender As System.Object, e As System.EventArgs) Handles txtDispatched_By.ButtonClick
        Dim Techs = IDSS.Personnel.Mgr.Build_List(True)
        ' People are sorted by Display_Name first, so each location submenu fills in that order.
        ' Example: A and C at X and B at Y give X: A, C and Y: B, before the submenus themselves
        ' are sorted by location name.
        Techs.Sort(Function(x, y) x.Display_Name.CompareTo(y.Display_Name))

        Dim node As IDSS.Location.Location__Detail
        If My.Computer.Keyboard.ShiftKeyDown Then

            Dim cntx As New ContextMenu
            Dim menu_config As MenuItem
            Dim menu_parts As New List(Of MenuItem)
            For Each itm In Techs
                node = IDSS.Location.Locations.Get_Location(itm.Master_Location_New)

                ' People whose master location is not found or is disabled are left out of the
                ' menu.
                If IsNothing(node) OrElse node.Disabled Then Continue For

                ' A linear search looks for an existing submenu with this location's full name. On
                ' a hit the person is added there and the code jumps past creating a new submenu,
                ' so each location name appears once.
                For Each mi In menu_parts
                    If mi.Text = node.Loc_Name__Full Then
                        mi.MenuItems.Add(itm.Get_Name & " - " & itm.Job_Title__To_String, AddressOf menu__Dispatched_By).Tag = itm.ID
                        GoTo Skip
                    End If
                Next
                menu_config = New MenuItem(node.Loc_Name__Full)
                menu_parts.Add(menu_config)
                menu_config.MenuItems.Add(itm.Get_Name & " - " & itm.Job_Title__To_String, AddressOf menu__Dispatched_By).Tag = itm.ID

Skip:
            Next
            ' Top-level submenus are ordered by location name before the menu is shown at the text
            ' box's location.
            menu_parts.Sort(Function(x, y) x.Text.CompareTo(y.Text))
            cntx.MenuItems.AddRange(menu_parts.ToArray)
            cntx.Show(sender, txtDispatched_By.Location)
        Else

            Dim cntx As New ContextMenu
            Dim menu_config As MenuItem
            Dim menu_parts As New List(Of MenuItem)
            For Each itm In Techs
                ' Only these job title codes are offered in the default list; holding Shift
                ' bypasses the check.
                If Not (itm.JobTitle = 10 Or itm.JobTitle = 33 Or itm.JobTitle = 29 Or itm.JobTitle = 31 Or itm.JobTitle = 11) Then Continue For

                node = IDSS.Location.Locations.Get_Location(itm.Master_Location_New)

                If IsNothing(node) OrElse node.Disabled Then Continue For

                For Each mi In menu_parts
                    If mi.Text = node.Loc_Name__Full Then
                        mi.MenuItems.Add(itm.Display_Name, AddressOf menu__Dispatched_By).Tag = itm.ID
                        GoTo Skip_Tech
                    End If
                Next
                menu_config = New MenuItem(node.Loc_Name__Full)
                menu_parts.Add(menu_config)
                menu_config.MenuItems.Add(itm.Display_Name, AddressOf menu__Dispatched_By).Tag = itm.ID

Skip_Tech:
            Next
            menu_parts.Sort(Function(x, y) x.Text.CompareTo(y.Text))
            cntx.MenuItems.AddRange(menu_parts.ToArray)
            cntx.Show(sender, txtDispatched_By.Location)
        End If

        ' Refreshes the selected-terms display whichever branch ran.
        Refresh_Selected_Terms()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the dispatcher box starts a search by clicking the search button.
    ''' </summary>
    Private Sub txtDispatched_By_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDispatched_By.KeyDown
        If e.KeyCode = Keys.Enter Then
            buttSearch.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Any edit of the technician ID refreshes the selected terms.
    ''' </summary>
    Private Sub txtTechID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTechID.TextChanged
        Refresh_Selected_Terms()
    End Sub

    ''' <summary>
    ''' The menu check is flipped first, so Report_Mode__Refresh reads the new state.
    ''' </summary>
    Private Sub ReportModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportModeToolStripMenuItem.Click
        ReportModeToolStripMenuItem.Checked = Not ReportModeToolStripMenuItem.Checked
        Report_Mode__Refresh()
    End Sub

    ''' <summary>
    ''' Stops a running search by raising Cancel_Search and emptying MAs_To_Pull.
    ''' </summary>
    Private Sub buttStop_Click(sender As Object, e As EventArgs) Handles buttStop.Click
        Cancel_Search = True
        MAs_To_Pull.Clear()
    End Sub

    ''' <summary>
    ''' Keeps pulled calls with no RCName, plus calls whose RCName matches, ignoring case, an
    ''' account of type 2 at the call's own location. The result is shown without changing
    ''' Pulled_Calls, so Reset brings the full set back. Until calls have been pulled, only a
    ''' message is shown.
    ''' </summary>
    Private Sub ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If

        ' Holds one name list per pulled location, at the same index as in Pulled_Locations. With
        ' no pulled locations the array is empty and no call with an RCName is kept.
        Dim Valid_RCNames(Pulled_Locations.Count - 1) As List(Of String)
        For i = 0 To Pulled_Locations.Count - 1
            Valid_RCNames(i) = New List(Of String)
        Next

        ' Example: with Pulled_Locations {L1, L2}, a type 2 account named Acme at L2 puts ACME
        ' into Valid_RCNames(1). A call at L2 with RCName acme is then kept; the same name on a
        ' call at L1 is not.
        For Each acc As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(acc.Account_Name) AndAlso Pulled_Locations.Contains(acc.Loc_ID) AndAlso acc.Account_Type = 2 Then
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = acc.Loc_ID Then
                        Valid_RCNames(i).Add(acc.Account_Name.ToUpper)
                        ' Stops at the first index that holds the account's location.
                        GoTo Skip
                    End If
                Next
Skip:
            End If
        Next

        Dim Filtered_Calls As New List(Of Call__Detail)

        For Each cl In Pulled_Calls
            ' Calls with no RCName are always kept by this filter, unlike the National and Road
            ' Clubs filters.
            If String.IsNullOrEmpty(cl.RCName) Then
                Filtered_Calls.Add(cl)
            Else
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = cl.Loc_ID AndAlso Valid_RCNames(i).Contains(cl.RCName.ToUpper) Then
                        Filtered_Calls.Add(cl)
                    End If
                Next
            End If
        Next

        ' The grid is cleared before Refresh_CallList redraws it from the filtered list, and both
        ' labels show the kept count.
        gxData.ClearItems()
        lblTotal.Text = Filtered_Calls.Count & " Calls"

        lblSearch.Text = "Core: " & Filtered_Calls.Count
        Refresh_CallList(Filtered_Calls)
    End Sub

    ''' <summary>
    ''' Works like the Core filter, but for accounts of type 4, and it drops calls without an
    ''' RCName.
    ''' </summary>
    Private Sub ShowOnlyNationalAccountsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowOnlyNationalAccountsToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If

        Dim Valid_RCNames(Pulled_Locations.Count - 1) As List(Of String)
        For i = 0 To Pulled_Locations.Count - 1
            Valid_RCNames(i) = New List(Of String)
        Next

        For Each acc As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(acc.Account_Name) AndAlso Pulled_Locations.Contains(acc.Loc_ID) AndAlso acc.Account_Type = 4 Then
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = acc.Loc_ID Then
                        Valid_RCNames(i).Add(acc.Account_Name.ToUpper)
                        GoTo Skip
                    End If
                Next
Skip:
            End If
        Next

        Dim Filtered_Calls As New List(Of Call__Detail)

        For Each cl In Pulled_Calls
            If Not String.IsNullOrEmpty(cl.RCName) Then
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = cl.Loc_ID AndAlso Valid_RCNames(i).Contains(cl.RCName.ToUpper) Then
                        Filtered_Calls.Add(cl)
                    End If
                Next
            End If
        Next

        gxData.ClearItems()
        lblTotal.Text = Filtered_Calls.Count & " Calls"

        lblSearch.Text = "National: " & Filtered_Calls.Count
        Refresh_CallList(Filtered_Calls)
    End Sub

    ''' <summary>
    ''' Works like the Core filter again, for accounts of type 3 labelled Motor Clubs, and it drops
    ''' calls without an RCName.
    ''' </summary>
    Private Sub RoadClubsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RoadClubsToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If

        Dim Valid_RCNames(Pulled_Locations.Count - 1) As List(Of String)
        For i = 0 To Pulled_Locations.Count - 1
            Valid_RCNames(i) = New List(Of String)
        Next

        For Each acc As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(acc.Account_Name) AndAlso Pulled_Locations.Contains(acc.Loc_ID) AndAlso acc.Account_Type = 3 Then
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = acc.Loc_ID Then
                        Valid_RCNames(i).Add(acc.Account_Name.ToUpper)
                        GoTo Skip
                    End If
                Next
Skip:
            End If
        Next

        Dim Filtered_Calls As New List(Of Call__Detail)

        For Each cl In Pulled_Calls
            If Not String.IsNullOrEmpty(cl.RCName) Then
                For i = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations(i) = cl.Loc_ID AndAlso Valid_RCNames(i).Contains(cl.RCName.ToUpper) Then
                        Filtered_Calls.Add(cl)
                    End If
                Next
            End If
        Next

        gxData.ClearItems()
        lblTotal.Text = Filtered_Calls.Count & " Calls"

        lblSearch.Text = "Motor Clubs: " & Filtered_Calls.Count
        Refresh_CallList(Filtered_Calls)
    End Sub

    ''' <summary>
    ''' Redraws every pulled call, which undoes an account filter because those never change
    ''' Pulled_Calls. After a number import it shows only the imported matches, since that import
    ''' replaced Pulled_Calls.
    ''' </summary>
    Private Sub ResetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        lblTotal.Text = Pulled_Calls.Count & " Calls"

        lblSearch.Text = "Total Calls: " & Pulled_Calls.Count
        Refresh_CallList(Pulled_Calls)
    End Sub

    ''' <summary>
    ''' Opens one call by an ID the user types in; a blank or cancelled entry does nothing.
    ''' </summary>
    Private Sub FetchCallByIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallByIDToolStripMenuItem.Click
        Try
            Dim Input = InputBox("Enter ID", "").Trim
            If String.IsNullOrEmpty(Input) Then Exit Sub

            Dim id = sGuid(Input)

            ' An empty Guid counts as invalid. This exception, and any error thrown while opening
            ' the call, is logged with its message and shown to the user.
            If id = Guid.Empty Then Throw New Exception("Invalid ID")
            IDSS.Calls.Storage.Open_Call(id)
        Catch ex As Exception
            Logger.Record(ex.Message, "Fetch Call", FILE_TAG, False, "")
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a comma-separated file of phone numbers and filters Pulled_Calls against
    ''' it on a background thread. The progress bar is started with the pulled call count because
    ''' the match phase updates it once per call.
    ''' </summary>
    Private Sub CommaSepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommaSepToolStripMenuItem.Click
        Dim file As New OpenFileDialog
        file.CheckFileExists = True
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            IDSS.Core.Loading__PB__Start(Pulled_Calls.Count)

            Dim filewrite As New System.Threading.Thread(AddressOf numberinclCommaThread)
            filewrite.Start(file.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Works like the comma version, but numberinclThread reads the file as CRLF lines of
    ''' tab-separated fields.
    ''' </summary>
    Private Sub TabSepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabSepToolStripMenuItem.Click
        Dim file As New OpenFileDialog
        file.CheckFileExists = True
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            IDSS.Core.Loading__PB__Start(Pulled_Calls.Count)

            Dim filewrite As New System.Threading.Thread(AddressOf numberinclThread)
            filewrite.Start(file.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. It reads phone numbers from a tab-separated file, keeps only pulled
    ''' calls whose callback or caller ID contains one of them, and hands a summary to
    ''' numberinclFinished. Pulled_Calls is replaced on the UI thread through Invoke.
    ''' </summary>
    Private Sub numberinclThread(filename As String)
        Dim reply As String, prt1 As String
        Dim outlist As New List(Of String)
        Dim s As String = ""
        Try
            IDSS.Core.Loading__PB__Update("Unpacking File..")

            Dim sr As String = IO.File.ReadAllText(filename)
            While Not String.IsNullOrEmpty(sr)
                ' The outer loop takes one CRLF line at a time and the inner loop one tab field at
                ' a time; each loop ends only once Cut has used up its text.
                reply = Cut(sr, vbCrLf)

                While Not String.IsNullOrEmpty(reply)
                    ' Brackets, dashes and spaces are stripped before the length check. Example:
                    ' (555) 123-4567 becomes 5551234567, which has ten digits and is kept;
                    ' 555-1234 gives seven digits and is dropped.
                    prt1 = Cut(reply, vbTab).Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "")

                    If prt1.Length = 10 Then
                        For Each c In prt1
                            ' A field with any non-digit left after stripping jumps to Skip and is
                            ' not added.
                            If Not Char.IsDigit(c) Then GoTo Skip
                        Next

                        ' Duplicates are dropped, so the summary counts unique numbers and
                        ' matching checks each number once.
                        If Not outlist.Contains(prt1) Then outlist.Add(prt1)
                    End If
Skip:
                    'per Tab item
                End While

                'per line
            End While

            Dim Searched_Ptr As Integer = 0
            IDSS.Core.Loading__PB__Update("Searching for Matches..")
            Dim newlist As New List(Of IDSS.Calls.Call__Detail)
            For Each call1 In Pulled_Calls
                Searched_Ptr += 1

                IDSS.Core.Loading__PB__Update(Searched_Ptr)

                For Each citem In outlist
                    ' Matching is by substring on the stripped call numbers, so 15551234567
                    ' matches 5551234567. A call is kept on its first hit through GoTo Kept;
                    ' Continue For drops it when nothing matched.
                    If call1.Phone_CallBack.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(citem) Or
                        call1.Phone_CallID.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(citem) Then GoTo Kept
                Next

                Continue For 'the given call did not match anything

Kept:
                newlist.Add(call1)
            Next

            ' The summary lines give the calls before filtering, the unique numbers read, the
            ' calls kept and the calls removed.
            s = Pulled_Calls.Count & " calls pulled" & vbCrLf &
                outlist.Count & " unique imported numbers" & vbCrLf &
                newlist.Count & " calls matched from list" & vbCrLf &
                Pulled_Calls.Count - newlist.Count & " calls removed" & vbCrLf

            ' The swap runs through Invoke so that Pulled_Calls changes on the UI thread; the grid
            ' is not redrawn yet.
            Me.Invoke(New MethodInvoker(Sub()
                                            Pulled_Calls.Clear()
                                            Pulled_Calls.AddRange(newlist)
                                        End Sub))
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try


        ' Runs after both success and failure. On an error, s is still empty and Pulled_Calls is
        ' unchanged, so the grid is redrawn from the old list and the progress bar still ends.
        Me.Invoke(New numberinclFinisheddel(AddressOf numberinclFinished), New Object() {s, Pulled_Calls.Count})
    End Sub

    ''' <summary>
    ''' Works like numberinclThread but for a comma-separated file, where every field is a candidate
    ''' number whatever line it is on.
    ''' </summary>
    Private Sub numberinclCommaThread(filename As String)
        Dim reply As String
        Dim outlist As New List(Of String)
        Dim s As String = ""
        Try
            IDSS.Core.Loading__PB__Update("Unpacking File..")

            Dim sr As String = IO.File.ReadAllText(filename).Replace(vbCrLf, ",").Replace(vbCr, ",").Replace(vbLf, ",")
            While Not String.IsNullOrEmpty(sr)
                ' Line breaks are turned into commas, so the file is split on commas. Trim removes
                ' whitespace around a field.
                reply = Cut(sr, ",").Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Trim

                ' Only ten-character fields made wholly of digits are kept, once each.
                If reply.Length = 10 Then
                    For Each c In reply
                        If Not Char.IsDigit(c) Then GoTo Skip
                    Next

                    If Not outlist.Contains(reply) Then outlist.Add(reply)
                End If
Skip:
            End While

            Dim Searched_Ptr As Integer = 0
            IDSS.Core.Loading__PB__Update("Searching for Matches..")
            Dim newlist As New List(Of IDSS.Calls.Call__Detail)
            For Each call1 In Pulled_Calls
                Searched_Ptr += 1

                IDSS.Core.Loading__PB__Update(Searched_Ptr)

                ' Uses the same substring matching on both stripped phone fields as the tab
                ' version.
                For Each citem In outlist
                    If call1.Phone_CallBack.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(citem) Or
                        call1.Phone_CallID.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(citem) Then GoTo Kept
                Next

                Continue For 'the given call did not match anything

Kept:
                newlist.Add(call1)
            Next

            s = Pulled_Calls.Count & " calls pulled" & vbCrLf &
                outlist.Count & " unique imported numbers" & vbCrLf &
                newlist.Count & " calls matched from list" & vbCrLf &
                Pulled_Calls.Count - newlist.Count & " calls removed" & vbCrLf

            Me.Invoke(New MethodInvoker(Sub()
                                            Pulled_Calls.Clear()
                                            Pulled_Calls.AddRange(newlist)
                                        End Sub))
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try


        ' Also called when reading or matching failed, with an empty summary.
        Me.Invoke(New numberinclFinisheddel(AddressOf numberinclFinished), New Object() {s, Pulled_Calls.Count})
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after an import. It redraws the grid from the new Pulled_Calls, ends
    ''' the progress bar and shows the summary.
    ''' </summary>
    Private Sub numberinclFinished(sResults As String, Total As Integer)
        IDSS.Core.Loading__PB__Update("Clearing No Matches..")

        ' Search_In_Progress stays True while calls are added one by one through Show_Call, then
        ' it is cleared.
        Search_In_Progress = True
        gxData.ClearItems()
        For Each cl In Pulled_Calls
            ' Calls with an empty Call_UID are not shown, though they still count in Total.
            If cl.Call_UID <> Guid.Empty Then
                Show_Call(cl, 0)
            End If
        Next
        Search_In_Progress = False

        IDSS.Core.Loading__PB__End()
        lblSearch.Text = Total & " Calls"
        lblTotal.Text = Total & " Items"
        MessageBox.Show("Finished" & vbCrLf & vbCrLf & sResults)
    End Sub

    Private Sub task_buttAccept_ClientSizeChanged(sender As Object, e As EventArgs) Handles task_buttAccept.ClientSizeChanged

    End Sub

    ''' <summary>
    ''' Opens the location picker with the current selection and access requirement, and passes
    ''' Selected_MA's AutoNum when one is selected. On OK, Selected_Locations is refilled in place
    ''' and the location dropdown is refreshed; the form is disposed either way.
    ''' </summary>
    Private Sub ButtLocMultiSelect_Click(sender As Object, e As EventArgs) Handles buttLocMultiSelect.Click
        Dim frm As frm_Location_Selection
        If IsNothing(Selected_MA) Then
            frm = New frm_Location_Selection(Selected_Locations, Required_Access)
        Else
            frm = New frm_Location_Selection(Selected_Locations, Required_Access, Selected_MA.AutoNum)
        End If

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Locations.Clear()
            Selected_Locations.AddRange(frm.Selected_Locations.ToArray)

            Refresh_Selected_Location_Dropdown()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Shared click handler for every section button, which stores its state in BackColor.
    ''' AliceBlue means a section is locked in by a click, LightYellow means a hover preview, and
    ''' White means off. Clicking the locked button again unlocks it and leaves it previewed;
    ''' clicking any other button makes that button the only locked one.
    ''' </summary>
    Private Sub ButtSection_Service_Click(sender As Object, e As EventArgs) Handles buttSection_Service.Click, buttSection_Vehicle.Click, buttSection_TimeRange.Click, buttSection_Customer.Click, buttSection_Everything.Click, buttSection_CallCenter.Click, buttSection_Account.Click, buttSection_Accounting.Click
        If is_Locked Then
            ' sender is late-bound here, so BackColor is read at run time from whichever button
            ' raised the event.
            If sender.BackColor = System.Drawing.Color.AliceBlue Then
                sender.BackColor = System.Drawing.Color.LightYellow
                is_Locked = False
                Section__Refresh()
                Exit Sub
            End If
        End If

        buttSection_Service.BackColor = System.Drawing.Color.White
        buttSection_Vehicle.BackColor = System.Drawing.Color.White
        buttSection_TimeRange.BackColor = System.Drawing.Color.White
        buttSection_Customer.BackColor = System.Drawing.Color.White
        buttSection_Account.BackColor = System.Drawing.Color.White
        buttSection_CallCenter.BackColor = System.Drawing.Color.White
        buttSection_Everything.BackColor = System.Drawing.Color.White
        ' The accounting button is reset only in Accounting_Mode.
        If Accounting_Mode Then buttSection_Accounting.BackColor = System.Drawing.Color.White

        sender.BackColor = System.Drawing.Color.AliceBlue
        is_Locked = True

        Section__Refresh()
    End Sub

    ''' <summary>
    ''' While nothing is locked, hovering over a section button previews it: every button turns
    ''' White, the hovered one turns LightYellow, and the sections are redrawn. Once a section is
    ''' locked, hovering changes nothing.
    ''' </summary>
    Private Sub buttSection_Service_Enter(sender As Button, e As EventArgs) Handles buttSection_Service.MouseEnter, buttSection_Vehicle.MouseEnter, buttSection_TimeRange.MouseEnter, buttSection_Customer.MouseEnter, buttSection_Everything.MouseEnter, buttSection_CallCenter.MouseEnter, buttSection_Account.MouseEnter, buttSection_Accounting.MouseEnter
        If is_Locked = False Then
            buttSection_Service.BackColor = System.Drawing.Color.White
            buttSection_Vehicle.BackColor = System.Drawing.Color.White
            buttSection_TimeRange.BackColor = System.Drawing.Color.White
            buttSection_Customer.BackColor = System.Drawing.Color.White
            buttSection_Account.BackColor = System.Drawing.Color.White
            buttSection_CallCenter.BackColor = System.Drawing.Color.White
            buttSection_Everything.BackColor = System.Drawing.Color.White
            If Accounting_Mode Then buttSection_Accounting.BackColor = System.Drawing.Color.White

            sender.BackColor = Color.LightYellow

            Section__Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Shows each section's group box when its button is AliceBlue or LightYellow, so the colours
    ''' set by the click and hover handlers decide what is visible. gbNoneSelected is hidden on
    ''' every call, even if no button is coloured.
    ''' </summary>
    Private Sub Section__Refresh()
        gbNoneSelected.Visible = False

        gbSection_Account.Visible = buttSection_Account.BackColor = Color.AliceBlue Or buttSection_Account.BackColor = Color.LightYellow
        gbSection_CallCenter.Visible = buttSection_CallCenter.BackColor = Color.AliceBlue Or buttSection_CallCenter.BackColor = Color.LightYellow
        gbSection_Customer.Visible = buttSection_Customer.BackColor = Color.AliceBlue Or buttSection_Customer.BackColor = Color.LightYellow
        gbSection_Service.Visible = buttSection_Service.BackColor = Color.AliceBlue Or buttSection_Service.BackColor = Color.LightYellow
        gbSection_TimeRange.Visible = buttSection_TimeRange.BackColor = Color.AliceBlue Or buttSection_TimeRange.BackColor = Color.LightYellow
        gbSection_Vehicle.Visible = buttSection_Vehicle.BackColor = Color.AliceBlue Or buttSection_Vehicle.BackColor = Color.LightYellow
        gbSection_Accounting.Visible = buttSection_Accounting.BackColor = Color.AliceBlue Or buttSection_Accounting.BackColor = Color.LightYellow
        gbSection_Everything.Visible = buttSection_Everything.BackColor = Color.AliceBlue Or buttSection_Everything.BackColor = Color.LightYellow
    End Sub

    ''' <summary>
    ''' A change in any of these seven combo boxes refreshes the selected search terms.
    ''' </summary>
    Private Sub CmbAccounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccounts.SelectedIndexChanged, cmbBilling.SelectedIndexChanged, cmbCenter.SelectedIndexChanged, cmbReferrals.SelectedIndexChanged, cmbStatus.SelectedIndexChanged, cmbTimeEnd.SelectedIndexChanged, cmbTimeStart.SelectedIndexChanged
        Refresh_Selected_Terms()
    End Sub
End Class
