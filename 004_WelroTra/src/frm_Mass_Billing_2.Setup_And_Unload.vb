' Builds the mass billing form's grids and pickers, then turns delimited text payloads into the
' profile, per-location count and account arrays that those grids show. Setup_Screen defines the
' grids' columns up front, so later code that fills cells by column key needs it to have run
' first. Each Unload__ method parses one payload, logs any exception, and then decrements
' Sections_Complete outside its Try block, so a section that fails still counts as done. Whichever
' section brings the counter to zero or below triggers Load_Finished, which refreshes the grids
' from the shared arrays and enables the tabs.
Option Explicit On
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Data.SqlClient

Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

#Region " Setup/Loading INFO "
    ''' <summary>
    ''' Passed to every Logger.Record call below so logged exceptions name this form as their
    ''' source.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_Mass_Billing_2"

    Private Sub Setup_Screen()
        Dim i As Integer
        ' Empties the account array so BAccounts_Arrived can grow it from index 1. Slot 0 is never
        ' filled, and the upper bound equals the account count.
        ReDim My_Accounts(0)


        ' Location arrays are walked from index 1, so slot 0 is skipped. Each list item shows the
        ' name, and its subitem carries the ID string.
        For i = 1 To Locs.Location.GetUpperBound(0)
            Dim x As New ListViewItem
            x.Text = Locs.Location(i).Loc_Name
            x.SubItems.Add(Locs.Location(i).ID_String)
            lvKeys.Items.Add(x)
        Next


        ' The range is relative to the clock: thirty years back through two years ahead, which
        ' gives 33 entries. The current year is then preselected.
        For i = Now.AddYears(-30).Year To Now.AddYears(2).Year
            cmbYear.Items.Add(i)
        Next
        cmbYear.Text = Now.Year
        For i = 1 To 12
            ' Items read like "1) " followed by the month name, so the month number can be read
            ' from the leading digits of the text.
            cmbMonth.Items.Add(i & ") " & MonthName(i))
        Next

        For i = 1 To Loc_Totals.GetUpperBound(0)
            ' Gives each location's Amounts array indices 0 to 1000 (1001 slots). Preserve keeps
            ' any values already stored, while Seconds is reset to zero.
            ReDim Preserve Loc_Totals(i).Amounts(1000)
            Loc_Totals(i).Seconds = 0
        Next


        Dim sTable As GridEXTable
        Dim scol As GridEXColumn
        gxAccounts.AllowChildTableGroups = True
        gxAccounts.Hierarchical = True
        sTable = New GridEXTable
        ' Column sets lay out one account as a block of six rows by nine columns instead of a
        ' single flat row. The six rows match the six profile slots.
        sTable.CellLayoutMode = CellLayoutMode.UseColumnSets
        sTable.ColumnSetRowCount = 6
        Dim sGroup = sTable.ColumnSets.Add()
        sGroup.Caption = "Location Pricing Profiles"
        sGroup.Width = 400 'Sum up all the column widths
        sGroup.ColumnCount = 9

        scol = New GridEXColumn("Account Name")
        scol.Width = 10
        sTable.Columns.Add(scol)
        ' The arguments are column, row, column index, row span and column span. Account Name
        ' fills all six rows of column 0. Billing Preference and Notes share column 1 (rows 0–1
        ' and 2–5), and Location spans column 2.
        sGroup.Add(scol, 0, 0, 6, 1)

        scol = New GridEXColumn("Billing Preference")
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 1, 2, 1)

        scol = New GridEXColumn("Notes")
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 2, 1, 4, 1)

        scol = New GridEXColumn("Location")
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 2, 6, 1)

        ' Profile, Rate, Total and Owe each take one cell per profile slot. Slot n sits on row n−1
        ' of set columns 3 to 6, so one set row reads as a single profile's line.
        scol = New GridEXColumn("Profile 1")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 3)
        scol = New GridEXColumn("Profile 2")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 1, 3)
        scol = New GridEXColumn("Profile 3")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 2, 3)
        scol = New GridEXColumn("Profile 4")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 3, 3)
        scol = New GridEXColumn("Profile 5")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 4, 3)
        scol = New GridEXColumn("Profile 6")
        scol.Caption = "Profile"
        scol.Width = 120
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 5, 3)

        scol = New GridEXColumn("Rate 1")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 4)
        scol = New GridEXColumn("Rate 2")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 1, 4)
        scol = New GridEXColumn("Rate 3")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 2, 4)
        scol = New GridEXColumn("Rate 4")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 3, 4)
        scol = New GridEXColumn("Rate 5")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 4, 4)
        scol = New GridEXColumn("Rate 6")
        scol.Caption = "Rate"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 5, 4)

        scol = New GridEXColumn("Total 1")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 5)
        scol = New GridEXColumn("Total 2")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 1, 5)
        scol = New GridEXColumn("Total 3")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 2, 5)
        scol = New GridEXColumn("Total 4")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 3, 5)
        scol = New GridEXColumn("Total 5")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 4, 5)
        scol = New GridEXColumn("Total 6")
        scol.Caption = "Total"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 5, 5)

        scol = New GridEXColumn("Owe 1")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 6)
        scol = New GridEXColumn("Owe 2")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 1, 6)
        scol = New GridEXColumn("Owe 3")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 2, 6)
        scol = New GridEXColumn("Owe 4")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 3, 6)
        scol = New GridEXColumn("Owe 5")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 4, 6)
        scol = New GridEXColumn("Owe 6")
        scol.Caption = "Owe"
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 5, 6)
        ' Grand Total and Other Breakdown each span all six rows, in set columns 7 and 8. Word
        ' wrap lets longer text fill that tall cell.
        scol = New GridEXColumn("Grand Total")
        scol.Width = 120
        scol.WordWrap = True
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 7, 6, 1)
        scol = New GridEXColumn("Other Breakdown")
        scol.Width = 820
        scol.WordWrap = True
        sTable.Columns.Add(scol)
        sGroup.Add(scol, 0, 8, 6, 1)
        gxAccounts.RootTable = sTable


        gxAccounts.RootTable.SortKeys.Add("Account Name")


        gxDisputes.RootTable = New GridEXTable
        scol = New GridEXColumn("Location")
        gxDisputes.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Charged to Discount")
        scol.Width = 40
        gxDisputes.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Charged to Free")
        scol.Width = 40
        gxDisputes.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Discount to Free")
        scol.Width = 40
        gxDisputes.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Self Dispatched to Free")
        scol.Width = 40
        gxDisputes.RootTable.Columns.Add(scol)
        gxDisputes.RootTable.SortKeys.Add("Location")

        gxProfiles.RootTable = New GridEXTable
        scol = New GridEXColumn("Profile")
        gxProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Rate")
        gxProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("ID")
        ' ID and PID are hidden keys kept beside the visible profile title and rate, so a chosen
        ' row can be traced back to its records.
        scol.Visible = False
        gxProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("PID")
        scol.Visible = False
        gxProfiles.RootTable.Columns.Add(scol)
        gxProfiles.RootTable.SortKeys.Add("Profile")

        gxSProfiles.RootTable = New GridEXTable
        scol = New GridEXColumn("Location")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 1")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 2")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 3")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 4")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 5")
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Profile 6")
        gxSProfiles.RootTable.Columns.Add(scol)
        ' P1 to P6 hold the numeric profile IDs behind the visible Profile 1 to 6 names.
        ' Refresh_Loc_Profiles fills both sets, and the hidden ID holds the location's ID string.
        scol = New GridEXColumn("P1")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("P2")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("P3")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("P4")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("P5")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("P6")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)

        scol = New GridEXColumn("ID")
        scol.Visible = False
        gxSProfiles.RootTable.Columns.Add(scol)
        gxSProfiles.RootTable.SortKeys.Add("Location")


        ' Both category grids get identical column keys, so Setup_Screen__Add_Call_Type can add a
        ' row to either one.
        gxCats_Avail.RootTable = New GridEXTable
        gxCats_Selected.RootTable = New GridEXTable

        scol = New GridEXColumn("Type of Call")
        scol.Width = 180
        gxCats_Avail.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("CallType")
        scol.Visible = False
        gxCats_Avail.RootTable.Columns.Add(scol)
        gxCats_Avail.RootTable.SortKeys.Add("Type of Call")

        scol = New GridEXColumn("Type of Call")
        scol.Width = 180
        gxCats_Selected.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("CallType")
        scol.Visible = False
        gxCats_Selected.RootTable.Columns.Add(scol)
        gxCats_Selected.RootTable.SortKeys.Add("Type of Call")

        ' Runs only after both category grids have their columns, because rows filled by key would
        ' otherwise find no matching cell.
        Call Show_Profile__SetCats()


        gxSimple.RootTable = New GridEXTable
        gxSimple.AllowChildTableGroups = True
        gxSimple.Hierarchical = True
        ' The root columns come from the helper, and the sort key is added after it because the
        ' key names a column the helper creates.
        Call Setup_Screen__gxSimple()
        gxSimple.RootTable.SortKeys.Add("Account Name")


        Dim sTable3 As New GridEXTable
        scol = New GridEXColumn("Type")
        sTable3.Columns.Add(scol)
        scol = New GridEXColumn("Count")
        sTable3.Columns.Add(scol)
        ' Each account row in the simple grid can expand into a child table of Type/Count pairs.
        gxSimple.RootTable.ChildTables.Add(sTable3)
    End Sub

    Private Sub Setup_Screen__gxSimple()
        Dim scol As New GridEXColumn
        ' Clearing first lets the column list be rebuilt without duplicating columns.
        gxSimple.RootTable.Columns.Clear()

        scol = New GridEXColumn("Account Name")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Location")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Preference")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Total")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Owed")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Blended Rate")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Total 800 Calls")
        scol.Visible = False
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Total Mins")
        scol.Visible = False
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Pulsar Mins")
        gxSimple.RootTable.Columns.Add(scol)
        scol = New GridEXColumn("Total Unlisted")
        gxSimple.RootTable.Columns.Add(scol)
        For i As Integer = 1 To 6
            scol = New GridEXColumn("Profile/Rate " & i)
            gxSimple.RootTable.Columns.Add(scol)
            scol = New GridEXColumn("Total " & i)
            gxSimple.RootTable.Columns.Add(scol)
        Next
        ' The discount and dispute columns are added only when Center_ID equals this exact value.
        ' For any other center these columns do not exist.
        If Center_ID = 9992058 Then
            scol = New GridEXColumn("Discount Total")
            gxSimple.RootTable.Columns.Add(scol)
            scol = New GridEXColumn("Charged to Discount")
            scol.Width = 40
            gxSimple.RootTable.Columns.Add(scol)
            scol = New GridEXColumn("Charged to Free")
            scol.Width = 40
            gxSimple.RootTable.Columns.Add(scol)
            scol = New GridEXColumn("Discount to Free")
            scol.Width = 40
            gxSimple.RootTable.Columns.Add(scol)
            scol = New GridEXColumn("Self Dispatched to Free")
            scol.Width = 40
            gxSimple.RootTable.Columns.Add(scol)
        End If

        scol = New GridEXColumn("No Center")
        scol.Width = 40
        gxSimple.RootTable.Columns.Add(scol)

        ' Tracks centers already given a column. Each distinct, non-empty Center gets exactly one
        ' column, in the order it is first seen in Self_Disp_Totals.
        Dim centers_added = New List(Of String)()

        For Each selfDispTotals As Self_Details In Self_Disp_Totals
            If Not String.IsNullOrEmpty(selfDispTotals.Center) Then
                If Not centers_added.Contains(selfDispTotals.Center) Then
                    centers_added.Add(selfDispTotals.Center)
                    scol = New GridEXColumn(selfDispTotals.Center)
                    scol.Width = 40
                    gxSimple.RootTable.Columns.Add(scol)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds one category row to whichever grid is passed. BeginEdit/EndEdit commit the title and
    ''' the hidden call-type value together as one row.
    ''' </summary>
    Private Sub Setup_Screen__Add_Call_Type(ByVal iValue As Integer, ByVal sTitle As String, ByRef gx As GridEX)
        Dim x As GridEXRow
        x = gx.AddItem
        x.BeginEdit()
        x.Cells("Type of Call").Value = sTitle
        x.Cells("CallType").Value = iValue
        x.EndEdit()
    End Sub

    Private Sub Unload__Profiles(ByVal sProfiles As String)
        Try
            Dim i As Integer
            Dim sData As String = ""
            i = 0
            ' Each pass takes one record off the front of sProfiles, and the loop ends only when
            ' that string is empty, so it relies on Cut consuming the text. With empty input,
            ' My_Profiles is left as it was.
            Do Until sProfiles = ""
                i = i + 1
                ReDim Preserve My_Profiles(i)
                sData = Cut(sProfiles, "juAfj4")
                ' Fields are read in a fixed order: PID, Title, Call_Types, Rate. Changing the
                ' sender's order would shift every field. Val gives 0 for a non-numeric rate.
                My_Profiles(i).PID = sLong(Cut(sData, "hg95ks"))
                My_Profiles(i).Title = Cut(sData, "hg95ks")
                My_Profiles(i).Call_Types = Cut(sData, "hg95ks")
                My_Profiles(i).Rate = Val(Cut(sData, "hg95ks"))
            Loop
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Unload Profiles", FILE_TAG, True)
        End Try
        ' Runs whether or not parsing threw, so one bad payload cannot stop Load_Finished from
        ' running.
        Sections_Complete -= 1
        If Sections_Complete <= 0 Then Load_Finished()
    End Sub

    Private Sub Unload__Loc_800s(ByVal Location_800 As String)
        Try
            Dim sCount As String
            Dim Loc_ID As Single
            Dim i As Integer
            Dim X As String = Location_800
            Do Until X = ""
                ' Reads ID/count pairs. For example, pairs (5, "12") and (7, "") store "12" at the
                ' index of the location whose ID_Num is 5, while location 7 is skipped because its
                ' count is empty.
                Loc_ID = Cut(X, "<")
                sCount = Cut(X, "<")
                If sCount <> "" Then
                    For i = 1 To Locs.Location.GetUpperBound(0)
                        If Locs.Location(i).ID_Num = Loc_ID Then
                            ' Loc_Roll_To shares indexes with Locs.Location. Only the first
                            ' location with a matching ID is updated, and IDs that match no
                            ' location are dropped.
                            Loc_Roll_To(i) = sCount
                            Exit For
                        End If
                    Next i
                End If
            Loop
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Unload Loc 800s", FILE_TAG, True)
        End Try
        Sections_Complete -= 1
        If Sections_Complete <= 0 Then Load_Finished()
    End Sub

    Private Sub Unload__Accounts(ByVal sAccounts As String)
        Try
            ' Turns each bare LF into CRLF before the text reaches BAccounts_Arrived, so the
            ' account parsing sees CRLF line breaks.
            sAccounts = sAccounts.Replace(vbLf, vbCrLf)
            BAccounts_Arrived(sAccounts)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Unload Accounts", FILE_TAG, True)
        End Try
        Sections_Complete -= 1
        If Sections_Complete <= 0 Then Load_Finished()
    End Sub

    Private Sub Load_Update()
        ' ProgressBar.Value throws if iProgress falls outside the bar's Minimum–Maximum range.
        pbProgress.Value = iProgress
    End Sub

    Private Sub Load_Finished()
        ' The grids are rebuilt from the arrays the Unload__ methods filled. The tab control is
        ' enabled only after every refresh has finished.
        Call Refresh_Accounts()
        Call Refresh_NonLocs()
        Call Refresh_Profiles()
        Call Refresh_Loc_Profiles()
        lblStatus.Text = "Ready"
        pbProgress.Visible = False
        TabControl1.Enabled = True
    End Sub

    Private Sub Refresh_Loc_Profiles()
        gxSProfiles.ClearItems()
        Dim item As GridEXRow
        Dim sData As String
        Dim sCalls As String = ""
        Dim i As Integer
        Dim sProfile As String
        Dim Loc_Id As Single
        Dim Profiles() As Long
        Dim Profile_Names() As String
        Dim x, c As Integer

        ' Uses the Call_Types of the first profile whose Title is "11" as a packed list of
        ' per-location records. If there is none, sCalls stays empty and every location gets a row
        ' with no profiles.
        For i = 1 To My_Profiles.GetUpperBound(0)
            If My_Profiles(i).Title = "11" Then
                sCalls = My_Profiles(i).Call_Types
                Exit For
            End If
        Next i
        ' Only indices 1 to 6 are used, one per profile slot.
        ReDim Profiles(6)
        ReDim Profile_Names(6)

        For i = 1 To Locs.Location.GetUpperBound(0)
            sData = sCalls
            ' Every record is parsed again for each location, so the work grows as locations ×
            ' records. Each record holds a location ID followed by six profile PIDs.
            Do Until sData = ""
                sProfile = Cut(sData, "yq8Hfx")
                Loc_Id = Cut(sProfile, "oo45Pf")
                For c = 1 To 6
                    Profiles(c) = sLong(Cut(sProfile, "oo45Pf"))
                    Profile_Names(c) = ""
                    ' A PID of 0 leaves the name blank. A PID with no matching profile also leaves
                    ' the name blank, but its number still goes into the hidden P cell.
                    If Profiles(c) <> 0 Then
                        For x = 1 To My_Profiles.GetUpperBound(0)
                            If My_Profiles(x).PID = Profiles(c) Then
                                Profile_Names(c) = My_Profiles(x).Title
                                Exit For
                            End If
                        Next x
                    End If
                Next c
                If Locs.Location(i).ID_Num = Loc_Id Then
                    item = gxSProfiles.AddItem
                    item.BeginEdit()
                    item.Cells("Location").Value = Locs.Location(i).Loc_Name
                    item.Cells("ID").Value = Locs.Location(i).ID_String
                    For x = 1 To 6
                        item.Cells("P" & x).Value = Profiles(x)
                        item.Cells("Profile " & x).Value = Profile_Names(x)
                    Next x
                    item.EndEdit()
                    ' Jumps past the fallback row once a location has matched, so each location
                    ' appears exactly once.
                    GoTo LineD
                End If
            Loop
            ' A location with no record gets a row with just its name and ID, so it can still be
            ' found in the grid.
            item = gxSProfiles.AddItem
            item.BeginEdit()
            item.Cells("Location").Value = Locs.Location(i).Loc_Name
            item.Cells("ID").Value = Locs.Location(i).ID_String
            item.EndEdit()
LineD:
        Next i
    End Sub


    Public Sub BAccounts_Arrived(ByVal sData As String)
        Dim i As Integer = 0
        Do Until sData = ""

            i = i + 1

            ReDim Preserve My_Accounts(i)
            My_Accounts(i).DeCompile(sData)
        Loop
    End Sub
#End Region

End Class
