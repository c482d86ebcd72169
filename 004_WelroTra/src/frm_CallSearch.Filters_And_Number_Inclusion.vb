' Builds the call search form's filter and lookup actions. It offers a personnel picker for the
' dispatched-by field, grouped by location, and narrows the already pulled calls by the account
' type behind each call's RCName. It also cuts Pulled_Calls down to calls whose phone numbers
' appear in an imported comma- or tab-separated file. The account filters read Pulled_Calls and
' Pulled_Locations and pass a new list to Refresh_CallList, leaving Pulled_Calls unchanged. The
' number import runs on a worker thread and replaces Pulled_Calls through Invoke. It then calls
' numberinclFinished on the UI thread, which redraws the grid and ends the progress bar that the
' menu handler started.
Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds a context menu of people, each under a submenu named for their master location's full
    ''' name. People whose location is not found or is disabled are left out. Each person item
    ''' carries the person's ID in Tag and is handled by menu__Dispatched_By.
    ''' </summary>
    Private Sub txtDispatched_By_ButtonClick(sender As Object, e As EventArgs)
        Dim list As List(Of IDSS.Personnel.Personnel__Detail) = IDSS.Personnel.Mgr.Build_List(True)
        ' Items are appended in list order, so sorting by display name here puts the names inside
        ' each location submenu in alphabetical order.
        list.Sort(Function(x, y) x.Display_Name.CompareTo(y.Display_Name))


        Dim loc As IDSS.Location.Location__Detail

        ' Shift is read at click time: held down, everyone is listed; otherwise only the five
        ' JobTitle codes checked below are offered.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim menu As New ContextMenu
            Dim mMenu As List(Of MenuItem) = New List(Of MenuItem)

            For Each Person In list
                loc = IDSS.Location.Locations.Get_Location(Person.Master_Location_New)
                If Not IsNothing(loc) = True Then
                    If Not loc.Disabled = True Then
                        ' Looks for an existing submenu for this location by its text. If one is
                        ' found, the person is added there and the GoTo skips making a new one, so
                        ' two people at the same location share one submenu.
                        For Each locmenu As MenuItem In mMenu
                            If locmenu.Text = loc.Loc_Name__Full Then
                                Dim oSubMenu As MenuItem = locmenu.MenuItems.Add(Person.Display_Name, AddressOf menu__Dispatched_By)
                                oSubMenu.Tag = Person.ID
                                GoTo NextPerson2
                            End If
                        Next

                        ' Reached only when no submenu with this location name exists yet; the new
                        ' submenu starts with this person.
                        Dim oMenu As MenuItem = New MenuItem(loc.Loc_Name__Full)
                        mMenu.Add(oMenu)
                        Dim oMenu2 As MenuItem = oMenu.MenuItems.Add(Person.Display_Name, AddressOf menu__Dispatched_By)
                        oMenu2.Tag = Person.ID
NextPerson2:
                    End If
                End If
            Next

            ' Location submenus are created in the order people are met, so they are sorted by
            ' name before being shown.
            mMenu.Sort(Function(x, y) x.Text.CompareTo(y.Text))

            menu.MenuItems.AddRange(mMenu.ToArray)

            menu.Show(sender, txtDispatched_By.Location)

        Else
            Dim menu As New ContextMenu
            Dim mMenu As List(Of MenuItem) = New List(Of MenuItem)

            For Each Person In list
                ' Without Shift, only people with one of these JobTitle values are listed; the
                ' rest of the logic matches the Shift branch.
                If Person.JobTitle = 10 Or Person.JobTitle = 33 Or Person.JobTitle = 29 Or Person.JobTitle = 31 Or Person.JobTitle = 11 Then
                    loc = IDSS.Location.Locations.Get_Location(Person.Master_Location_New)
                    If Not IsNothing(loc) = True Then
                        If Not loc.Disabled = True Then
                            For Each locmenu As MenuItem In mMenu
                                If locmenu.Text = loc.Loc_Name__Full Then
                                    Dim oSubMenu As MenuItem = locmenu.MenuItems.Add(Person.Display_Name, AddressOf menu__Dispatched_By)
                                    oSubMenu.Tag = Person.ID
                                    GoTo NextPerson
                                End If
                            Next

                            Dim oMenu As MenuItem = New MenuItem(loc.Loc_Name__Full)
                            mMenu.Add(oMenu)
                            Dim oMenu2 As MenuItem = oMenu.MenuItems.Add(Person.Display_Name, AddressOf menu__Dispatched_By)
                            oMenu2.Tag = Person.ID
NextPerson:
                        End If
                    End If
                End If
            Next

            mMenu.Sort(Function(x, y) x.Text.CompareTo(y.Text))

            menu.MenuItems.AddRange(mMenu.ToArray)

            menu.Show(sender, txtDispatched_By.Location)
        End If


    End Sub

    Private Sub txtDispatched_By_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter in the field runs the same search as clicking the search button.
        If e.KeyCode = Keys.Enter Then
            buttSearch.PerformClick()
        End If
    End Sub

    Private Sub txtTechID_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ReportModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportModeToolStripMenuItem.Click
        ' The check state is flipped first. The caption then names the mode the next click would
        ' switch to, and Report_Mode__Refresh redraws for the new state.
        ReportModeToolStripMenuItem.Checked = Not ReportModeToolStripMenuItem.Checked
        If ReportModeToolStripMenuItem.Checked = True Then
            ReportModeToolStripMenuItem.Text = "Switch to Full Data Mode"
        Else
            ReportModeToolStripMenuItem.Text = "Switch to Report Mode"
        End If

        Report_Mode__Refresh()
    End Sub

    Private Sub buttStop_Click(sender As Object, e As EventArgs) Handles buttStop.Click
        ' Only sets the Cancel_Search flag; nothing else happens in this handler.
        Cancel_Search = True
    End Sub

    ''' <summary>
    ''' Keeps calls with no RCName, plus calls whose RCName matches the name of an Account_Type 2
    ''' account at the call's own location. Pulled_Calls is not changed, so Reset can show the full
    ''' set again.
    ''' </summary>
    Private Sub ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If


        ' Holds one list of upper-cased account names per pulled location, at the same index as
        ' that location in Pulled_Locations. With no pulled locations the array is empty, and only
        ' calls without an RCName survive.
        Dim sChannels(Pulled_Locations.Count - 1) As List(Of String)

        For i = 0 To Pulled_Locations.Count - 1
            sChannels(i) = New List(Of String)
        Next

        For Each ac In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(ac.Account_Name) = True Then
                If Pulled_Locations.Contains(ac.Loc_ID) = True AndAlso ac.Account_Type = 2 Then
                    ' The name is stored under the first index whose location equals the account's
                    ' Loc_ID.
                    For i2 = 0 To Pulled_Locations.Count - 1
                        If Pulled_Locations.Item(i2) = ac.Loc_ID Then
                            sChannels(i2).Add(ac.Account_Name.ToUpper)
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        Dim sCalls As New List(Of IDSS.Calls.Call__Detail)
        For Each Call_ In Pulled_Calls
            ' Calls with no RCName count as core here. The national and motor club filters drop
            ' them instead.
            If String.IsNullOrEmpty(Call_.RCName) Then
                sCalls.Add(Call_)
            Else : For i2 = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations.Item(i2) = Call_.Loc_ID Then
                        ' Both sides are upper-cased, so an RCName of "abc" matches an account
                        ' named "Abc". A call whose Loc_ID is not in Pulled_Locations is never
                        ' added.
                        If sChannels(i2).Contains(Call_.RCName.ToUpper) Then
                            sCalls.Add(Call_)
                        End If
                    End If
                Next
            End If
        Next

        'Finally!
        gxData.ClearItems()
        ' Only the shown list and labels change; Pulled_Calls still holds every pulled call.
        lblTotal.Text = sCalls.Count & " Calls"
        lblSearch.Text = "Core: " & sCalls.Count
        Refresh_CallList(sCalls)


    End Sub

    ''' <summary>
    ''' Same steps as the core filter but for Account_Type 4, and calls without an RCName are
    ''' excluded.
    ''' </summary>
    Private Sub ShowOnlyNationalAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowOnlyNationalAccountsToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If


        Dim sChannels(Pulled_Locations.Count - 1) As List(Of String)

        For i = 0 To Pulled_Locations.Count - 1
            sChannels(i) = New List(Of String)
        Next

        For Each ac In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(ac.Account_Name) = True Then
                If Pulled_Locations.Contains(ac.Loc_ID) = True AndAlso ac.Account_Type = 4 Then
                    For i2 = 0 To Pulled_Locations.Count - 1
                        If Pulled_Locations.Item(i2) = ac.Loc_ID Then
                            sChannels(i2).Add(ac.Account_Name.ToUpper)
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        Dim sCalls As New List(Of IDSS.Calls.Call__Detail)
        For Each Call_ In Pulled_Calls
            If Not String.IsNullOrEmpty(Call_.RCName) Then
                For i2 = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations.Item(i2) = Call_.Loc_ID Then
                        If sChannels(i2).Contains(Call_.RCName.ToUpper) Then
                            sCalls.Add(Call_)
                        End If
                    End If
                Next
            End If
        Next

        'Finally!
        gxData.ClearItems()
        lblTotal.Text = sCalls.Count & " Calls"
        lblSearch.Text = "National: " & sCalls.Count
        Refresh_CallList(sCalls)

    End Sub

    ''' <summary>
    ''' Same steps as the national filter but for Account_Type 3, labelled as motor clubs.
    ''' </summary>
    Private Sub RoadClubsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RoadClubsToolStripMenuItem.Click
        If Pulled_Calls.Count = 0 Then
            MessageBox.Show("You must first pull all calls before running this.")
            Exit Sub
        End If


        Dim sChannels(Pulled_Locations.Count - 1) As List(Of String)

        For i = 0 To Pulled_Locations.Count - 1
            sChannels(i) = New List(Of String)
        Next

        For Each ac In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(ac.Account_Name) = True Then
                If Pulled_Locations.Contains(ac.Loc_ID) = True AndAlso ac.Account_Type = 3 Then
                    For i2 = 0 To Pulled_Locations.Count - 1
                        If Pulled_Locations.Item(i2) = ac.Loc_ID Then
                            sChannels(i2).Add(ac.Account_Name.ToUpper)
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        Dim sCalls As New List(Of IDSS.Calls.Call__Detail)
        For Each Call_ In Pulled_Calls
            If Not String.IsNullOrEmpty(Call_.RCName) Then
                For i2 = 0 To Pulled_Locations.Count - 1
                    If Pulled_Locations.Item(i2) = Call_.Loc_ID Then
                        If sChannels(i2).Contains(Call_.RCName.ToUpper) Then
                            sCalls.Add(Call_)
                        End If
                    End If
                Next
            End If
        Next

        'Finally!
        gxData.ClearItems()
        lblTotal.Text = sCalls.Count & " Calls"
        lblSearch.Text = "Motor Clubs: " & sCalls.Count
        Refresh_CallList(sCalls)

    End Sub

    Private Sub ResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetToolStripMenuItem.Click
        ' Shows Pulled_Calls again. After a number import, Pulled_Calls holds only the matched
        ' calls, so those are what come back.
        lblTotal.Text = Pulled_Calls.Count & " Calls"
        lblSearch.Text = "Total Calls: " & Pulled_Calls.Count

        Refresh_CallList(Pulled_Calls)
    End Sub

    Private Sub FetchCallByIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallByIDToolStripMenuItem.Click
        Try
            ' Cancel in InputBox returns an empty string, so cancelling exits quietly at the next
            ' check.
            Dim s As String = InputBox("Enter ID").Trim
            If String.IsNullOrEmpty(s) Then Exit Sub
            Dim g As Guid = sGuid(s)
            ' An empty Guid counts as an invalid entry. Any failure here, including one from
            ' Open_Call, is logged with its message and shown to the user.
            If g = Guid.Empty Then Throw New Exception("Invalid ID")
            IDSS.Calls.Storage.Open_Call(g)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex.Message, "Fetch Call", FILE_TAG, False, "")
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub CommaSepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommaSepToolStripMenuItem.Click
        Dim open As New OpenFileDialog
        open.CheckFileExists = True
        Dim dr As DialogResult = open.ShowDialog
        If dr = DialogResult.OK Then
            ' The progress bar is sized to the call count because the matching loop advances it
            ' once per pulled call.
            IDSS.Core.Loading__PB__Start(Pulled_Calls.Count)
            Dim process As New Threading.Thread(AddressOf numberinclCommaThread)
            ' The chosen path is passed as the thread's start parameter, and parsing and matching
            ' run off the UI thread.
            process.Start(open.FileName)
        End If
    End Sub

    Private Sub TabSepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabSepToolStripMenuItem.Click
        Dim open As New OpenFileDialog
        open.CheckFileExists = True
        Dim dr As DialogResult = open.ShowDialog
        If dr = DialogResult.OK Then
            ' Same as the comma import but parses the file as tab-separated lines.
            IDSS.Core.Loading__PB__Start(Pulled_Calls.Count)
            Dim process As New Threading.Thread(AddressOf numberinclThread)
            process.Start(open.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Lets the worker thread hand its summary text and final count to numberinclFinished on the UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub numberinclFinisheddel(sResults As String, Total As Integer)

    ''' <summary>
    ''' Reads the whole file and takes fields with Cut until nothing is left. Each field is stripped
    ''' of parentheses, hyphens and spaces and kept if it is then exactly ten digits. For example,
    ''' "(555) 123-4567" becomes "5551234567" and is kept, while "555-1234" becomes seven digits and
    ''' is dropped.
    ''' </summary>
    Private Sub numberinclThread(filename As String)
        Dim sResults As String = ""

        Try
            IDSS.Core.Loading__PB__Update("Unpacking File..")
            Dim file As String = IO.File.ReadAllText(filename)
            Dim Phone As String
            Dim Phones As New List(Of String)
            Dim sLine As String


            Do Until String.IsNullOrEmpty(file)
                ' Lines are split only on CR+LF here. The comma variant also turns bare LF and CR
                ' into separators.
                sLine = Cut(file, vbCrLf)
                Do Until String.IsNullOrEmpty(sLine)
                    Phone = Cut(sLine, vbTab).Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "")
                    If Phone.Length = 10 Then
                        For Each c In Phone
                            ' The jump lands at the end of the inner loop, so it skips only this
                            ' field and carries on with the next field on the same line.
                            If Not Char.IsDigit(c) Then GoTo NextLine
                        Next
                        ' Duplicates are dropped, so the summary's count of unique imported
                        ' numbers is exact.
                        If Phones.Contains(Phone) = False Then Phones.Add(Phone)
                    End If
NextLine:
                Loop
            Loop

            Dim i As Integer = 0

            IDSS.Core.Loading__PB__Update("Searching for Matches..")

            'Now go through each of our Call Statuses and see if we should keep it in the list or not..
            Dim scs As New List(Of IDSS.Calls.Call__Detail)
            ' A call is kept when its callback or caller-ID number, stripped the same way,
            ' contains any imported number. For example, "1-555-123-4567" becomes "15551234567",
            ' which contains "5551234567".
            For Each sc In Pulled_Calls
                i += 1
                IDSS.Core.Loading__PB__Update(i)
                For Each p2 In Phones
                    If sc.Phone_CallBack.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(p2) Or sc.Phone_CallID.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(p2) Then
                        scs.Add(sc)
                        Exit For 'found a match, can leave now.
                    End If
                Next
            Next

            ' The counts are built before Pulled_Calls is replaced, so "calls pulled" is the count
            ' before filtering.
            sResults = Pulled_Calls.Count & " calls pulled" & vbCrLf &
                    Phones.Count & " unique imported numbers" & vbCrLf &
                    scs.Count & " calls matched from list" & vbCrLf &
                    Pulled_Calls.Count - scs.Count & " calls removed" & vbCrLf


            ' Pulled_Calls is swapped on the UI thread through Invoke, where the form's other
            ' handlers also read it.
            Me.Invoke(New MethodInvoker(Sub()
                                            Pulled_Calls.Clear()
                                            Pulled_Calls.AddRange(scs)
                                        End Sub))
        Catch ex As Exception
            ' On an error before the swap, Pulled_Calls keeps its old contents and sResults stays
            ' empty.
            MessageBox.Show("Error: " & ex.Message)
        End Try


        ' Runs whether or not the Try failed, so the progress bar always ends and the grid is
        ' redrawn. Total is the call count after any swap.
        Me.Invoke(New numberinclFinisheddel(AddressOf numberinclFinished), sResults, Pulled_Calls.Count)

    End Sub


    Private Sub numberinclCommaThread(filename As String)
        Dim sResults As String = ""

        Try
            IDSS.Core.Loading__PB__Update("Unpacking File..")
            Dim file As String = IO.File.ReadAllText(filename)
            Dim Phone As String
            Dim Phones As New List(Of String)


            ' CR+LF is replaced first so each pair becomes one comma rather than two. After this,
            ' every line end also ends a field.
            file = file.Replace(vbCrLf, ",").Replace(vbLf, ",").Replace(vbCr, ",")
            Do Until String.IsNullOrEmpty(file)
                ' Trim also removes stray whitespace at either end of a field, and line breaks are
                ' turned into commas before the loop, so each line end also ends a field.
                Phone = Cut(file, ",").Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Trim
                If Phone.Length = 10 Then
                    For Each c As Char In Phone
                        If Not Char.IsDigit(c) Then GoTo NextLine
                    Next
                    If Phones.Contains(Phone) = False Then Phones.Add(Phone)
                End If
NextLine:
            Loop

            Dim i As Integer = 0

            IDSS.Core.Loading__PB__Update("Searching for Matches..")

            'Now go through each of our Call Statuses and see if we should keep it in the list or not..
            Dim scs As New List(Of IDSS.Calls.Call__Detail)
            For Each sc In Pulled_Calls
                i += 1
                IDSS.Core.Loading__PB__Update(i)
                For Each p2 In Phones
                    If sc.Phone_CallBack.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(p2) Or sc.Phone_CallID.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "").Contains(p2) Then
                        scs.Add(sc)
                        Exit For 'found a match, can leave now.
                    End If
                Next
            Next

            sResults = Pulled_Calls.Count & " calls pulled" & vbCrLf &
                    Phones.Count & " unique imported numbers" & vbCrLf &
                    scs.Count & " calls matched from list" & vbCrLf &
                    Pulled_Calls.Count - scs.Count & " calls removed" & vbCrLf


            Me.Invoke(New MethodInvoker(Sub()
                                            Pulled_Calls.Clear()
                                            Pulled_Calls.AddRange(scs)
                                        End Sub))
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try


        Me.Invoke(New numberinclFinisheddel(AddressOf numberinclFinished), sResults, Pulled_Calls.Count)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It rebuilds the grid from Pulled_Calls, with Search_In_Progress set
    ''' for the duration, then closes the progress bar and shows the summary.
    ''' </summary>
    Private Sub numberinclFinished(sResults As String, Total As Integer)
        IDSS.Core.Loading__PB__Update("Clearing No Matches..")
        Search_In_Progress = True
        gxData.ClearItems()

        For Each sc In Pulled_Calls
            ' Entries with an empty Call_UID are skipped, so the grid can hold fewer rows than
            ' Total.
            If sc.Call_UID <> Guid.Empty Then Show_Call(sc, 0)

        Next
        Search_In_Progress = False
        IDSS.Core.Loading__PB__End()
        lblSearch.Text = Total & " Calls"
        lblTotal.Text = Total & " Items"
        MessageBox.Show("Finished" & vbCrLf & vbCrLf & sResults)
    End Sub

    Private Sub task_buttAccept_ClientSizeChanged(sender As Object, e As EventArgs)

    End Sub

End Class
