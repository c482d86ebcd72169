' Loads a selected location's cached data file into the shared location, account, SVP and Live_BB
' arrays, filters the area list through a rebuilt right-click menu, submits scheduled calls, and
' fetches faxes for the call screen. The area list feeds Load_Location_Data and then Area_Selected
' through the shared Selected_Location, Selected_Area and Selected_Account indexes. Fax retrieval
' runs on a worker thread that fills Fax_List and then uses Invoke to run fax__Fax_Pull__Finished
' on the UI thread. Each fax row stores its Fax_List index in subitem 2, which the selection and
' auto-fill handlers read back.
Imports Janus.Windows.GridEX
Imports System.Threading

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

#Region "Refresh"

    ''' <summary>
    ''' Splits the selected location's Holiday_Extra text into the parallel arrays dStart, dEnd and
    ''' cExtra, taking three star-separated fields per entry and filling from index 1 up. The loop
    ''' ends only once the three CutIt calls have emptied sHolidays.
    ''' </summary>
    Private Sub Refresh__Holidays()

        Dim sHolidays As String
        Dim X As Byte

        sHolidays = Locs.Location(Selected_Location).Holiday_Extra
        X = 0
        Do Until sHolidays = ""

            X = X + 1
            ' All three arrays are grown together with Preserve, so earlier entries survive and
            ' index X lines up across dStart, dEnd and cExtra.
            ReDim Preserve cExtra(X)
            ReDim Preserve dStart(X)
            ReDim Preserve dEnd(X)

            dStart(X) = CutIt(sHolidays, "*")
            dEnd(X) = CutIt(sHolidays, "*")
            ' Val turns the third field into a number, and non-numeric text becomes 0.
            cExtra(X) = Val(CutIt(sHolidays, "*"))

        Loop

    End Sub

    ''' <summary>
    ''' This updates the labels that show our time, and that of the selected location.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Refresh__Clocks()

        'Update our time.
        lblOurTime.Text = Now.ToShortTimeString

        'Exit if we have no selected location.
        If Selected_Location = 0 Then Exit Sub

        'Update selected location's time via the time_zone value using our time as a base.
        lblLocTime.Text = Now.AddHours(My_Settings.Time_Zone * -1).AddHours(Locs.Location(Selected_Location).TimeAdj).ToShortTimeString

    End Sub

#End Region

    ''' <summary>
    ''' Reads loc_&lt;id&gt;.dat, where the id is subitem 5 of the selected area row, and splits it
    ''' with Cut on the "%TU]{" separator. The sections come in a fixed order: location, accounts,
    ''' SVP, then Live_BB, so the four Cut calls must stay in this order. The caller must make sure
    ''' a row is selected, because SelectedItems(0) is read directly.
    ''' </summary>
    Public Sub Load_Location_Data()

        Dim Loc As String
        Dim Data As String
        Dim i As Integer

        ' A missing file exits quietly, and the arrays keep whatever they held before.
        If IO.File.Exists(Goodies.Storage_Path__Data & "loc_" & lvAreas.SelectedItems(0).SubItems(5).Text & ".dat") = False Then Exit Sub

        Data = IO.File.ReadAllText(Goodies.Storage_Path__Data & "loc_" & lvAreas.SelectedItems(0).SubItems(5).Text & ".dat")

        Loc = Cut(Data, "%TU]{")

        ' ReDim without Preserve throws away every earlier location. Afterwards only index 1 holds
        ' data, which is why the double-click handler sets Selected_Location to 1.
        ReDim Locs.Location(1)
        Locs.Location(1) = Location_DeCompile(Loc)

        'Accounts

        Loc = Cut(Data, "%TU]{")
        i = 0
        ' Clears the old accounts and leaves index 0 as an empty slot, so real accounts start at
        ' 1. Selected_Account > 0 therefore means a real account.
        ReDim Acc.Accounts(0)

        Do Until Loc = ""

            i += 1
            ReDim Preserve Acc.Accounts(i)
            Acc.Accounts(i) = New strucAccounts
            Acc.Accounts(i).DeCompile(Loc)

        Loop

        Loc = Cut(Data, "%TU]{")
        i = 0
        ' SVP is rebuilt the same way, with index 0 empty, so Selected_SVP <> 0 points at a loaded
        ' entry.
        ReDim SVP(0)

        Do Until Loc = ""

            i += 1
            ReDim Preserve SVP(i)
            SVP(i) = SVP_Decompile(Loc)

        Loop

        Loc = Cut(Data, "%TU]{")
        i = 0
        ' Live_BB follows the same pattern, with slot 0 empty and decoding running until Loc is
        ' consumed.
        ReDim Live_BB(0)

        Do Until Loc = ""

            i += 1
            ReDim Preserve Live_BB(i)
            Live_BB(i) = Live_BB_DeCompile(Loc)

        Loop

    End Sub

    ''' <summary>
    ''' Only acts on the sub-areas tab with a row selected. It reloads the location from disk and
    ''' then finds the matching area before handing off to Area_Selected.
    ''' </summary>
    Private Sub lvAreas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAreas.DoubleClick

        'Instead of updating our normal info... We will now load the data from the local cache drive.

        'Only respond if the tpSubAreas is selected.
        If tcView.SelectedTab.Name <> tpSubAreas.Name Then Exit Sub

        'We can't load what isn't there.
        If lvAreas.SelectedItems.Count = 0 Then Exit Sub

        'First get our Data.
        Load_Location_Data()
        Refresh__AddEnable()

        '****Extra stuff, not sure if we need it anymore.
        Selected_Location = 1
        If Selected_Location = 0 Then Exit Sub
        Selected_Area = 0
        Dim Area_Found As Boolean = False
        ' Finds the area that matches both the location ID and the clicked name. Area_Found
        ' records the match, so a match at index 0 also counts.
        For X = 0 To Locs.Area.Count - 1
            With Locs.Area(X)
                ' Matches on the loaded location's ID_Num and the clicked row text. Other handlers
                ' compare Location_Pointer with an array index instead.
                If .Location_Num = Locs.Location(Selected_Location).ID_Num And Locs.Area(X).Area_Name = lvAreas.SelectedItems(0).Text Then
                    Selected_Area = X
                    Area_Found = True
                    ' The first matching area wins.
                    Exit For
                End If
            End With
        Next

        'If nothing was selected... then we won't go any further.
        If Not Area_Found Then Exit Sub

        'Update things in our Call Info side of things.
        Area_Selected(False)

    End Sub

    ''' <summary>
    ''' The menu is rebuilt on every right-button press, so its location submenu lists whatever
    ''' Locs.Location holds at that moment.
    ''' </summary>
    Private Sub lvAreas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvAreas.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            lvSubAreas_Menu()
        End If
    End Sub

    Private Sub lvSubAreas_Menu()

        'Right Click Menu for the lvAreas box which lists all custom added areas.
        Dim Add_Alpha As System.Windows.Forms.MenuItem
        Dim Add_Location As System.Windows.Forms.MenuItem
        Dim Add_MainMenu As New System.Windows.Forms.ContextMenu

        'Adds menu for all the letters
        Add_Alpha = New System.Windows.Forms.MenuItem("Filter by Alpha")
        ' Every letter item shares one handler, which reads the clicked item's Text to know which
        ' letter was chosen.
        Add_Alpha.MenuItems.Add("Clear", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("A", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("B", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("C", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("D", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("E", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("F", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("G", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("H", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("I", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("J", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("K", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("L", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("M", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("N", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("O", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("P", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("Q", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("R", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("S", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("T", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("U", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("V", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("W", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("X", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("Y", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_Alpha.MenuItems.Add("Z", New System.EventHandler(AddressOf lvSubAreas_Menu_AlphaFilter))
        Add_MainMenu.MenuItems.Add(Add_Alpha)


        'Adds menu for all the locations
        Add_Location = New System.Windows.Forms.MenuItem("Filter by Location")
        Add_Location.MenuItems.Add("Clear", New System.EventHandler(AddressOf lvSubAreas_Menu_LocFilter))
        ' Starts at 1 because location slot 0 is not used.
        For X = 1 To Locs.Location.GetUpperBound(0)
            Add_Location.MenuItems.Add(Locs.Location(X).Loc_Name, New System.EventHandler(AddressOf lvSubAreas_Menu_LocFilter))
        Next
        Add_MainMenu.MenuItems.Add(Add_Location)


        'Set our ContextMenu.
        Dim Old_Menu As System.Windows.Forms.ContextMenu = lvAreas.ContextMenu
        lvAreas.ContextMenu = Add_MainMenu
        If Old_Menu IsNot Nothing Then Old_Menu.Dispose()

    End Sub

    ''' <summary>
    ''' Both filter handlers write the same SubArea_Filter field, so a letter filter and a location
    ''' filter replace each other and the last choice wins.
    ''' </summary>
    Private Sub lvSubAreas_Menu_AlphaFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim X As System.Windows.Forms.MenuItem = sender

        If X.Text = "Clear" Then
            Screen_Detail.SubArea_Filter = ""
        Else
            ' A letter is stored upper-cased, and "Clear" empties the filter.
            Screen_Detail.SubArea_Filter = X.Text.ToUpper
        End If

        Refresh__SubAreas()

    End Sub

    Private Sub lvSubAreas_Menu_LocFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim X As System.Windows.Forms.MenuItem = sender

        If X.Text = "Clear" Then
            Screen_Detail.SubArea_Filter = ""
        Else
            ' Location names are stored exactly as shown in the menu, without changing case.
            Screen_Detail.SubArea_Filter = X.Text
        End If

        Refresh__SubAreas()

    End Sub

    ''' <summary>
    ''' Runs its checks in a fixed order before anything is sent: confirmation, required fields,
    ''' server lock, other pre-add checks, then a location guard. It then takes a snapshot of the
    ''' screen, appends notes, compiles the call and submits it with the dtpSch time.
    ''' </summary>
    Private Sub menu_Schedule_Call(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'This will launch a call and set it up to be added later at a user specified date/time.

        If MessageBox.Show("Are you sure you want to schedule this call?", "Schedule Call", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Any exception from here on goes to Local_Report_Error instead of escaping the handler.
        Try

            'We only require 2 things... Name and Phone
            '**UPDATE 06/19/08 - Also Task
            If Check_Requirements() = False Then
                Exit Sub
            End If

            'Lockdown.
            If Server_ShuttingDown Then
                MsgBox("This call will not be sent to the server because the server has been LOCKED.  Possibly because the server has been rebooted, exiting and logging back in will allow you to add calls in again." & vbNewLine & vbNewLine & vbNewLine & "NOTE: Exiting the program will lose this calls information.", MsgBoxStyle.Critical, "Server LOCKED")
                Exit Sub
            End If

            'This will check for additional problems such as's SE of a block being used when the SE is close.
            'Exit the sub or function is something pops up.
            If Other__Check_Before_Add() = False Then Exit Sub

            ' Needed because Locs.Location(Selected_Location) is read below for the ID and the
            ' screen snapshot.
            If Selected_Location = 0 Then Exit Sub

            'First we need to fill in the Screen_Detail.New_Call_Info info.
            Screen_Detail.New_Call_Info = Other__Get_Screen(Selected_Location)

            'No more negative PU Lengths!
            If Screen_Detail.New_Call_Info.Dispatched_By_Length < 0 Then Screen_Detail.New_Call_Info.Dispatched_By_Length = 0

            '**FORCE HERE... No Task Null values may go through!
            If Screen_Detail.New_Call_Info.Task = "" Then
                ' The task is checked on the snapshot from Other__Get_Screen, after the snapshot
                ' has been taken.
                MsgBox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
                Exit Sub
            End If

            '**UPDATE FOR KEY's
            If Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Interior") = -1 And Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Trunk") = -1 Then
                ' The key note is added only when the notes don't already hold K/Interior or
                ' K/Trunk, so it isn't added twice. For example, a label of "Trunk" appends "
                ' K/Trunk".
                If lblKeyLocation.Text <> "" Then
                    Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " K/" & lblKeyLocation.Text
                End If
            End If

            ' The ElseIf chain adds at most one billing note, and COD takes precedence over
            ' Show_Charge, which takes precedence over Send_Price. Show_Charge and Send_Price
            ' append the same text.
            If Screen_Detail.New_Call_Info.RCName <> "" And Selected_Account > 0 Then
                If Acc.Accounts(Selected_Account).COD Then
                    'Customer is COD
                    Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " /Must collect payment from customer, Customer is on COD "

                ElseIf Acc.Accounts(Selected_Account).Show_Charge Then
                    'Show Charge amount
                    Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted

                ElseIf Acc.Accounts(Selected_Account).Send_Price Then
                    'Show Price Quote
                    Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted

                End If
            End If

            'Update for SVP
            If Selected_SVP <> 0 Then
                ' Selected_SVP indexes the SVP array filled by Load_Location_Data.
                Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " /SVP+" & SVP(Selected_SVP).Amt & " "
            End If

            '**UPDATE FOR 411/Zone
            If cb411.Checked Then Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " /411:Call"
            ' A zone is added only when the combo is visible and holds a real choice, not blank
            ' and not the "*Select*" placeholder.
            If cmbZone.Visible = True And cmbZone.Text <> "" And cmbZone.Text <> "*Select*" Then Screen_Detail.New_Call_Info.Extra_Notes = Screen_Detail.New_Call_Info.Extra_Notes & " Zone: " & cmbZone.Text

            ' The call info is compiled to a string first, and then Fit_For_SQL is applied to the
            ' whole string.
            Dim sCall As String = Fit_For_SQL(CallInfo_Compile_New(Screen_Detail.New_Call_Info))
            Dim bCheck As Boolean = False

            ' IP_Active_Now picks which of two service endpoints gets the call. Any other value
            ' leaves bCheck False, so the connection warning is shown.
            Select Case IP_Active_Now
                Case 0
                    bCheck = My.WebServices.Pulsar_Call_Screen_com_alsaVan_Service1.pulsar_LS_Scheduled_New(Locs.Location(Selected_Location).ID_Num, "YOUR_SERVICE_KEY", sCall, dtpSch.Value)

                Case 1
                    bCheck = My.WebServices.Pulsar_Call_Screen_com_alsaVan_B_Service1.pulsar_LS_Scheduled_New(Locs.Location(Selected_Location).ID_Num, "YOUR_SERVICE_KEY", sCall, dtpSch.Value)

            End Select


            ' On success the form is disposed. On failure the form stays open with its data, so
            ' the user can retry.
            If bCheck = True Then
                Let_This_Close = True
                Dispose()
            Else
                MessageBox.Show("Pulsar could not submit the call because of your internet connection.  Please try again.", "Add Call", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            Local_Report_Error(ex, "Call Screen", "Schedule Call")
        End Try

    End Sub

    ''' <summary>
    ''' Fills the call fields from the account chosen in the common-location list. It then resolves
    ''' the location and area, first by name and again by Loc_ID, and calls Area_Selected only if
    ''' both lookups succeed.
    ''' </summary>
    Private Sub lvCommonLocList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCommonLocList.DoubleClick

        Dim X As Integer
        Dim Y As Integer
        Dim Z As Integer
        Dim account As strucAccounts
        ' A refers to the same array object as Acc.Accounts, not a copy.
        Dim A As strucAccounts() = Acc.Accounts

        If lvCommonLocList.SelectedItems.Count = 0 Then Exit Sub

        '**UPDATE 01/08/08 Callback now will update automatically StickyCallBack only Locs.
        '**UPDATE 01/08/08 Location name will also update this event (incase they are not adeed based on it. "Searchables)
        account = A(Val(lvCommonLocList.SelectedItems(0).SubItems(3).Text))

        '**UPDATE 01/09/08 Update the Callback if it is empty else do not update.
        If account.Business_CB <> "" AndAlso txtCallBack.Text.Trim = "" Then txtCallBack.Text = account.Business_CB

        ' Address is overwritten only by a non-empty value. The callback above is filled only when
        ' its box is blank.
        If account.Address <> "" Then txtAddress.Text = account.Address

        If account.Area <> "" Then
            For X = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(X).Loc_Name = account.Location Then
                    For Y = 0 To Locs.Area.Count - 1
                        ' An area must match both the account's area name and the location index X
                        ' found by name.
                        If Locs.Area(Y).Area_Name = account.Area And Locs.Area(Y).Location_Pointer = X Then
                            Selected_Area = Y
                            Selected_Location = X
                            txtArea.Text = account.Area
                            txtBusiness.Text = account.Business
                            Refresh__CommonLocation()
                            Refresh__Screen()
                            ' Jumps past the Exit For, so a match skips the remaining searching in
                            ' both loops.
                            GoTo ContinueHere
                        End If
                    Next
                    ' If the location name matched but no area did, the search stops here instead
                    ' of trying later locations.
                    Exit For
                End If
            Next
        End If

ContinueHere:

        'Cross Streets
        If account.Cross_Street <> "" Then

            '**UPDATE... Needs to check if it has a cross street with a & in it.
            If account.Cross_Street.IndexOf("&") > -1 Then

                ' Splits at the first "&", so "Main & 5th" gives "Main" and "5th" after trimming.
                txtCross1.Text = account.Cross_Street.Substring(0, account.Cross_Street.IndexOf("&")).Trim
                txtCross2.Text = account.Cross_Street.Substring(account.Cross_Street.IndexOf("&") + 1).Trim

            Else

                txtCross1.Text = account.Cross_Street
                txtCross2.Text = ""

            End If

        End If

        ' Selected_Location is set again by Loc_ID, which overrides any value set by the name
        ' search above.
        For Z = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(Z).ID_Num = account.Loc_ID Then
                Selected_Location = Z
                Exit For
            End If
        Next

        ' When a For loop ends without Exit For, Z sits one past the upper bound. With 3 locations
        ' and no match, Z is 4, which is greater than 3, so the handler exits without selecting an
        ' area.
        If Z > Locs.Location.GetUpperBound(0) Then Exit Sub

        For Z = 0 To Locs.Area.Count - 1
            If Locs.Area(Z).Location_Pointer = Selected_Location And Locs.Area(Z).Area_Name = account.Area Then
                Selected_Area = Z
                Exit For
            End If
        Next

        ' The same rule applies here: with no matching area, Z equals Locs.Area.Count and the
        ' handler stops before Area_Selected.
        If Z > Locs.Area.Count - 1 Then Exit Sub

        Area_Selected(False)

    End Sub

#Region "Fax"

    ''' <summary>
    ''' Stores the look-back in minutes (default 30) for the worker thread and clears the list. It
    ''' also disables the refresh button, which fax__Fax_Pull__Finished re-enables.
    ''' </summary>
    Private Sub fax__Fax_Pull(Optional ByVal iLength As Integer = 30)
        Fax_Langth = iLength
        lvFaxes.Items.Clear()
        buttFax_Refresh.Enabled = False
        Dim NThread As New Thread(AddressOf Me.fax__Fax_Pull__Thread)
        NThread.Start()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It fetches faxes for the look-back window into Fax_List, then
    ''' always reaches Pull_Finished so the UI side runs.
    ''' </summary>
    Private Sub fax__Fax_Pull__Thread()

        Dim Temp As String
        Dim Temp2 As String
        Dim dAdj As Integer = Fax_Langth
        Dim X As Integer

        'Get the Old Fax Pic (OFP) and the Comptuer Generated (CGF) pics.
        Dim Faxes As com.Dormetix.strucFax()
        Temp = ""
        For X = 1 To Locs.Location.GetUpperBound(0) - 1
            Temp = Temp & "(Loc_ID = " & Locs.Location(X).ID_Num & ") OR "
        Next
        Temp = Temp & "(Loc_ID = " & Locs.Location(X).ID_Num & ")"

        ' A length of 0, which is also what non-numeric or cancelled input becomes after Val,
        ' skips the service call. It only makes sure Fax_List exists, so Finished can read its
        ' bounds and show whatever list is kept.
        If dAdj = 0 Then
            If Fax_List Is Nothing Then ReDim Fax_List(0)
            GoTo Pull_Finished
        End If
        ' Caps the look-back at 1000 minutes, then adds Time_Zone hours as minutes and negates the
        ' total. For example, 30 minutes with Time_Zone 3 gives 30 + 180 = 210, which becomes
        ' -210.
        If dAdj > 1000 Then dAdj = 1000
        dAdj = dAdj + (My_Settings.Time_Zone * 60)
        dAdj = dAdj * -1

        Temp2 = ""
        Try
            Faxes = My.WebServices.Pulsar_Call_Screen_com_Dormetix_Service1.Grab_Faxes__Length("555", Now, Now, dAdj)

            ' Fax_List is sized to match the returned array, which replaces any earlier list.
            ReDim Fax_List(Faxes.GetUpperBound(0))
            ' Both arrays start at 1, so element 0 of Faxes is never copied and Fax_List(0) stays
            ' empty.
            For X = 1 To Faxes.GetUpperBound(0)
                With Fax_List(X)
                    .Fax_Img = ConvertByteArrayToImage(Faxes(X).bPic)
                    .Arrived = Faxes(X).Arrived
                    ' Arrival times are shifted forward by Time_Zone hours. Refresh__Clocks uses
                    ' the same setting to adjust the current time.
                    .Arrived = .Arrived.AddHours(My_Settings.Time_Zone)
                    .Auto_ID = Faxes(X).Auto_ID
                    .Cus_Name = Faxes(X).Account_Name
                    .Confirmed_PO = Faxes(X).Confirmed_ID
                End With
            Next
        Catch
            ' Any exception in the fetch or the copy is reported as missing access. Fax_List may
            ' then hold the previous list or a partly filled one.
            MsgBox("You do not have access to faxes.", MsgBoxStyle.OkOnly, "NO Access")
        End Try

Pull_Finished:
        Try
            ' Controls may only be touched on the UI thread, so Finished is marshalled there.
            ' Exceptions, such as the form being disposed while the thread ran, are swallowed.
            Me.Invoke(New MethodInvoker(AddressOf fax__Fax_Pull__Finished))
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds one row per fax from index 1 upward. The columns are arrival as month/day plus time,
    ''' customer name, the Fax_List index, and the confirmed PO.
    ''' </summary>
    Private Sub fax__Fax_Pull__Finished()

        lvFaxes.BeginUpdate()

        Dim LV As System.Windows.Forms.ListViewItem
        Dim Temp As String = ""
        Dim Temp2 As String = ""

        Dim X As Integer

        '**UPDATE... Low to High
        For X = 1 To Fax_List.GetUpperBound(0)
            LV = New ListViewItem(Fax_List(X).Arrived.Month & "/" & Fax_List(X).Arrived.Day & " " & Fax_List(X).Arrived.ToShortTimeString)
            LV.SubItems.Add(Fax_List(X).Cus_Name)

            '***Update... Only want names from Fax_1
            Fax_List(X).Cus_Name = ""

            ' This subitem is the Fax_List index that the selection and Auto Fill handlers read
            ' back.
            LV.SubItems.Add(X)
            LV.SubItems.Add(Fax_List(X).Confirmed_PO)

            'Reset the YELLOW LAB
            Temp = Fax_List(X).Confirmed_PO
            If Temp <> "" Then

                ' Normalizes a 14-character PO by inserting "0" before its last character, then
                ' removing dashes and spaces and upper-casing. For example, "ab-cd-ef-gh-12"
                ' becomes "ab-cd-ef-gh-102" and then "ABCDEFGH102".
                If Temp.Length = 14 Then
                    Temp = Temp.Substring(0, Temp.Length - 1) & "0" & Temp.Substring(Temp.Length - 1, 1)
                End If
                Temp = Temp.Replace("-", "")
                Temp = Temp.Replace(" ", "")
                Temp = Temp.ToUpper

                ' A normalized PO equal to Temp2 turns the row yellow.
                If Temp2 = Temp Then
                    LV.BackColor = Color.Yellow
                End If

            End If

            ' Account_PO goes through the same normalization and comparison, so either PO can
            ' highlight the row.
            Temp = Fax_List(X).Account_PO
            If Temp <> "" Then

                If Temp.Length = 14 Then
                    Temp = Temp.Substring(0, Temp.Length - 1) & "0" & Temp.Substring(Temp.Length - 1, 1)
                End If
                Temp = Temp.Replace("-", "")
                Temp = Temp.Replace(" ", "")
                Temp = Temp.ToUpper

                If Temp2 = Temp Then
                    LV.BackColor = Color.Yellow
                End If

            End If

            lvFaxes.Items.Add(LV)
        Next

        lvFaxes.EndUpdate()
        lvFaxes.Refresh()

        ' Re-enabled only after the list is filled, which blocks a second pull while one is in
        ' progress.
        buttFax_Refresh.Enabled = True

    End Sub

    Private Sub lvFaxes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFaxes.SelectedIndexChanged

        If lvFaxes.SelectedItems.Count = 0 Then Exit Sub

        ' Rows always hold an index of 1 or more, and the check keeps an unparsable value from
        ' reaching Fax_List.
        If Val(lvFaxes.SelectedItems(0).SubItems(2).Text) > 0 Then
            pbFaxes.Image = Fax_List(Val(lvFaxes.SelectedItems(0).SubItems(2).Text)).Fax_Img
            buttAuto_Fill.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Wraps the bytes in a MemoryStream and decodes them with embedded colour management. The
    ''' stream is left open because the decoded Image needs its source stream for as long as the
    ''' image is in use.
    ''' </summary>
    Private Function ConvertByteArrayToImage(ByVal myByteArray() As Byte) As System.Drawing.Image
        Dim m As New IO.MemoryStream(myByteArray, 0, myByteArray.Length)
        Return Image.FromStream(m, True)
    End Function

    ''' <summary>
    ''' Only shows the fax panel. Fetching waits for the refresh button.
    ''' </summary>
    Private Sub buttGetFaxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttGetFaxes.MouseDown
        pFax_List.Visible = True
    End Sub

    ''' <summary>
    ''' Copies each non-empty field of the selected fax onto the call screen. Empty fields leave the
    ''' current text alone.
    ''' </summary>
    Private Sub buttAuto_Fill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAuto_Fill.Click

        If lvFaxes.SelectedItems.Count = 0 Then Exit Sub

        If Val(lvFaxes.SelectedItems(0).SubItems(2).Text) > 0 Then

            With Fax_List(Val(lvFaxes.SelectedItems(0).SubItems(2).Text))

                If .Account_Mem <> "" Then txtMem.Text = .Account_Mem

                If .Address <> "" Then txtAddress.Text = .Address

                If .Address_Cross <> "" Then txtCross1.Text = .Address_Cross

                If .CallBack <> "" Then txtCallBack.Text = .CallBack

                If .Cus_Name <> "" Then txtCusName.Text = .Cus_Name

                ' Extra info is appended to the existing text, while the other fields replace it.
                If .Extra_Info <> "" Then txtExtra.Text &= .Extra_Info

                'Car Stuff... Color, Year, Make, Model
                If .Veh_Color <> "" Then
                    cmbColor.Text = .Veh_Color
                End If

                If .Veh_Year <> "" Then
                    txtCarYear.Text = .Veh_Year
                End If

                If .Veh_Make <> "" Then
                    cmbMake.Text = .Veh_Make
                End If

                If .Veh_Model <> "" Then
                    cmbModel.Text = .Veh_Model
                End If

            End With

        End If

    End Sub

    Private Sub buttFax_Refresh_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttFax_Refresh.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click asks for the look-back in minutes. Val reads leading digits, so "45
            ' min" gives 45, and Cancel or text gives 0, which skips the fetch.
            Call fax__Fax_Pull(Val(InputBox("Enter how far back you want to look in minutes.  The longer back you search the longer it will take to show.", "Fax Lookup", 30)))
        Else
            Call fax__Fax_Pull(30)
        End If


    End Sub

    Private Sub buttFax_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttFax_Hide.Click
        pFax_List.Visible = False
    End Sub

#End Region

    ''' <summary>
    ''' When focus leaves the call ID box and the clipboard still holds that ID, the clipboard text
    ''' is replaced with a reminder. Clipboard errors, such as another process holding it, are
    ''' ignored.
    ''' </summary>
    Private Sub txtCallID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallID.Leave

        Try
            Dim sClip As String = Windows.Forms.Clipboard.GetText

            If sClip = txtCallID.Text Then
                Windows.Forms.Clipboard.SetText("Ask for the number!")
            End If
        Catch
        End Try

    End Sub

    Private Sub txtCusName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCusName.TextChanged

        ' The window caption follows the customer name as it is typed.
        Me.Text = txtCusName.Text

    End Sub

    Private Sub txtCallBack_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallBack.TextChanged

        ' Reacts only while the box has focus, so typed input counts but values set in code, such
        ' as the callback filled from an account, do not.
        If txtCallBack.Focused Then
            If (Services_Checked(7) Or Services_Checked(8)) And Locs.Location(Selected_Location).Loc_Name = "Knoxville" And Screen_Detail.CallType = CallTypes.New_Call Then Call Other__KnoxLockdown(False)
        End If

    End Sub

End Class
