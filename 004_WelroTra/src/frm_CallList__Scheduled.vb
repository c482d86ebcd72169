' Loads the scheduled calls for the user's locations from one of three web services, chosen by
' IP_Active_Now, and shows one grid row per call. Pull_Calls fetches a single delimited string,
' Add_To_Struc parses it into the Scheduled_Call array, and Grid__Add renders each record as soon
' as it is parsed. Hovering over a row sets selected_Call, and a right-click builds a context menu
' for that row. Each menu handler sends one field to SC__Update_Scheduled_Calls with selected_Call
' as the key, and rewrites the grid cell only when the service reports success. The handlers share
' selected_Call, ee, pLoc and Sel_Row, so they depend on the hover and right-click events having
' run first.
Imports System.Threading
Imports WelroTra.PRIRELOR.Calls.Mgr.Colors

Public Class frm_CallList__Scheduled
    Dim selected_Row As Integer
    ''' <summary>
    ''' Record store whose slot 0 is left empty. Parsed records start at index 1, which is why most
    ''' lookups loop from 1 to GetUpperBound(0).
    ''' </summary>
    Dim Scheduled_Call(0) As strucScheduled_Calls
    ''' <summary>
    ''' Arguments of the last right-click. The menu handlers read ee.RowIndex to fetch the current
    ''' value of the clicked row when the user's input is empty or rejected.
    ''' </summary>
    Private ee As DataGridViewCellMouseEventArgs
    Private eeSender As Object
    Dim iCell As Integer
    ''' <summary>
    ''' AutoID of the row the mouse last entered. Every update handler uses it both as the service
    ''' key and to find the grid row through the ID column.
    ''' </summary>
    Dim selected_Call As Long
    ''' <summary>
    ''' Combo cell of the row being changed by the add and delete handlers. It is set inside their
    ''' row search before its items are rebuilt.
    ''' </summary>
    Public Sel_Row As DataGridViewComboBoxCell
    ''' <summary>
    ''' Point from the last MouseDown on the grid, in grid coordinates, where the context menu is
    ''' shown.
    ''' </summary>
    Private pLoc As Point

    ''' <summary>
    ''' The values are used as cell indexes, so their order must match the order in which
    ''' Grid__Column_Setup adds the columns. For example, Location = 9 is the tenth column added,
    ''' "LSLocation", and CallID = 13 is the last one, "LSCallID".
    ''' </summary>
    Private Enum Grid_Column
        ID
        Date_Dispatched
        Date_Schedued
        NextAction
        Progress
        Parts_Needed
        Quoted
        LS_Assigned
        Category
        Location
        Customer_Name
        CallBack
        Notes
        CallID
    End Enum
    ''' <summary>
    ''' The field of a scheduled call that SC__Update_Scheduled_Calls changes (its P argument),
    ''' numbered in the order the server's records hold the fields (the task is in the call info).
    ''' </summary>
    Private Enum Sched As Integer
        Task = 0
        Date_Scheduled = 1
        Notes = 2
        Location = 3
        Next_Action = 4
        Parts_Needed = 5
        Quoted = 6
        Assigned = 7
        Customer_Name = 8
        CallBack = 9
    End Enum
    ''' <summary>
    ''' Numbers stored as a call's next action. Grid__Add turns a number into its text and progress
    ''' image, and menu_Next_Action_1 turns the menu text back into a number, so both lists of
    ''' strings must stay identical.
    ''' </summary>
    Private Enum Next_Act
        First_Contact = 1
        No_Answer
        Researching_Parts
        Waiting_For
        Parts_Arr
        Perform_Ser
    End Enum

    ''' <summary>
    ''' One scheduled call. Add_To_Struc fills its fields in the order they arrive from the service.
    ''' Location is a Single so that it can be compared directly with Locs.Location(...).ID_Num.
    ''' </summary>
    Private Structure strucScheduled_Calls
        Dim Call_Info As Call_old__Detail
        Dim Customer_Name As String
        Dim AutoID As Long

        Dim Call_Notes As String
        Dim Location As Single
        Dim Next_Action As String
        Dim Progress As Integer
        Dim Parts As String
        Dim Quoted_Amt As String
        Dim Locksmiths_Assigned As String
        Dim Category As String
        Dim Dispatched_Date As Date
        Dim Scheduled_Date As Date
        Dim Call_Back As String
    End Structure
    ''' <summary>
    ''' Re-applies the grid's current sort column in its current direction, for example after rows
    ''' change. When no column is sorted, it does nothing.
    ''' </summary>
    Private Sub Grid__ReSort()

        If Grid__List.SortedColumn IsNot Nothing Then
            Grid__List.Sort(Grid__List.SortedColumn, CType(IIf(Grid__List.SortOrder = SortOrder.Ascending, System.ComponentModel.ListSortDirection.Ascending, System.ComponentModel.ListSortDirection.Descending), System.ComponentModel.ListSortDirection))
        End If
    End Sub
    ''' <summary>
    ''' The columns must exist before Pull_Calls runs, because Grid__Add builds each new row's cells
    ''' from the grid's columns.
    ''' </summary>
    Private Sub frm_CallList__Scheduled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid__Column_Setup()
        Grid__List.Visible = True
        Pull_Calls()
        ' Defaults the date picker to the last minute of today. Midnight plus 23 hours and 59
        ' minutes gives 11:59 PM.
        dtpSC_Date.Value = Now.Date.AddHours(23).AddMinutes(59)
        dtpSC_Date.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
    End Sub

    ''' <summary>
    ''' Adds the fourteen columns in the same order as Grid_Column. A fresh column object is created
    ''' for each one, because the grid keeps the instance it is given.
    ''' </summary>
    Private Sub Grid__Column_Setup()
        Dim tcolumn As New DataGridViewColumn
        '============================================
        tcolumn.Name = "LSID"
        tcolumn.HeaderText = "ID"
        tcolumn.Width = 0
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "Dispatched"
        tcolumn.HeaderText = "Dispatched"
        tcolumn.Width = 125
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "Scheduled"
        tcolumn.HeaderText = "Scheduled"
        tcolumn.Width = 125
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "NextAction"
        tcolumn.HeaderText = "Next Action"
        tcolumn.Width = 160
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewImageColumn()
        tcolumn.Name = "Progress"
        tcolumn.HeaderText = "Progress"
        tcolumn.Width = 100
        tcolumn.CellTemplate = New DataGridViewImageCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "PartsNeeded"
        tcolumn.HeaderText = "Parts"
        tcolumn.Width = 180
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "Quoted"
        tcolumn.HeaderText = "Quoted"
        tcolumn.Width = 70
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        tcolumn.CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "LSAssigned"
        tcolumn.HeaderText = "LS"
        tcolumn.Width = 70
        ' Combo cells have no shared item list. Grid__Add and the add and remove handlers fill
        ' each row's items from that call's own assigned list.
        tcolumn.CellTemplate = New DataGridViewComboBoxCell()
        Dim cboWorker As DataGridViewComboBoxCell = CType(tcolumn.CellTemplate, DataGridViewComboBoxCell)
        cboWorker.MaxDropDownItems = 12
        cboWorker.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "Category"
        tcolumn.HeaderText = "Category"
        tcolumn.Width = 65
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        tcolumn.CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "LSLocation"
        tcolumn.HeaderText = "Location"
        tcolumn.Width = 100
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "LSCusName"
        tcolumn.HeaderText = "Customer Name"
        tcolumn.Width = 120
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "LSCusNumber"
        tcolumn.HeaderText = "Call Back"
        tcolumn.Width = 80
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        tcolumn.Name = "LSCallNotes"
        tcolumn.HeaderText = "Call Notes"
        tcolumn.Width = 250
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================
        tcolumn = New DataGridViewColumn()
        ' No width is set here, so the grid's default column width applies.
        tcolumn.Name = "LSCallID"
        tcolumn.HeaderText = "Call ID"
        tcolumn.CellTemplate = New DataGridViewTextBoxCell()
        Grid__List.Columns.Add(tcolumn)
        '============================================

    End Sub
    ''' <summary>
    ''' Asks the service selected by IP_Active_Now (0, 1 or 2) for the scheduled calls at
    ''' MeMe.Location. Any other value leaves sBox empty and shows the "no calls" message.
    ''' </summary>
    Private Sub Pull_Calls()
        Dim sBox As String = ""
        Select Case IP_Active_Now
            Case 0
                sBox = My.WebServices.WelroTra_sc_p_WebService1.pulsar_SC_Scheduled_Get(My_Settings.MeMe.Location, "YOUR_SERVICE_PASSWORD")

            Case 1
                sBox = My.WebServices.WelroTra_sc_b_WebService1.pulsar_SC_Scheduled_Get(My_Settings.MeMe.Location, "YOUR_SERVICE_PASSWORD")
            Case 2
                sBox = My.WebServices.WelroTra_evrivik_WebService1.pulsar_SC_Scheduled_Get(My_Settings.MeMe.Location, "YOUR_SERVICE_PASSWORD")

        End Select
        ' On an empty reply, the array and the grid keep what they already hold.
        If sBox = "" Then MessageBox.Show("No Calls to Schedule.")
        If sBox <> "" Then
            ' Resets the store to a single empty slot, so the parsed records are numbered from 1
            ' again. Rows already in the grid are not removed here.
            ReDim Scheduled_Call(0)
            Add_To_Struc(sBox)
        End If
    End Sub
    ''' <summary>
    ''' Reads 14 fields per record in a fixed order: call info, AutoID, scheduled date, notes,
    ''' location, next action, progress, parts, quote, assigned list, category, dispatched date,
    ''' customer name and call back. Fields are separated by "Ǵ". The loop relies on CutIt taking
    ''' each field off the front of sBox until nothing is left.
    ''' </summary>
    Private Sub Add_To_Struc(ByVal sBox As String)
        Dim I As Integer = 0
        Dim ssBox As String = ""
        While sBox <> ""
            I += 1
            ' The array grows by one slot per record, so record k lands at index k. Three records
            ' give an upper bound of 3, with slot 0 still empty.
            ReDim Preserve Scheduled_Call(I)
            ssBox = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Call_Info = CallInfo_DeCompile_New(ssBox)
            ' An implicit string-to-Long conversion, so text that is not numeric throws here and
            ' stops the parse.
            Scheduled_Call(I).AutoID = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Scheduled_Date = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Call_Notes = CutIt(sBox, "Ǵ") & ""
            ' Val reads only a leading number and returns 0 otherwise. "12abc" gives 12 and ""
            ' gives 0, so a bad field yields location 0 instead of an error. The same holds for
            ' Progress below.
            Scheduled_Call(I).Location = Val(CutIt(sBox, "Ǵ"))
            Scheduled_Call(I).Next_Action = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Progress = Val(CutIt(sBox, "Ǵ"))
            Scheduled_Call(I).Parts = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Quoted_Amt = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Locksmiths_Assigned = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Category = CutIt(sBox, "Ǵ")
            ' CDate throws on text that is not a date. Otherwise the value is converted to local
            ' time before it is stored.
            Scheduled_Call(I).Dispatched_Date = CDate(CutIt(sBox, "Ǵ")).ToLocalTime
            Scheduled_Call(I).Customer_Name = CutIt(sBox, "Ǵ")
            Scheduled_Call(I).Call_Back = CutIt(sBox, "Ǵ")
            ' Each record is shown as soon as it is parsed, so the grid order follows the order
            ' the service sent the records in.
            Grid__Add(Scheduled_Call(I))
        End While

    End Sub
    ''' <summary>
    ''' With r left as Nothing, this builds a new row and appends it. With an existing row, it
    ''' rewrites that row's cells in place and does not add it again. r is ByRef, so the caller
    ''' receives the row that was created.
    ''' </summary>
    Private Sub Grid__Add(ByRef oCall As strucScheduled_Calls, Optional ByRef r As DataGridViewRow = Nothing)
        Dim IsUpdate As Boolean = False
        Dim I As Integer = 0
        If r Is Nothing Then
            r = New DataGridViewRow
        Else
            IsUpdate = True
        End If

        Randomize()
        With r
            .Resizable = DataGridViewTriState.False
            .Height = 18
            ' Only a new row needs cells created from the grid's columns. An existing row already
            ' has them.
            If IsUpdate = False Then .CreateCells(Grid__List)
            .Cells(Grid_Column.ID).Style.BackColor = General_BK
            .Cells(Grid_Column.Date_Dispatched).Style.BackColor = General_BK
            .Cells(Grid_Column.Date_Schedued).Style.BackColor = General_BK
            .Cells(Grid_Column.Progress).Style.BackColor = General_BK
            .Cells(Grid_Column.Quoted).Style.BackColor = General_BK
            .Cells(Grid_Column.LS_Assigned).Style.BackColor = General_BK
            .Cells(Grid_Column.Category).Style.BackColor = General_BK
            .Cells(Grid_Column.Location).Style.BackColor = General_BK
            .Cells(Grid_Column.Customer_Name).Style.BackColor = General_BK
            .Cells(Grid_Column.CallBack).Style.BackColor = General_BK
            .Cells(Grid_Column.Notes).Style.BackColor = General_BK
            ' Only the assigned column is left editable, so its dropdown can be opened. Every
            ' other value changes only through the context menu handlers.
            .Cells(Grid_Column.ID).ReadOnly = True
            .Cells(Grid_Column.Date_Dispatched).ReadOnly = True
            .Cells(Grid_Column.Date_Schedued).ReadOnly = True
            .Cells(Grid_Column.NextAction).ReadOnly = True
            .Cells(Grid_Column.Progress).ReadOnly = True
            .Cells(Grid_Column.Parts_Needed).ReadOnly = True
            .Cells(Grid_Column.Quoted).ReadOnly = True
            .Cells(Grid_Column.LS_Assigned).ReadOnly = False
            .Cells(Grid_Column.Category).ReadOnly = True
            .Cells(Grid_Column.Location).ReadOnly = True
            .Cells(Grid_Column.Customer_Name).ReadOnly = True
            .Cells(Grid_Column.CallBack).ReadOnly = True
            .Cells(Grid_Column.Notes).ReadOnly = True
            .Cells(Grid_Column.ID).Value = oCall.AutoID
            .Cells(Grid_Column.Date_Dispatched).Value = oCall.Dispatched_Date.ToLocalTime
            .Cells(Grid_Column.Date_Schedued).Value = oCall.Scheduled_Date.ToLocalTime

            Dim iRand As Integer
            Dim sNext As String = ""
            ' The stored action is text, so Val followed by CInt turns it into a Next_Act number.
            ' "4" shows "Waiting on Parts" with the 5-of-10 image. Values 1, 2 and 5 get an orange
            ' cell. Anything outside 1 to 6, including "" which gives 0, falls to Case Else and
            ' looks the same as Perform Service.
            Select Case CInt(Val(oCall.Next_Action))
                Case Next_Act.First_Contact
                    sNext = "1st Contact"
                    .Cells(Grid_Column.NextAction).Style.BackColor = Color.Orange
                    .Cells(Grid_Column.Progress).Value = My.Resources.p1of10
                Case Next_Act.No_Answer
                    sNext = "No Answer - Call Back"
                    .Cells(Grid_Column.NextAction).Style.BackColor = Color.Orange
                    .Cells(Grid_Column.Progress).Value = My.Resources.p1of10
                Case Next_Act.Researching_Parts
                    sNext = "Researching Parts for Quote"
                    .Cells(Grid_Column.NextAction).Style.BackColor = General_BK
                    .Cells(Grid_Column.Progress).Value = My.Resources.p3of10
                Case Next_Act.Waiting_For
                    sNext = "Waiting on Parts"
                    .Cells(Grid_Column.NextAction).Style.BackColor = General_BK
                    .Cells(Grid_Column.Progress).Value = My.Resources.p5of10
                Case Next_Act.Parts_Arr
                    sNext = "Parts Arrived, Contact Customer"
                    .Cells(Grid_Column.NextAction).Style.BackColor = Color.Orange
                    .Cells(Grid_Column.Progress).Value = My.Resources.p6of10
                Case Next_Act.Perform_Ser
                    sNext = "Perform Service"
                    .Cells(Grid_Column.NextAction).Style.BackColor = General_BK
                    .Cells(Grid_Column.Progress).Value = My.Resources.p7of10
                Case Else
                    sNext = "Perform Service"
                    .Cells(Grid_Column.NextAction).Style.BackColor = General_BK
                    .Cells(Grid_Column.Progress).Value = My.Resources.p7of10
            End Select
            .Cells(Grid_Column.NextAction).Value = sNext
            iRand = CInt(Rnd() * 2 + 1)
            .Cells(Grid_Column.Parts_Needed).Value = oCall.Parts
            .Cells(Grid_Column.Parts_Needed).Style.BackColor = General_BK
            .Cells(Grid_Column.Quoted).Value = oCall.Quoted_Amt

            ' Locksmiths_Assigned holds personnel IDs, each followed by "~", for example "12~7~".
            ' Each ID becomes one item in this row's combo cell.
            If oCall.Locksmiths_Assigned <> "" Then

                Try
                    Dim sLS As String = ""
                    Dim Temp As String = ""
                    sLS = oCall.Locksmiths_Assigned
                    Dim Selected As String = ""
                    Dim cboLS As DataGridViewComboBoxCell
                    While sLS <> ""
                        Temp = CutIt(sLS, "~")
                        cboLS = CType(r.Cells(Grid_Column.LS_Assigned), DataGridViewComboBoxCell)
                        For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                            If Personnel_OLD_LIST(I).ID = Temp Then Exit For
                        Next
                        If I <= Personnel_OLD_LIST.GetUpperBound(0) Then
                            ' Display text rule: with View_Tech_Names on, use the call sign if
                            ' there is one and the person's name otherwise; with it off, use
                            ' Displayed_ID. The first person added becomes the shown value.
                            If WelroTra.My_Settings.View_Tech_Names = True Then
                                If Personnel_OLD_LIST(I).Call_Sign <> "" Then
                                    cboLS.Items.Add(Personnel_OLD_LIST(I).Call_Sign)
                                    If Selected = "" Then Selected = Personnel_OLD_LIST(I).Call_Sign
                                Else
                                    cboLS.Items.Add(Personnel_OLD_LIST(I).Per_Name)
                                    If Selected = "" Then Selected = Personnel_OLD_LIST(I).Per_Name
                                End If
                            Else
                                cboLS.Items.Add(Personnel_OLD_LIST(I).Displayed_ID)
                                If Selected = "" Then Selected = Personnel_OLD_LIST(I).Displayed_ID
                            End If
                            cboLS = Nothing
                        End If
                    End While
                    ' The value is the first item added, or "" when none of the IDs matched anyone
                    ' in Personnel_OLD_LIST.
                    r.Cells(Grid_Column.LS_Assigned).Value = Selected
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Cl-GA")
                End Try
            End If
            .Cells(Grid_Column.Category).Value = oCall.Category
            ' Uses the first Locs entry whose ID_Num equals the call's location. With no match,
            ' the cell stays empty and keeps General_BK. With Area_View on, Area_View_Full off and
            ' a non-empty initial, the text is the initial, a dash and the name, so "N" and
            ' "North" give "N - North". Every other case shows the name alone.
            For I = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(I).ID_Num = oCall.Location Then
                    If My_Settings.Area_View_Full = True Then
                        .Cells(Grid_Column.Location).Value = Locs.Location(I).Loc_Name
                    Else
                        If My_Settings.Area_View = True Then
                            If Locs.Location(I).Loc_Initial <> "" Then
                                .Cells(Grid_Column.Location).Value = Locs.Location(I).Loc_Initial & " - " & Locs.Location(I).Loc_Name
                            Else
                                .Cells(Grid_Column.Location).Value = Locs.Location(I).Loc_Name
                            End If
                        Else
                            .Cells(Grid_Column.Location).Value = Locs.Location(I).Loc_Name
                        End If
                    End If
                    ' These colours also feed gSCalls_CellPainting, which lightens the back colour
                    ' into a gradient for this column.
                    .Cells(Grid_Column.Location).Style.BackColor = Locs.Location(I).Color_Back
                    .Cells(Grid_Column.Location).Style.ForeColor = Locs.Location(I).Color_Fore
                    Exit For
                End If
            Next
            .Cells(Grid_Column.Customer_Name).Value = oCall.Customer_Name
            .Cells(Grid_Column.CallBack).Value = oCall.Call_Back

            ' Shows the part of Call_Loc_ID after its last dot, so "A.B.1234" gives "1234". An ID
            ' that is Nothing or has no dot leaves the cell empty.
            If If(oCall.Call_Info.Call_Loc_ID, "") <> "" AndAlso oCall.Call_Info.Call_Loc_ID.IndexOf(".") > -1 Then
                r.Cells(Grid_Column.CallID).Value = oCall.Call_Info.Call_Loc_ID.Substring(oCall.Call_Info.Call_Loc_ID.LastIndexOf(".") + 1)
            End If
            .Cells(Grid_Column.Notes).Value = oCall.Call_Notes
            If IsUpdate = False Then Grid__List.Rows.Add(r)
        End With
    End Sub

    ''' <summary>
    ''' Hovering selects the row and makes its ID the target of the next menu action. Header cells,
    ''' with index -1, are ignored. The form title shows the ID.
    ''' </summary>
    Private Sub Grid__List_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid__List.CellMouseEnter
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        Grid__List.Rows(e.RowIndex).Selected = True
        selected_Call = Grid__List.Rows(e.RowIndex).Cells(Grid_Column.ID).Value
        Me.Text = selected_Call
    End Sub

    ''' <summary>
    ''' Only a non-left button opens the menu. ee and eeSender are stored before the header check,
    ''' so a click on a header still replaces them.
    ''' </summary>
    Private Sub Grid__List_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid__List.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
        ee = e
        eeSender = sender

        If e.RowIndex = -1 Then Exit Sub
        Dim sClick As String = ""
        Dim I As Integer = 0
        ' When selected_Call is found in the store, the menu's first item shows the customer name
        ' from the clicked row. Otherwise that item is blank.
        For I = 0 To Scheduled_Call.GetUpperBound(0)
            If Scheduled_Call(I).AutoID = selected_Call Then
                sClick = Grid__List.Rows(e.RowIndex).Cells(Grid_Column.Customer_Name).Value
                Exit For
            End If
        Next
        Dim mClick As New ContextMenu
        mClick.MenuItems.Add(sClick)
        mClick.MenuItems.Add("-")
        Select_Menus(mClick)
        ' The previous menu is disposed before the new one is attached, so only the newest menu
        ' stays attached to the grid.
        If Grid__List.ContextMenu IsNot Nothing Then Grid__List.ContextMenu.Dispose()
        Grid__List.ContextMenu = mClick
        ' Opens at the point saved by Grid__List_MouseDown, relative to the grid that raised the
        ' event.
        mClick.Show(CType(sender, Control), pLoc)
    End Sub
    ''' <summary>
    ''' Builds the "Change" submenu for the current selected_Call. The location, add and remove
    ''' lists are computed now from MeMe.Location and that call's assigned list, so they reflect
    ''' state at the moment of the click.
    ''' </summary>
    Private Sub Select_Menus(ByVal mClick As ContextMenu)
        Dim submenu1 As New MenuItem("Change")
        '*****
        submenu1.MenuItems.Add("Customer Name", AddressOf menu_changeCust_Name)
        '*****
        Select_Locations(submenu1)
        '*****
        Add_Actions(submenu1)
        '*****
        submenu1.MenuItems.Add("Quoted Amt", AddressOf menu_Quoted_Amount_1)
        '*****
        Add_LSs(submenu1)
        '*****
        Delete_LSs(submenu1)
        '*****
        Select_Task(submenu1)
        '*****
        Select_Parts(submenu1)
        '*****
        submenu1.MenuItems.Add("Call Back", AddressOf menu_Change_Call_Back)
        '*****
        submenu1.MenuItems.Add("Scheduled Date", AddressOf menu_Scheduled_Date_1)
        '*****
        submenu1.MenuItems.Add("Notes", AddressOf menu_Add_Notes)
        mClick.MenuItems.Add(submenu1)
    End Sub
    ''' <summary>
    ''' Every task item routes to menu_Category_1, which sends the clicked item's text as the new
    ''' task. Select_LS_Tasks adds a nested submenu of three more tasks.
    ''' </summary>
    Private Sub Select_Task(ByVal mClick As MenuItem)
        Dim Task As New MenuItem("Task")
        Task.MenuItems.Add("CDU", AddressOf menu_Category_1)
        '*****
        Task.MenuItems.Add("EDU.CDU", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("JS", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("Tire", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("Gas", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("CDU.Trunk", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("PICK", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("EDU.PICK", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("Batt", AddressOf menu_Category_1)
        '****
        Select_LS_Tasks(Task)
        mClick.MenuItems.Add(Task)
    End Sub
    Private Sub Select_LS_Tasks(ByVal mClick As MenuItem)
        Dim Task As New MenuItem("LS")
        Task.MenuItems.Add("LS.AUTO", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("LS.RES", AddressOf menu_Category_1)
        '****
        Task.MenuItems.Add("LS.COM", AddressOf menu_Category_1)
        '****

        mClick.MenuItems.Add(Task)
    End Sub
    ''' <summary>
    ''' The first three items send their own text. "Input Box" makes menu_Parts_1 prompt for free
    ''' text instead.
    ''' </summary>
    Private Sub Select_Parts(ByVal mClick As MenuItem)
        Dim Parts As New MenuItem("Parts")
        Parts.MenuItems.Add("Parts Ordered", AddressOf menu_Parts_1)
        '****
        Parts.MenuItems.Add("Parts Needed", AddressOf menu_Parts_1)
        '****
        Parts.MenuItems.Add("Researching", AddressOf menu_Parts_1)

        Parts.MenuItems.Add("Input Box", AddressOf menu_Parts_1)

        mClick.MenuItems.Add(Parts)

    End Sub
    Private Sub menu_changeJob_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Temp As String = CType(sender, MenuItem).Text
        Dim Success As Boolean = False
        ' Cancel is the default button, and anything but Yes leaves the call unchanged.
        If MessageBox.Show("Are you sure you want to change this call to a " & Temp & " call?", "Task Change", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
        End Select

        ' With no success from the service, the grid is left as it was.
        If Success = False Then Exit Sub
        Dim I As Integer
        For I = 0 To Grid__List.Rows.Count - 1
            If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
        Next
        Grid__List.Rows(I).Cells(Grid_Column.Parts_Needed).Value = Temp

    End Sub
    ''' <summary>
    ''' Preloads the picker panel with the row's scheduled date. Saving happens later, in
    ''' sc__buttAccept_SC_Date_Click, when the panel's accept button is clicked.
    ''' </summary>
    Private Sub menu_Scheduled_Date_1()
        Dim I As Integer
        For I = 0 To Grid__List.Rows.Count - 1
            If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
        Next
        Dim dt As Date = CType(Grid__List.Rows(I).Cells(Grid_Column.Date_Schedued).Value, Date)
        ' Only the date part is kept, so a call scheduled for 3:30 PM opens the picker at 12:00 AM
        ' of that day.
        dtpSC_Date.Value = dt.Date
        SC__pSC_Date.Visible = True
        SC__pSC_Date.BringToFront()
    End Sub
    Private Sub menu_changeCust_Name()
        Dim Success As Boolean = False
        ' Every "<" is removed before sending. An empty reply, which is also what Cancel returns,
        ' resends the current name from the Customer_Name column.
        Dim Temp As String = InputBox("Name ", "Change Name").Replace("<", "")
        If Temp = "" Then Temp = CType(Grid__List.Rows(ee.RowIndex).Cells(Grid_Column.Customer_Name).Value, String)
        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Customer_Name, Temp.Replace("<", ""))
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Customer_Name, Temp.Replace("<", ""))
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Customer_Name, Temp.Replace("<", ""))
        End Select
        ' Only the grid cell changes. The Customer_Name in the Scheduled_Call record keeps the
        ' value it was loaded with.
        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.Customer_Name).Value = Temp
        End If
    End Sub
    ''' <summary>
    ''' Sends a new call-back number. The reply has every "&lt;" removed and falls back to the
    ''' current cell value when it is empty or longer than 15 characters.
    ''' </summary>
    Private Sub menu_Change_Call_Back()
        Dim Success As Boolean = False
        Dim Temp As String = InputBox("Phone Number", "Change Call Back").Replace("<", "")
        ' A 16-character reply is treated like an empty one, so the old number is sent back
        ' unchanged.
        If Temp = "" Or Temp.Length > 15 Then Temp = CType(Grid__List.Rows(ee.RowIndex).Cells(Grid_Column.CallBack).Value, String)
        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.CallBack, Temp.Replace("<", ""))
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.CallBack, Temp.Replace("<", ""))
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.CallBack, Temp.Replace("<", ""))
        End Select
        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.CallBack).Value = Temp
        End If
    End Sub
    ''' <summary>
    ''' Appends text to the notes instead of replacing them. The combined text is what gets sent,
    ''' stored in the grid and used by the next append.
    ''' </summary>
    Private Sub menu_Add_Notes()
        Dim Success As Boolean = False
        ' The reply is appended after a space to the notes in column 12. The prompt opens
        ' empty, and an empty reply sends nothing.
        Dim sAdd As String = InputBox("Notes ", "Add Notes")
        If sAdd = "" Then Exit Sub
        ' When the notes cell is empty, the result begins with a space: adding "late" gives "
        ' late".
        Dim Temp As String = CType(Grid__List.Rows(ee.RowIndex).Cells(Grid_Column.Notes).Value & " " & sAdd, String)
        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Notes, Temp.Replace("<", ""))
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Notes, Temp.Replace("<", ""))
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Notes, Temp.Replace("<", ""))
        End Select
        ' On success, only the Notes cell is refreshed. The Call_Notes field of the record is not.
        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.Notes).Value = Temp
        End If
    End Sub
    ''' <summary>
    ''' Changes a call's location. The new ID comes from the clicked item's Name, which
    ''' Select_Locations set to the location's ID_Num. The record is changed before the service call
    ''' and put back when the call fails.
    ''' </summary>
    Private Sub menu_Location_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Temp As String = CType(sender, MenuItem).Name
        Dim I As Integer = 0
        Dim X As Integer = 0
        Dim Success As Boolean = False
        Dim BKC As Color
        Dim FC As Color
        Dim Row As DataGridViewRow
        For I = 0 To Grid__List.Rows.Count - 1
            If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
        Next
        ' The row search uses the ID column, while the record search below uses the array. Both
        ' are keyed on selected_Call.
        Row = Grid__List.Rows(I)
        Dim iCall As Integer
        For iCall = 1 To Scheduled_Call.GetUpperBound(0)
            If Scheduled_Call(iCall).AutoID = selected_Call Then Exit For
        Next
        Dim T2 As String = ""
        ' With on an array element of a structure works on the stored element itself, so assigning
        ' .Location changes Scheduled_Call(iCall) directly.
        With Scheduled_Call(iCall)
            ' The old location is kept as text so it can be restored with CSng if the service
            ' reports failure.
            T2 = .Location
            ' A menu Name such as "3" becomes 3.0, which is sent to the service and compared with
            ' ID_Num below.
            .Location = CSng(Temp)
            Select Case IP_Active_Now
                Case 0
                    Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Location, .Location)
                Case 1
                    Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Location, .Location)
                Case 2
                    Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Location, .Location)
            End Select
            If Success = False Then .Location = CSng(T2)

            If Success = True Then
                ' Applies the same display-text and colour rule as Grid__Add. A location with no
                ' Locs entry leaves the cell's old text and colours.
                For X = 1 To Locs.Location.GetUpperBound(0)
                    If Locs.Location(X).ID_Num = .Location Then
                        If My_Settings.Area_View_Full = True Then
                            Row.Cells(Grid_Column.Location).Value = Locs.Location(X).Loc_Name
                        Else
                            If My_Settings.Area_View = True Then
                                If Locs.Location(X).Loc_Initial <> "" Then
                                    Row.Cells(Grid_Column.Location).Value = Locs.Location(X).Loc_Initial & " - " & Locs.Location(X).Loc_Name
                                Else
                                    Row.Cells(Grid_Column.Location).Value = Locs.Location(X).Loc_Name
                                End If
                            Else
                                Row.Cells(Grid_Column.Location).Value = Locs.Location(X).Loc_Name
                            End If
                        End If
                        BKC = Locs.Location(X).Color_Back
                        FC = Locs.Location(X).Color_Fore
                        Row.Cells(Grid_Column.Location).Style.BackColor = BKC
                        Row.Cells(Grid_Column.Location).Style.ForeColor = FC
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Maps the menu text back to its Next_Act number and sends that number. Text not in the list
    ''' sends 0. Only the text cell is rewritten here; the progress image and orange colour are set
    ''' only when a row is rendered by Grid__Add.
    ''' </summary>
    Private Sub menu_Next_Action_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Temp As String = CType(sender, MenuItem).Text
        Dim nNext As Integer = 0
        Select Case Temp
            Case "1st Contact"
                nNext = Next_Act.First_Contact
            Case "No Answer - Call Back"
                nNext = Next_Act.No_Answer
            Case "Researching Parts for Quote"
                nNext = Next_Act.Researching_Parts
            Case "Waiting on Parts"
                nNext = Next_Act.Waiting_For
            Case "Parts Arrived, Contact Customer"
                nNext = Next_Act.Parts_Arr
            Case "Perform Service"
                nNext = Next_Act.Perform_Ser
        End Select
        Dim Success As Boolean = False
        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Next_Action, nNext)
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Next_Action, nNext)
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Next_Action, nNext)
        End Select
        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.NextAction).Value = Temp
        End If
    End Sub
    ''' <summary>
    ''' Sends the item's text as the parts value. For "Input Box", the typed text with "&lt;"
    ''' removed is sent instead, and Cancel gives "" which is confirmed and sent like any other
    ''' text.
    ''' </summary>
    Private Sub menu_Parts_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Temp As String = CType(sender, MenuItem).Text
        If Temp = "Input Box" Then Temp = InputBox("Parts Info", "Parts Needed").Replace("<", "")
        Dim Success As Boolean = False
        ' The same confirmation wording as the task change. Anything but Yes stops before the
        ' service is called.
        If MessageBox.Show("Are you sure you want to change this call to a " & Temp & " call?", "Task Change", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Parts_Needed, Temp)
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Parts_Needed, Temp)
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Parts_Needed, Temp)
        End Select

        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.Parts_Needed).Value = Temp
        End If
    End Sub
    ''' <summary>
    ''' Sends the chosen item's text under Sched.Task and, on success, shows it in the Category
    ''' column.
    ''' </summary>
    Private Sub menu_Category_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Temp As String = CType(sender, MenuItem).Text
        Dim Success As Boolean = False
        If MessageBox.Show("Are you sure you want to change this call to a " & Temp & " call?", "Task Change", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Select Case IP_Active_Now
            Case 0
                Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
            Case 1
                Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
            Case 2
                Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Task, Temp)
        End Select

        If Success = True Then
            Dim I As Integer
            For I = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            Grid__List.Rows(I).Cells(Grid_Column.Category).Value = Temp
        End If
    End Sub
    Private Sub menu_Quoted_Amount_1()
        Dim Temp As String = CType(Grid__List.Rows(ee.RowIndex).Cells(Grid_Column.Quoted).Value, String)
        Temp = ""
        Dim Success As Boolean = False
        Temp = InputBox("Quoted Amount ", "Change Quoted Amount").Replace("<", "")
        ' Empty input keeps the current quote from the Quoted column.
        If Temp = "" Then Temp = CType(Grid__List.Rows(ee.RowIndex).Cells(Grid_Column.Quoted).Value, String)
        ' Text that contains "$" is sent and shown exactly as typed. Any other text is sent as
        ' typed but shown through Val and the currency format, so "150" shows as 150 in the
        ' current culture's currency style, and "abc" shows as zero.
        If Temp.Contains("$") Then
            Dim I As Integer
            Select Case IP_Active_Now
                Case 0
                    Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
                Case 1
                    Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
                Case 2
                    Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
            End Select
            If Success = True Then
                I = 0
                For I = 0 To Grid__List.Rows.Count - 1
                    If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
                Next
                Grid__List.Rows(I).Cells(Grid_Column.Quoted).Value = Temp
            End If
        Else
            Select Case IP_Active_Now
                Case 0
                    Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
                Case 1
                    Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
                Case 2
                    Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Quoted, Temp)
            End Select
            If Success = True Then
                Dim I As Integer
                For I = 0 To Grid__List.Rows.Count - 1
                    If Grid__List.Rows(I).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
                Next
                Grid__List.Rows(I).Cells(Grid_Column.Quoted).Value = String.Format("{0:c}", Val(Temp))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one person to the call. The ID from the item's Name is appended with its "~", so "12~"
    ''' plus 7 gives "12~7~". The service is updated first, and the record and the combo cell only
    ''' change after it succeeds.
    ''' </summary>
    Private Sub menu_Locksmith_Assigned_Add_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Success As Boolean = False
            Dim s2 As String = CType(sender, MenuItem).Name
            Dim I As Integer = 0
            Dim sTemp As String = ""
            Dim sLS As String = ""
            Dim I2 As Integer = 0
            For I = 1 To Scheduled_Call.GetUpperBound(0)
                If Scheduled_Call(I).AutoID = selected_Call Then Exit For
            Next
            With Scheduled_Call(I)
                ' The new list is built from the record's stored list, not from the items shown in
                ' the combo cell.
                sLS = .Locksmiths_Assigned & s2 & "~"
                Select Case IP_Active_Now
                    Case 0
                        Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Assigned, sLS)
                    Case 1
                        Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Assigned, sLS)
                    Case 2
                        Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", selected_Call, Sched.Assigned, sLS)
                End Select
                If Success = False Then Exit Sub
                .Locksmiths_Assigned = sLS
                Dim I3 As Integer

                For I3 = 0 To Grid__List.Rows.Count
                    If Grid__List.Rows(I3).Cells(Grid_Column.ID).Value = selected_Call Then
                        Sel_Row = CType(Grid__List.Rows(I3).Cells(Grid_Column.LS_Assigned), DataGridViewComboBoxCell)
                        Exit For
                    End If
                Next
                Dim sSelected As String = ""
                ' The value is cleared before the items are removed, so the cell never points at
                ' an item that is no longer in its list.
                Sel_Row.Value = ""
                Sel_Row.Items.Clear()
                ' Rebuilds the items from the full new list with the same display rule as
                ' Grid__Add. IDs with no match in Personnel_OLD_LIST add nothing, and the first
                ' match becomes the shown value.
                While sLS <> ""
                    sTemp = CutIt(sLS, "~")
                    If sTemp <> "" Then
                        For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                            If Personnel_OLD_LIST(I).ID = sTemp Then
                                With Sel_Row
                                    If WelroTra.My_Settings.View_Tech_Names = True Then
                                        If Personnel_OLD_LIST(I).Call_Sign <> "" Then
                                            If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Call_Sign
                                            .Items.Add(Personnel_OLD_LIST(I).Call_Sign)
                                        Else
                                            If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Per_Name
                                            .Items.Add(Personnel_OLD_LIST(I).Per_Name)
                                        End If
                                    Else
                                        If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Displayed_ID
                                        .Items.Add(Personnel_OLD_LIST(I).Displayed_ID)
                                    End If
                                End With
                            End If
                        Next
                    End If
                End While
                Sel_Row.Value = sSelected
                SC__buttCancel.Focus()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ls-assigned")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list with every ID except the chosen one, so removing 12 from "12~7~12~" gives
    ''' "7~". IDs not found in Personnel_OLD_LIST are also dropped from the stored list. When the
    ''' service reports failure, the grid and the record are put back.
    ''' </summary>
    Private Sub menu_Locksmith_Assigned_Delete_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim s2 As String = CType(sender, MenuItem).Name
            Dim I As Integer = 0
            Dim sTemp As String = ""
            Dim sLS As String
            Dim sNewLS() As String
            Dim I2 As Integer = 0
            For I = 1 To Scheduled_Call.GetUpperBound(0)
                If Scheduled_Call(I).AutoID = selected_Call Then Exit For
            Next
            With Scheduled_Call(I)
                sLS = .Locksmiths_Assigned
                ' The old list is kept so the record can be restored if the service refuses the
                ' change.
                Dim sOld As String = sLS
                Dim Success As Boolean = False
                ' The stored list is emptied and then rebuilt below from the IDs that survive the
                ' filter.
                .Locksmiths_Assigned = ""
                Dim I3 As Integer
                For I3 = 0 To Grid__List.Rows.Count - 1
                    If Grid__List.Rows(I3).Cells(Grid_Column.ID).Value = selected_Call Then
                        Sel_Row = CType(Grid__List.Rows(I3).Cells(Grid_Column.LS_Assigned), DataGridViewComboBoxCell)
                        Exit For
                    End If
                Next
                Dim sSelected As String = ""
                ' Snapshot of the current items and value for the rollback. With no items, the
                ' array has an upper bound of -1 and is empty.
                Dim oldItems(Sel_Row.Items.Count - 1) As Object
                Sel_Row.Items.CopyTo(oldItems, 0)
                Dim oldValue As Object = Sel_Row.Value
                Sel_Row.Value = ""
                Sel_Row.Items.Clear()
                I2 = 0
                ' The IDs are split into sNewLS starting at index 1, and slot 0 stays unused.
                ReDim sNewLS(0)
                While sLS <> ""
                    I2 += 1
                    ReDim Preserve sNewLS(I2)
                    sNewLS(I2) = CutIt(sLS, "~")
                End While
                For I2 = 1 To sNewLS.GetUpperBound(0)
                    ' Blank entries and every copy of the chosen ID are skipped. Each remaining ID
                    ' is re-added only through a Personnel_OLD_LIST match.
                    If sNewLS(I2) <> "" AndAlso sNewLS(I2) <> s2 Then
                        For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                            If Personnel_OLD_LIST(I).ID = sNewLS(I2) Then
                                .Locksmiths_Assigned &= Personnel_OLD_LIST(I).ID & "~"
                                With Sel_Row
                                    If My_Settings.View_Tech_Names = True Then
                                        If Personnel_OLD_LIST(I).Call_Sign <> "" Then
                                            If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Call_Sign
                                            .Items.Add(Personnel_OLD_LIST(I).Call_Sign)
                                        Else
                                            If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Per_Name
                                            .Items.Add(Personnel_OLD_LIST(I).Per_Name)
                                        End If
                                    Else
                                        If sSelected = "" Then sSelected = Personnel_OLD_LIST(I).Displayed_ID
                                        .Items.Add(Personnel_OLD_LIST(I).Displayed_ID)
                                    End If
                                End With
                            End If
                        Next
                    End If
                Next
                ' The record's own AutoID is sent here. It equals selected_Call because the record
                ' was found by that value.
                Select Case IP_Active_Now
                    Case 0
                        Success = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", .AutoID, Sched.Assigned, .Locksmiths_Assigned)
                    Case 1
                        Success = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", .AutoID, Sched.Assigned, .Locksmiths_Assigned)
                    Case 2
                        Success = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", .AutoID, Sched.Assigned, .Locksmiths_Assigned)
                End Select
                ' Failure restores the stored list, the old items and the old value, so the record
                ' and the grid both match what the service still holds.
                If Success = False Then
                    .Locksmiths_Assigned = sOld
                    Sel_Row.Items.Clear()
                    Sel_Row.Items.AddRange(oldItems)
                    Sel_Row.Value = oldValue
                    Exit Sub
                End If
                Sel_Row.Value = sSelected
                SC__buttCancel.Focus()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LS-Assigned Delete")
        End Try
    End Sub
    ''' <summary>
    ''' MeMe.Location is a list of location numbers separated by "*". "2*5*" gives nLoc(1) = 2 and
    ''' nLoc(2) = 5. Each number that matches a Locs entry becomes one menu item, and numbers with
    ''' no entry give none.
    ''' </summary>
    Private Sub Select_Locations(ByVal mClick As MenuItem)
        Dim locations As New MenuItem("Location")
        Dim subItem As MenuItem
        Dim I As Integer = 0
        Dim I2 As Integer = 0
        Dim mLocation As String = My_Settings.MeMe.Location
        Dim sLoc As String = ""
        Dim nLoc() As Single = New Single(0) {}
        While mLocation <> ""
            I2 += 1
            ReDim Preserve nLoc(I2)
            ' The text from CutIt is converted to Single on assignment, so a part that is not a
            ' number throws while the menu is being built.
            nLoc(I2) = CutIt(mLocation, "*")
        End While

        For I2 = 1 To nLoc.GetUpperBound(0)
            For I = 1 To Locs.Location.GetUpperBound(0)
                If nLoc(I2) = Locs.Location(I).ID_Num Then
                    sLoc = Locs.Location(I).Loc_Name
                    subItem = New MenuItem(sLoc, AddressOf menu_Location_1)
                    locations.MenuItems.Add(subItem)
                    ' The item's Name carries the location's ID_Num as text. menu_Location_1 reads
                    ' it back with CSng.
                    subItem.Name = Locs.Location(I).ID_Num
                    Exit For
                End If
            Next
        Next

        mClick.MenuItems.Add(locations)
    End Sub
    ''' <summary>
    ''' The texts added here must match the Select Case in menu_Next_Action_1 exactly, or the click
    ''' sends 0.
    ''' </summary>
    Public Sub Add_Actions(ByVal mClick As MenuItem)
        Dim actions As New MenuItem("Next Action")
        actions.MenuItems.Add("1st Contact", AddressOf menu_Next_Action_1)
        '*****
        actions.MenuItems.Add("No Answer - Call Back", AddressOf menu_Next_Action_1)
        '*****
        actions.MenuItems.Add("Researching Parts for Quote", AddressOf menu_Next_Action_1)
        '*****
        actions.MenuItems.Add("Waiting on Parts", AddressOf menu_Next_Action_1)
        '*****
        actions.MenuItems.Add("Parts Arrived, Contact Customer", AddressOf menu_Next_Action_1)
        '*****
        actions.MenuItems.Add("Perform Service", AddressOf menu_Next_Action_1)
        '*****
        mClick.MenuItems.Add(actions)
    End Sub
    ''' <summary>
    ''' Offers each person whose JobTitle is Locksmith, Owner or Tech and whose ID is not yet in the
    ''' call's assigned list. The item shows the name and Displayed_ID, and its Name holds the ID
    ''' for menu_Locksmith_Assigned_Add_1.
    ''' </summary>
    Public Sub Add_LSs(ByVal mClick As MenuItem)
        Dim LSs As New MenuItem("Add Locksmith to Job")
        Dim I As Integer = 0
        Dim subItem As New MenuItem
        Dim I2 As Integer = 0
        Dim I3 As Integer = 0
        For I3 = 1 To Scheduled_Call.GetUpperBound(0)
            If Scheduled_Call(I3).AutoID = selected_Call Then Exit For
        Next
        With Scheduled_Call(I3)
            Dim sLS As String = .Locksmiths_Assigned
            Dim sNewLS() As String = New String(0) {}
            Dim bfound As Boolean
            ReDim sNewLS(0)
            ' Splits the assigned list into sNewLS from index 1. An empty list leaves only slot 0,
            ' so the inner check finds nothing and every eligible person is offered.
            While sLS <> ""
                I2 += 1
                ReDim Preserve sNewLS(I2)
                sNewLS(I2) = CutIt(sLS, "~")
            End While


            For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Locksmith Or Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Owner Or Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Tech Then

                    bfound = False
                    For I2 = 1 To sNewLS.GetUpperBound(0)
                        If sNewLS(I2) = "" Then bfound = True
                        If Personnel_OLD_LIST(I).ID = sNewLS(I2) Then bfound = True
                    Next
                    If bfound = False Then
                        subItem = New MenuItem(Personnel_OLD_LIST(I).Per_Name & " - " & Personnel_OLD_LIST(I).Displayed_ID, AddressOf menu_Locksmith_Assigned_Add_1)
                        LSs.MenuItems.Add(subItem)
                        ' The Name is set after the item is added. The handler reads it as the ID
                        ' to append.
                        subItem.Name = Personnel_OLD_LIST(I).ID
                    End If
                End If
            Next
        End With
        mClick.MenuItems.Add(LSs)
    End Sub
    ''' <summary>
    ''' The counterpart of Add_LSs. It lists only eligible people whose ID is already in the call's
    ''' list, and each item's Name holds the ID that menu_Locksmith_Assigned_Delete_1 will remove.
    ''' </summary>
    Public Sub Delete_LSs(ByVal mClick As MenuItem)
        Dim LSs As New MenuItem("Remove Locksmith from Job")
        Dim I As Integer = 0
        Dim subItem As New MenuItem
        Dim I2 As Integer = 0
        Dim I3 As Integer = 0
        For I3 = 1 To Scheduled_Call.GetUpperBound(0)
            If Scheduled_Call(I3).AutoID = selected_Call Then Exit For
        Next
        With Scheduled_Call(I3)
            Dim sLS As String = .Locksmiths_Assigned
            Dim sNewLS() As String = New String(0) {}
            Dim bfound As Boolean
            ReDim sNewLS(0)
            While sLS <> ""
                I2 += 1
                ReDim Preserve sNewLS(I2)
                sNewLS(I2) = CutIt(sLS, "~")
            End While

            For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Locksmith Or _
                                   Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Owner Or _
                                   Personnel_OLD_LIST(I).JobTitle = Per.mod_Per.Job_Titles.Tech Then

                    bfound = False
                    ' An exact string match on the ID, so "7" does not match "17".
                    For I2 = 1 To sNewLS.GetUpperBound(0)
                        If Personnel_OLD_LIST(I).ID = sNewLS(I2) Then bfound = True
                    Next
                    If bfound = True Then
                        subItem = New MenuItem(Personnel_OLD_LIST(I).Per_Name & " - " & Personnel_OLD_LIST(I).Displayed_ID, AddressOf menu_Locksmith_Assigned_Delete_1)
                        LSs.MenuItems.Add(subItem)
                        subItem.Name = Personnel_OLD_LIST(I).ID
                    End If
                End If
            Next
        End With
        mClick.MenuItems.Add(LSs)
    End Sub
    Private Sub Grid__List_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid__List.MouseDown
        ' Saves where the button went down, so the menu opens there when CellMouseUp fires.
        pLoc = e.Location
    End Sub

    ''' <summary>
    ''' Paints only the Location column, with a vertical gradient. It runs from a lighter form of
    ''' the cell's stored back colour at the top to the style's back colour at the bottom. The
    ''' border and content are then drawn over it, and Handled stops the grid's default painting.
    ''' </summary>
    Private Sub gSCalls_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles Grid__List.CellPainting
        If e.ColumnIndex = Grid_Column.Location AndAlso e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then
            Dim newAlpha As Byte = Grid__List.Item(e.ColumnIndex, e.RowIndex).Style.BackColor.A
            Dim newRed As Byte = Grid__List.Item(e.ColumnIndex, e.RowIndex).Style.BackColor.R
            Dim newGreen As Byte = Grid__List.Item(e.ColumnIndex, e.RowIndex).Style.BackColor.G
            Dim newBlue As Byte = Grid__List.Item(e.ColumnIndex, e.RowIndex).Style.BackColor.B

            ' Byte plus the Integer literal is computed as an Integer, so it cannot overflow. Any
            ' sum above 250 becomes 255. For back colour (255, 0, 100, 200): alpha becomes 255,
            ' red 120, green 220 and blue 255.
            If newAlpha + 120 <= 250 Then
                newAlpha = CType(newAlpha + 120, Byte)
            Else
                newAlpha = 255
            End If

            If newBlue + 120 <= 250 Then
                newBlue = CType(newBlue + 120, Byte)
            Else
                newBlue = 255
            End If

            If newRed + 120 <= 250 Then
                newRed = CType(newRed + 120, Byte)
            Else
                newRed = 255
            End If

            If newGreen + 120 <= 250 Then
                newGreen = CType(newGreen + 120, Byte)
            Else
                newGreen = 255
            End If

            Dim gradientStartColor As Color = Color.FromArgb(CInt(newAlpha), CInt(newRed), CInt(newGreen), CInt(newBlue))
            Dim gradientEndColor As Color = e.CellStyle.BackColor

            Dim afGradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = _
                New System.Drawing.Drawing2D.LinearGradientBrush(e.CellBounds, gradientStartColor, gradientEndColor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(afGradientBrush, e.CellBounds)
            afGradientBrush.Dispose()
            e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
            e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the sorted column again flips its direction. Clicking any other column, or clicking
    ''' when nothing is sorted, sorts ascending.
    ''' </summary>
    Private Sub gSCalls_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid__List.ColumnHeaderMouseClick
        If Grid__List.SortedColumn Is Nothing Then
            Grid__List.Sort(Grid__List.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf Grid__List.SortedColumn.Name = Grid__List.Columns(e.ColumnIndex).Name Then
            Grid__List.Sort(Grid__List.Columns(e.ColumnIndex), CType(IIf(Grid__List.SortOrder = SortOrder.Ascending, System.ComponentModel.ListSortDirection.Descending, System.ComponentModel.ListSortDirection.Ascending), System.ComponentModel.ListSortDirection))
        Else
            Grid__List.Sort(Grid__List.Columns(e.ColumnIndex), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub



    Private Sub tsbuttRefresh_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbuttRefresh.Click
        Refresh__Start()
    End Sub
    ''' <summary>
    ''' Each click starts a new thread.
    ''' </summary>
    Private Sub Refresh__Start()
        Dim Refresher As New Threading.Thread(AddressOf Refresh__Thread)
        Refresher.Start()
    End Sub
    Private Sub Refresh__Thread()
        ' Invoke runs Refresh__Finished on the form's thread and blocks the worker until it
        ' returns.
        Me.Invoke(New MethodInvoker(AddressOf Refresh__Finished))
    End Sub
    Private Sub Refresh__Finished()

    End Sub

    ''' <summary>
    ''' The panel is hidden first, so it closes even when the service call fails or throws. The row
    ''' is found by selected_Call, and the record by that row's ID.
    ''' </summary>
    Private Sub sc__buttAccept_SC_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sc__buttAccept_SC_Date.Click
        Try
            SC__pSC_Date.Visible = False
            Dim Test As Boolean = False
            Dim I As Integer = 0
            Dim iRow As Integer
            For iRow = 0 To Grid__List.Rows.Count - 1
                If Grid__List.Rows(iRow).Cells(Grid_Column.ID).Value = selected_Call Then Exit For
            Next
            For I = 1 To Scheduled_Call.GetUpperBound(0)
                If Scheduled_Call(I).AutoID = Grid__List.Rows(iRow).Cells(Grid_Column.ID).Value Then Exit For
            Next
            Select Case IP_Active_Now
                Case 0
                    ' The picker's Value is sent as a string produced by CStr, so its format
                    ' follows the current culture.
                    Test = My.WebServices.WelroTra_sc_p_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", Scheduled_Call(I).AutoID, Sched.Date_Scheduled, CStr(dtpSC_Date.Value))
                Case 1
                    Test = My.WebServices.WelroTra_sc_b_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", Scheduled_Call(I).AutoID, Sched.Date_Scheduled, CStr(dtpSC_Date.Value))
                Case 2
                    Test = My.WebServices.WelroTra_evrivik_WebService1.SC__Update_Scheduled_Calls("YOUR_SERVICE_PASSWORD", Scheduled_Call(I).AutoID, Sched.Date_Scheduled, CStr(dtpSC_Date.Value))
            End Select
            ' On failure, the record and the grid keep the old date.
            If Test = False Then Exit Sub
            Scheduled_Call(I).Scheduled_Date = CDate(dtpSC_Date.Text)
            ' The grid cell receives the picker's Value with its time. menu_Scheduled_Date_1 drops
            ' that time when it next loads the picker.
            Grid__List.Rows(iRow).Cells(Grid_Column.Date_Schedued).Value = dtpSC_Date.Value
        Catch ex As Exception
            ' Any exception is reported with the caption "Schedule".
            MessageBox.Show(ex.Message, "Schedule")
        End Try
    End Sub

    Private Sub SC__buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SC__buttCancel.Click
        ' Closes the date panel without saving. The picker keeps its value until
        ' menu_Scheduled_Date_1 reloads it.
        SC__pSC_Date.Visible = False
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Also closes the date panel without saving anything.
        SC__pSC_Date.Visible = False
    End Sub
End Class
