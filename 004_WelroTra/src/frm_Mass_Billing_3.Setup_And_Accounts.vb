' Sets up the mass-billing form's grids and pickers, takes in profile and account text from a load
' sequence, and fills the summary grids once every load section has reported in. Setup_Screen
' defines the columns of each grid and fills the location, year and month pickers.
' Unload__Profiles and Unload__Accounts parse incoming strings into My_Profile_List and
' My_Accounts, and each decrements Sections_Complete; whichever brings it to zero calls
' Load_Finished, which refreshes the grids and enables the tabs. Refresh_Simple joins locations,
' master accounts, billing accounts and per-location totals into one row per shown location, plus
' one row per Paddy host. Clicking a call-type row moves it between the available and selected
' grids.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Billing
Imports WelroTra.PRIRELOR.Location

Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

#Region "   Setup Screen"
    ''' <summary>
    ''' Defines every grid's columns and fills the static pickers. It must run before any Refresh_
    ''' routine or Setup_Screen__Add_Call_Type, because those address cells by the column keys
    ''' created here.
    ''' </summary>
    Private Sub Setup_Screen()
        Dim iOption As Integer
        Dim l As ListViewItem

        '   Populate LvKeys
        For Each Loc As Location__Detail In Locations.Loc_List
            ' Each lvKeys item shows the full location name, and subitem 1 holds Loc.ID_String,
            ' which Show_Account reads back to decide which boxes to check.
            l = New ListViewItem
            l.Text = Loc.Loc_Name__Full
            l.SubItems.Add(Loc.ID_String)
            lvKeys.Items.Add(l)
        Next

        '   Year
        For iOption = DateTime.Now.AddYears(-30).Year To DateTime.Now.AddYears(2).Year
            cmbYear.Items.Add(iOption)
        Next
        cmbYear.Text = DateTime.Now.Year

        '   Month
        For iOption = 1 To 12
            ' Items read like "3) March", so the month number is the leading part of the item
            ' text.
            cmbMonth.Items.Add(iOption & ") " & MonthName(iOption))
        Next

        For Each Loc As Loc_Detail In Loc_Totals
            ' Grows each total's Amounts array to upper bound 1000 (1001 slots) while keeping
            ' existing values, and zeroes Seconds.
            ReDim Preserve Loc.Amounts(1000)
            Loc.Seconds = 0
        Next

        '   Setup Profile Screen
        Dim gxSub__Grid As New GridEXTable
        Dim gxColG_Sub As GridEXColumnSet
        Dim gxCol As GridEXColumn

        ' Column-set layout stacks six physical rows inside one grid row, one for each profile
        ' slot. Add takes the column, row, column index, row span and column span.
        gxSub__Grid.CellLayoutMode = CellLayoutMode.UseColumnSets
        gxSub__Grid.ColumnSetRowCount = 6
        gxColG_Sub = gxSub__Grid.ColumnSets.Add
        gxColG_Sub.Caption = "Location Pricing Profiles"
        gxColG_Sub.Width = 400
        gxColG_Sub.ColumnCount = 9

        gxCol = New GridEXColumn("Account Name")
        gxCol.Width = 10
        gxSub__Grid.Columns.Add(gxCol)
        ' Account Name spans all six rows of column 0. Billing Preference takes rows 0–1 and Notes
        ' takes rows 2–5 of column 1, and Location spans column 2.
        gxColG_Sub.Add(gxCol, 0, 0, 6, 1)

        gxCol = New GridEXColumn("Billing Preference")
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 1, 2, 1)

        gxCol = New GridEXColumn("Notes")
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 2, 1, 4, 1)

        gxCol = New GridEXColumn("Location")
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 2, 6, 1)

        '   Profile 1
        gxCol = New GridEXColumn("Profile 1")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        ' Columns 3 to 6 hold Profile, Rate, Total and Owe, and the N in each key is placed at row
        ' N-1. That way slot 3's profile, rate, total and owe line up on the same physical row.
        gxColG_Sub.Add(gxCol, 0, 3)

        '   Profile 2
        gxCol = New GridEXColumn("Profile 2")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 1, 3)

        '   Profile 3
        gxCol = New GridEXColumn("Profile 3")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 2, 3)

        '   Profile 4
        gxCol = New GridEXColumn("Profile 4")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 3, 3)

        '   Profile 5
        gxCol = New GridEXColumn("Profile 5")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 4, 3)

        '   Profile 6
        gxCol = New GridEXColumn("Profile 6")
        gxCol.Caption = "Profile"
        gxCol.Width = 120
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 5, 3)


        '   Rate 1
        gxCol = New GridEXColumn("Rate 1")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 4)

        '   Rate 2
        gxCol = New GridEXColumn("Rate 2")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 1, 4)

        '   Rate 3
        gxCol = New GridEXColumn("Rate 3")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 2, 4)

        '   Rate 4
        gxCol = New GridEXColumn("Rate 4")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 3, 4)

        '   Rate 5
        gxCol = New GridEXColumn("Rate 5")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 4, 4)

        '   Rate 6
        gxCol = New GridEXColumn("Rate 6")
        gxCol.Caption = "Rate"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 5, 4)

        '   Total 1
        gxCol = New GridEXColumn("Total 1")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 5)

        '   Total 2
        gxCol = New GridEXColumn("Total 2")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 1, 5)

        '   Total 3
        gxCol = New GridEXColumn("Total 3")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 2, 5)

        '   Total 4
        gxCol = New GridEXColumn("Total 4")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 3, 5)

        '   Total 5
        gxCol = New GridEXColumn("Total 5")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 4, 5)

        '   Total 6
        gxCol = New GridEXColumn("Total 6")
        gxCol.Caption = "Total"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 5, 5)

        '   Owe 1
        gxCol = New GridEXColumn("Owe 1")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 6)

        '   Owe 2
        gxCol = New GridEXColumn("Owe 2")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 1, 6)

        '   Owe 3
        gxCol = New GridEXColumn("Owe 3")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 2, 6)

        '   Owe 4
        gxCol = New GridEXColumn("Owe 4")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 3, 6)

        '   Owe 5
        gxCol = New GridEXColumn("Owe 5")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 4, 6)

        '   Owe 6
        gxCol = New GridEXColumn("Owe 6")
        gxCol.Caption = "Owe"
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 5, 6)

        '   Final
        gxCol = New GridEXColumn("Grand Total")
        gxCol.Width = 120
        gxCol.WordWrap = True
        gxSub__Grid.Columns.Add(gxCol)
        ' Grand Total and Other Breakdown each span all six rows, in columns 7 and 8, closing the
        ' nine-column set.
        gxColG_Sub.Add(gxCol, 0, 7, 6, 1)



        gxCol = New GridEXColumn("Other Breakdown")
        gxCol.Width = 820
        gxCol.WordWrap = True
        gxSub__Grid.Columns.Add(gxCol)
        gxColG_Sub.Add(gxCol, 0, 8, 6, 1)


        '   GX Profiles
        gxProfiles.RootTable = New GridEXTable
        gxCol = New GridEXColumn("Profile")
        gxProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Rate")
        gxProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("ID")
        gxCol.Visible = False
        gxProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("PID")
        gxCol.Visible = False
        gxProfiles.RootTable.Columns.Add(gxCol)

        gxProfiles.RootTable.SortKeys.Add("Profile")

        '   GX Profiles - Simple
        gxSProfiles.RootTable = New GridEXTable
        gxCol = New GridEXColumn("Location")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 1")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 2")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 3")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 4")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 5")
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("Profile 6")
        gxSProfiles.RootTable.Columns.Add(gxCol)

        gxCol = New GridEXColumn("P1")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("P2")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("P3")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("P4")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("P5")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)
        gxCol = New GridEXColumn("P6")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)

        gxCol = New GridEXColumn("ID")
        gxCol.Visible = False
        gxSProfiles.RootTable.Columns.Add(gxCol)

        gxSProfiles.RootTable.SortKeys.Add("Location")

        '   Setup Billing


        gxCats_Avail.RootTable = New GridEXTable
        gxCats_Selected.RootTable = New GridEXTable

        gxCol = New GridEXColumn("Type of Call")
        gxCol.Width = 180
        gxCats_Avail.RootTable.Columns.Add(gxCol)

        gxCol = New GridEXColumn("CallType")
        gxCol.Visible = False
        gxCats_Avail.RootTable.Columns.Add(gxCol)

        gxCats_Avail.RootTable.SortKeys.Add("Type of Call")

        gxCol = New GridEXColumn("Type of Call")
        gxCol.Width = 180
        gxCats_Selected.RootTable.Columns.Add(gxCol)

        gxCol = New GridEXColumn("CallType")
        gxCol.Visible = False
        gxCats_Selected.RootTable.Columns.Add(gxCol)

        gxCats_Selected.RootTable.SortKeys.Add("Type of Call")

        '   Profiles
        Show_Profile__SetCats()

        '   GX Simple Setup
        gxSimple.RootTable = New GridEXTable
        ' These flags are set on the grid control itself, so they survive when
        ' Setup_Screen__gxSimple gives it a fresh root table.
        gxSimple.AllowChildTableGroups = True
        gxSimple.Hierarchical = True

        Setup_Screen__gxSimple()
    End Sub
    ''' <summary>
    ''' Builds the summary grid schema that Refresh_Simple fills. Account ID and Loc ID are hidden,
    ''' and rows sort by master account, then location.
    ''' </summary>
    Private Sub Setup_Screen__gxSimple()

        gxSimple.RootTable = New GridEXTable
        gxSimple.RootTable.Columns.Add("Master Account")
        gxSimple.RootTable.Columns.Add("Location")
        gxSimple.RootTable.Columns.Add("Billing Type")
        gxSimple.RootTable.Columns.Add("Status")
        gxSimple.RootTable.Columns.Add("EDUs")
        gxSimple.RootTable.Columns.Add("Inputs")
        gxSimple.RootTable.Columns.Add("Self Dispatch")
        gxSimple.RootTable.Columns.Add("Paddy")
        gxSimple.RootTable.Columns.Add("SMS")
        gxSimple.RootTable.Columns.Add("Rate")
        gxSimple.RootTable.Columns.Add("Owed")
        gxSimple.RootTable.Columns.Add("Contact Name")
        gxSimple.RootTable.Columns.Add("Contact Number")
        gxSimple.RootTable.Columns.Add("Contact Email")
        gxSimple.RootTable.Columns.Add("Notes")
        gxSimple.RootTable.Columns.Add("Account ID").Visible = False
        gxSimple.RootTable.Columns.Add("Loc ID").Visible = False

        gxSimple.RootTable.SortKeys.Add("Master Account")
        gxSimple.RootTable.SortKeys.Add("Location")
    End Sub

    ''' <summary>
    ''' Adds one call-type row to gx. gx must be one of the two category grids, since only they have
    ''' the "Type of Call" and "CallType" columns.
    ''' </summary>
    Private Sub Setup_Screen__Add_Call_Type(ByVal iValue As Integer, ByVal sTitle As String, ByRef gx As GridEX)
        Dim gxRow As GridEXRow = gx.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Type of Call").Value = sTitle
        gxRow.Cells("CallType").Value = iValue
        gxRow.EndEdit()
    End Sub

    Private Sub Unload__Profiles(ByVal sProfiles As String)
        Try
            '   Unload Locations
            My_Profile_List.Clear()

            Dim Profile As Profile__Detail
            While Not String.IsNullOrEmpty(sProfiles)
                Profile = New Profile__Detail
                Profile.DeCompile(sProfiles)
                My_Profile_List.Add(Profile)
            End While
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Unload Profiles", FILE_TAG, False)
        End Try

        ' Runs whether or not parsing failed. Sections_Complete counts outstanding load sections,
        ' so only the last section to report calls Load_Finished. For example, starting from 2,
        ' the first arrival leaves 1 and the second reaches 0 and finishes the load.
        Sections_Complete -= 1
        If Sections_Complete <= 0 Then
            Load_Finished()
        End If
    End Sub
    Private Sub Unload__Loc_800s(ByVal Location_800 As String)

    End Sub
    ''' <summary>
    ''' Parses the account text, refills the account picker, and collects the distinct billing
    ''' preferences of all master accounts before counting this load section as done.
    ''' </summary>
    Private Sub Unload__Accounts(ByVal sAccounts As String)
        '   Add Accounts
        Dim Account As Billing.Billing_Account__Detail

        Try
            ' Every LF character becomes a CR LF pair before the text is parsed.
            sAccounts = sAccounts.Replace(Chr(10), vbCr & vbLf)

            ' BAccounts_Arrived appends to My_Accounts, and Refresh_Accounts must follow so that
            ' cmbAccount shows the new entries.
            BAccounts_Arrived(sAccounts)

            Refresh_Accounts()
            '   Expand Billing Type
            For Each MA In Master_Account.MA_Mgr.Master_Accounts
                Account = get_Account_Setting__and_Create(MA.AutoNum, MA.Title)
                ' Only non-empty preferences that are not already present are added, so
                ' Billing_Types stays free of duplicates. Sorting afterwards keeps it
                ' alphabetical.
                If Not String.IsNullOrEmpty(Account.Billing_Pref) Then
                    If Billing_Types.Contains(Account.Billing_Pref) = False Then
                        Billing_Types.Add(Account.Billing_Pref)
                    End If
                End If
            Next
            Billing_Types.Sort()
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Unload Accounts", FILE_TAG, True)
        End Try

        '   All Finished
        Sections_Complete -= 1
        If Sections_Complete <= 0 Then
            Load_Finished()
        End If


    End Sub
    Private Sub Load_Update()
        ' iProgress has to stay within pbProgress's Minimum–Maximum range, or the ProgressBar
        ' throws ArgumentOutOfRangeException.
        pbProgress.Value = iProgress
    End Sub
    ''' <summary>
    ''' Runs once the section count reaches zero. It fills all summary grids from the parsed data
    ''' and only then enables TabControl1, so the tabs stay unusable while loading.
    ''' </summary>
    Private Sub Load_Finished()

        Refresh_Simple()
        Refresh_All()
        Refresh_Profiles()
        Refresh_Loc_Profiles()

        lblStatus.Text = "Ready"
        pbProgress.Visible = False
        TabControl1.Enabled = True

    End Sub
    ''' <summary>
    ''' Rebuilds gxSProfiles with exactly one row per location. The row is filled from the first
    ''' matching record in the Call_Types text of the profile titled "11", or holds only name and ID
    ''' if no record matches.
    ''' </summary>
    Private Sub Refresh_Loc_Profiles()

        gxSProfiles.ClearItems()

        Dim Row As GridEXRow
        Dim sProfiles As String = ""
        For Each Profile In My_Profile_List
            ' Only the first profile titled "11" is used. If none exists, sProfiles stays empty
            ' and every location gets a bare row.
            If Profile.Title = "11" Then
                '   Profile 11 are call types
                sProfiles = Profile.Call_Types
                Exit For
            End If
        Next


        Dim EDUs As Single
        Dim sRate As String
        Dim Profiles(6) As Int64
        Dim sProfile(6) As String

        For Each Loc As Location__Detail In Locations.Loc_List
            ' Each location scans its own copy of the text, since the loop consumes sRate as it
            ' goes.
            sRate = sProfiles

            Do Until sRate = ""
                '   EDUs
                sProfile(0) = Cut(sRate, "yq8Hfx")
                EDUs = Cut(sProfile(0), "oo45Pf")

                '   Profiles
                For Profile = 1 To 6
                    Profiles(Profile) = sLong(Cut(sProfile(0), "oo45Pf"))
                    sProfile(Profile) = ""
                    ' An AutoNum of 0 means the slot is empty, so its title stays "". A non-zero
                    ' AutoNum with no matching profile also leaves the title blank.
                    If Profiles(Profile) Then
                        For Each objProfile__Detail In My_Profile_List
                            If objProfile__Detail.AutoNum = Profiles(Profile) Then
                                sProfile(Profile) = objProfile__Detail.Title
                                Exit For
                            End If
                        Next
                    End If
                Next

                '   Load it!
                If Loc.ID_Num = EDUs Then
                    Row = gxSProfiles.AddItem
                    Row.BeginEdit()
                    Row.Cells("Location").Value = Loc.Loc_Name__Full
                    Row.Cells("ID").Value = Loc.ID_String
                    For Profile = 1 To 6
                        Row.Cells("P" & Profile).Value = Profiles(Profile)
                        Row.Cells("Profile " & Profile).Value = sProfile(Profile)
                    Next
                    Row.EndEdit()
                    ' Jumps past the bare-row fallback, so a matched location is not added twice.
                    ' Later records for the same location are ignored.
                    GoTo Loc_Finished
                End If
            Loop

            ' No record matched this location, so it still gets a row, with blank profile slots.
            Row = gxSProfiles.AddItem
            Row.BeginEdit()
            Row.Cells("Location").Value = Loc.Loc_Name__Full
            Row.Cells("ID").Value = Loc.ID_String
            Row.EndEdit()
Loc_Finished:
        Next

    End Sub

#End Region

#Region "   Simple"
    Public Sub BAccounts_Arrived(ByVal sData As String)
        Dim Account As Billing.Billing_Account__Detail
        While Not String.IsNullOrEmpty(sData)
            Account = New Billing.Billing_Account__Detail
            Account.DeCompile(sData)
            My_Accounts.Add(Account)
        End While
    End Sub
    Private Sub Refresh_Accounts()
        cmbAccount.Items.Clear()
        For Each BAcc In My_Accounts
            ' Each item shows the account name and carries the account ID as its value.
            Dim UIComboBoxItem As New Janus.Windows.EditControls.UIComboBoxItem(BAcc.Name, BAcc.ID)
            cmbAccount.Items.Add(UIComboBoxItem)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the summary grid and recomputes Total_Count and Total_Owed from scratch. Locations
    ''' without a master account, or without any billing account, are left out.
    ''' </summary>
    Private Sub Refresh_Simple()
        gxSimple.ClearItems()
        Total_Count = 0
        Total_Owed = 0

        Dim Billing_Account As Billing.Billing_Account__Detail
        Dim Loc_Total As Loc_Detail
        For Each Loc As Location__Detail In Locations.Loc_List
            Dim MA As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Loc.MA_ID)
            If IsNothing(MA) Then
                Continue For
            End If

            '   Load it!
            Billing_Account = get_Account_Setting_By_LocMA_ID(Loc.Loc_ID)
            If IsNothing(Billing_Account) Then
                ' Falls back from the per-location lookup to the master account's own setting,
                ' creating it through get_Account_Setting__and_Create if needed.
                Billing_Account = get_Account_Setting__and_Create(MA.AutoNum, MA.Title)
                If IsNothing(Billing_Account) Then
                    Continue For
                End If
            End If

            ' The exact text "View:  Active" (two spaces) switches on the filter. This check comes
            ' after the account lookup, so a hidden location can still reach
            ' get_Account_Setting__and_Create.
            If tsbuttView_Junk.Text = "View:  Active" AndAlso Loc.Status <> "Active" Then
                '   Hide Non-Active Locations
                Continue For
            End If

            Loc_Total = get_Loc_Total(Loc.Loc_ID)
            ' The running totals count only self-dispatch charges. The row's Owed value below also
            ' adds 0.01 per SMS, and Paddy rows add nothing. For example, 40 dispatches at 2.50
            ' plus 300 SMS show 103.00 owed but add only 100.00 to Total_Owed.
            Total_Count += Loc_Total.Self_Dispatch_Count
            Total_Owed += (Loc_Total.Self_Dispatch_Count * Billing_Account.Self_Dispatch_Rate)

            Dim g As GridEXRow = gxSimple.AddItem
            g.BeginEdit()
            g.Cells("Master Account").Value = Master_Account.MA_Mgr.Get_MA__Title__By_Loc_ID(Loc.Loc_ID)
            g.Cells("Location").Value = Loc.Loc_Name__Full
            g.Cells("Status").Value = Loc.Status
            g.Cells("Billing Type").Value = Billing_Account.Billing_Pref
            g.Cells("EDUs").Value = Currency.Empty_Or_Int(Loc_Total.EDU_Count)
            g.Cells("Inputs").Value = Currency.Empty_Or_Int(Loc_Total.Input_Count)
            g.Cells("Self Dispatch").Value = Currency.Empty_Or_Int(Loc_Total.Self_Dispatch_Count)
            g.Cells("SMS").Value = Currency.Empty_Or_Int(Loc_Total.SMS_Count)
            g.Cells("Owed").Value = Currency.Empty_Or_Money(Loc_Total.Self_Dispatch_Count * Billing_Account.Self_Dispatch_Rate + (Loc_Total.SMS_Count * 0.01))
            g.Cells("Notes").Value = Billing_Account.Notes
            g.Cells("Contact Name").Value = Billing_Account.Contact_Name
            g.Cells("Contact Number").Value = Billing_Account.Contat_Number
            g.Cells("Contact Email").Value = Billing_Account.Contact_Email
            g.Cells("Account ID").Value = Billing_Account.ID
            g.Cells("Loc ID").Value = Loc.Loc_ID
            ' "c" formats the rate as currency in the current culture.
            g.Cells("Rate").Value = Billing_Account.Self_Dispatch_Rate.ToString("c")
            g.EndEdit()
        Next

        '   Paddy Add
        For Each Paddy In PADD_Hosts
            '   Load it!

            Dim g As GridEXRow = gxSimple.AddItem
            g.BeginEdit()
            g.Cells("Master Account").Value = Master_Account.MA_Mgr.Get_MA__Title__By_MA_ID(Paddy.MA_Host_ID)
            g.Cells("Location").Value = "Paddy AI"
            g.Cells("Status").Value = ""
            g.Cells("Billing Type").Value = ""
            g.Cells("EDUs").Value = ""
            g.Cells("Inputs").Value = ""
            g.Cells("Self Dispatch").Value = ""
            g.Cells("Owed").Value = CDec(Paddy.Total * Paddy.PRate).ToString("c")
            ' Lists the creation month and the next two months as trial months, then names the
            ' month three months after creation, with that month's year. For example, a host
            ' created in November lists Nov, Dec and Jan, and billing begins in February of the
            ' following year.
            g.Cells("Notes").Value = "Free Trial " & MonthName(Paddy.DT_Created.Month, True) & "," & MonthName(Paddy.DT_Created.AddMonths(1).Month, True) & "," & MonthName(Paddy.DT_Created.AddMonths(2).Month, True) & ".  Billing Begins for Jobs taken in " & MonthName(Paddy.DT_Created.AddMonths(3).Month) & " " & Paddy.DT_Created.AddMonths(3).Year
            g.Cells("Account ID").Value = ""
            g.Cells("Loc ID").Value = 0
            g.Cells("Paddy").Value = Paddy.Total
            g.Cells("Rate").Value = Paddy.PRate.ToString("c")
            g.Cells("Contact Name").Value = ""
            g.Cells("Contact Number").Value = ""
            g.Cells("Contact Email").Value = ""
            g.EndEdit()
        Next

        ' Sizes the columns once, after every location and Paddy row is in place.
        gxSimple.AutoSizeColumns()


    End Sub
#End Region

#Region "   All"
    ''' <summary>
    ''' Refills the account picker first, then the summary grid.
    ''' </summary>
    Private Sub Refresh_All()
        Refresh_Accounts()
        Refresh_Simple()
    End Sub
#End Region

#Region "   Billing"
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub gxAccounts_FormattingRow(sender As Object, e As RowLoadEventArgs)

    End Sub

    ''' <summary>
    ''' Loads the selected account into the edit fields and re-marks which lvKeys locations belong
    ''' to it. If no account is selected, the form is left untouched.
    ''' </summary>
    Private Sub Show_Account()
        If IsNothing(Selected_BAccount) = False Then
            txtName.Text = Selected_BAccount.Name
            txtAddress1.Text = Selected_BAccount.Address
            txtAccNotes.Text = Selected_BAccount.Notes
            txtBillingPref.Text = Selected_BAccount.Billing_Pref
            cmbSetting_SelfDispatch.SelectedItem = Selected_BAccount.Self_Dispatch
            ' Clears every check first, so only locations belonging to the current account stay
            ' checked.
            For Each l As ListViewItem In lvKeys.CheckedItems
                l.Checked = False
            Next
            For Each l As ListViewItem In lvKeys.Items
                ' Formats the item's ID to three integer digits and one decimal, then adds "*".
                ' For example, "12" becomes "012.0*" and "7.5" becomes "007.5*". The box is
                ' checked if LocMA_ID contains that text, and non-numeric text turns into
                ' "000.0*".
                If Selected_BAccount.LocMA_ID.IndexOf(Format(Val(l.SubItems(1).Text), "000.0") & "*") > -1 Then
                    l.Checked = True
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Also fires for the programmatic checks in Show_Account, so colors always follow the checked
    ''' state: green when checked, cyan when not.
    ''' </summary>
    Private Sub lvKeys_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvKeys.ItemChecked
        If e.Item.Checked Then
            e.Item.BackColor = Color.LightGreen
        Else
            e.Item.BackColor = Color.LightCyan
        End If
    End Sub


    ''' <summary>
    ''' A click moves the first selected call type from the available grid to the selected grid: the
    ''' cell texts are copied into a new row, then the original is deleted. Any other selected rows
    ''' stay where they are.
    ''' </summary>
    Private Sub gxCats_Avail_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles gxCats_Avail.MouseClick
        If gxCats_Avail.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim gxSelected As GridEXRow = gxCats_Avail.SelectedItems(0).GetRow
        Dim gxCopy As GridEXRow = gxCats_Selected.AddItem
        gxCopy.BeginEdit()
        gxCopy.Cells("CallType").Value = gxSelected.Cells("CallType").Text
        gxCopy.Cells("Type of Call").Value = gxSelected.Cells("Type of Call").Text
        gxCopy.EndEdit()
        gxSelected.Delete()
    End Sub
    Private Sub gxCats_Avail_MouseDoubleClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles gxCats_Avail.MouseDoubleClick


    End Sub
    ''' <summary>
    ''' Mirror of the handler above: moves the first selected call type back to the available grid.
    ''' </summary>
    Private Sub gxCats_Selected_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles gxCats_Selected.MouseClick
        If gxCats_Selected.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim gxSelected As GridEXRow = gxCats_Selected.SelectedItems(0).GetRow
        Dim gxCopy As GridEXRow = gxCats_Avail.AddItem
        gxCopy.BeginEdit()
        gxCopy.Cells("CallType").Value = gxSelected.Cells("CallType").Text
        gxCopy.Cells("Type of Call").Value = gxSelected.Cells("Type of Call").Text
        gxCopy.EndEdit()
        gxSelected.Delete()
    End Sub
    Private Sub gxCats_Selected_MouseDoubleClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles gxCats_Selected.MouseDoubleClick


    End Sub
#End Region

#Region "   Settings"
    ''' <summary>
    ''' Linear search of My_Accounts by ID. It returns the first match, or Nothing when no account
    ''' has that ID.
    ''' </summary>
    Private Function get_Account_Setting(ByVal Account_ID As String) As Billing_Account__Detail

        For Each Account In My_Accounts
            If Account.ID = Account_ID Then
                Return Account
            End If
        Next
        Return Nothing
    End Function

#End Region


End Class
