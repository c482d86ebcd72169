' Shows the skills and groups assigned to one person and lets the operator assign, unassign and
' define groups through a right-click menu. On first load it subscribes to the shared WCF_Engine
' response event. New_User_Selected records the person, and the next Refresh_Screen sends three
' requests tagged with this control's page ID: groups, skills and the person's assignments.
' Replies are marshalled onto the UI thread and dispatched by header. Skill and group rows are
' merged into SandG, and the assignment reply filters SandG into usertable, which feeds the grid.
' Menu actions send assign, unassign, add, edit or delete packets, and the server's reply text is
' shown in a message box.
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR
Imports System.Windows
Imports System.Text.RegularExpressions
Public Class ucGroups

    ''' <summary>
    ''' Label that starts one controlSpacing in from the top-left corner and sizes itself to its
    ''' text.
    ''' </summary>
    Private Class _labeler1 : Inherits Label ' Layout control
        Sub New()

            Me.Left = controlSpacing
            Me.Top = controlSpacing
            Me.Text = ""
            Me.AutoSize = True 'AutoSize is a simple means of concurrent row positioning
        End Sub
    End Class

    ''' <summary>
    ''' Shared across all instances, so changing it moves the starting offset of every _labeler1
    ''' created afterwards.
    ''' </summary>
    Private Shared controlSpacing As Integer = 7 ' Global layout parameters
    Private Const FILE_TAG As String = "ucGroups" 'Holds the file "Tag" used as the first part of the error message.

    Private isControlSetup As Boolean = False 'initialized to the control layout yet
    Private firstRefresh As Boolean = False 'denotes SkillSets has been enumerated once.
    ''' <summary>
    ''' Set True by Refresh_Screen just before the requests go out and reset by New_User_Selected,
    ''' so each selected person is fetched once, however often Refresh_Screen is called.
    ''' </summary>
    Private isUser_Data_Loaded As Boolean = False 'denotes The user data has not been requested yet
    Private isUser_Selected As Boolean = False 'denotes that a user has been selected.

    ''' <summary>
    ''' Supplies the MA_ID that scopes the group request and new groups; when no account is passed
    ''' in, New_User_Selected looks it up from the person's location.
    ''' </summary>
    Dim Selected_MA As Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Sent with every request so Connection_Response can ignore replies meant for other screens
    ''' listening to the same shared Response event.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()    'Unique identifier for request/response pairs

    Dim sType As String = ""

    ''' <summary>
    ''' One table holds both skill rows and group rows, told apart by the Type column ("Skills" or
    ''' "Group") that BuildMemorySandG adds; menus, dialogs and duplicate checks all read from it.
    ''' </summary>
    Dim SandG As New DataTable
    ''' <summary>
    ''' Holds only the SandG rows assigned to the selected person, with SandG's columns, and is the
    ''' grid's data source; the right-click menu also reads it to tick current assignments.
    ''' </summary>
    Dim usertable As New DataTable
    Private per_id As String


    Private Selected_Per As Personnel.Personnel__Detail
    Private Skill_Sets As New List(Of Personnel.SkillSets.SkillSets__Detail)

    Private WithEvents btnAddGroup As Button
    Private WithEvents btnEditGroup As Button
    Private WithEvents btnDeleteGroup As Button
    Private WithEvents btnSaveAssign As Button
    Private WithEvents menu As New ContextMenuStrip
    Private WithEvents label2 As New Label

#Region "Control Events"
    ''' <summary>
    ''' Subscription and screen reset happen only on the first Load, so reloading the control never
    ''' adds a second Response handler, which would handle each reply twice.
    ''' </summary>
    Private Sub ucGroups_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not isControlSetup Then  'The first time only...
            handlerInitialize()
            Setup_Screen("") 'This will init to no defined user
            isControlSetup = True 'Does not need initialization any longer
        End If

        Refresh_Screen() 'When loaded all the required meta data should be available to work with.
    End Sub


    'Called to clean up WCF operational posture
    Friend Sub Shutdown()

        ' Detaches from the shared engine event; without this the engine keeps a reference to the
        ' control and keeps routing replies to it after disposal.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response


    End Sub

    ''' <summary>
    ''' Appends one menu item per Group row, with the title as text and AutoNum in Tag, to the items
    ''' already in the menu.
    ''' </summary>
    Private Sub PopulateMenu()
        Dim SkillGroups As New List(Of ToolStripMenuItem)
        Dim groupRows As EnumerableRowCollection(Of DataRow) = SandG.AsEnumerable().Where(Function(row) row.Field(Of String)("Type") = "Group").Select(Function(row) row)
        If groupRows.Any() Then
            For Each row As DataRow In groupRows
                Dim menuItem1 As New ToolStripMenuItem()
                menuItem1.Text = row("Title") ' Set the item title
                menuItem1.Tag = row("AutoNum") ' Use AutoNum Set the item tag (hidden value)

                SkillGroups.Add(menuItem1)
            Next
        End If
        Menu.Items.AddRange(SkillGroups.ToArray)
    End Sub

    'New user selected
    Friend Sub New_User_Selected(MA As Master_Account.Master_Account__Detail, user As Personnel.Personnel__Detail)
        ' Only records the selection and marks the data as not loaded; no request is sent until
        ' Refresh_Screen runs.
        Selected_MA = MA
        Selected_Per = user
        per_id = user.ID
        If IsNothing(Selected_MA) Then Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(Selected_Per.Master_Location_New)

        isUser_Data_Loaded = False
        isUser_Selected = True
    End Sub

    ''' <summary>
    ''' Records the given ID as the current person and empties the data through
    ''' _InitializeComponents, which also clears the context menu.
    ''' </summary>
    Private Sub Setup_Screen(input_id As String)
        'Nullify the associated data table
        per_id = input_id
        'Clear the skill sets
        SandG.Clear()


        If SandG.Rows.Count > 0 Then
            SandG = New DataTable 'By creating a NEW datatable and releasing the OLD reference, the original data gets PURGED from memory. 
        End If

        _InitializeComponents()

    End Sub

#End Region

#Region "webServices"
    'Initialize the ucGroups Handler
    Friend Sub handlerInitialize()


        'Connect the Core data request event handler
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    'This is called as many times as possible to get the screen filled in. Without engaging a network transaction.
    Friend Sub Refresh_Screen()

        ' All three conditions must hold: the control is set up, a person is chosen, and that
        ' person's data has not been requested yet. The flag is set before sending, so repeat
        ' calls while replies are pending send nothing.
        If isControlSetup AndAlso
                   isUser_Selected AndAlso
                  Not isUser_Data_Loaded Then

            'When the External director causes a change to a user's data 
            isUser_Data_Loaded = True
            SandG.Clear()
            FireSkillGroupRequest()
            FireSkillsRequest()
            FireAssignmentRequest()
        End If

    End Sub

    Private Sub ucIntialize__Skill_Set()

    End Sub

    'This is the connection response function for all the server requests...
    Private Sub Connection_Response(r As Request_Details)
        Try
            ' Every subscriber sees every reply on the shared event, so replies whose page ID
            ' differs are dropped here.
            If r.Page_ID <> my_page_id Then Exit Sub   'Not our packet!

            ' The event may be raised off the UI thread, so the handling is invoked on the
            ' control's thread before any table or grid is touched.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r) 'Execute in the context of the Form's thread
        Catch ex As Exception
            Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Replies without Results are ignored. Errors while handling are logged without breaking the
    ''' event chain.
    ''' </summary>
    Private Sub Connection_Response__Action(r As Request_Details)
        Dim ResultsMessage As String = String.Empty


        If r.Results IsNot Nothing Then
            Try
                Select Case r.header
                    Case CommsInterface.TCP_Header.Req_UG_Skills
                        BuildMemorySandG(r, "Skills")
                    Case CommsInterface.TCP_Header.Req_UG_Groups
                        BuildMemorySandG(r, "Group")
                    Case CommsInterface.TCP_Header.Req_UG_AU_Assignment
                        BuildUserAssignments(r)
                    Case CommsInterface.TCP_Header.Ack_UG_Assign,
                         CommsInterface.TCP_Header.Ack_UG_Unassign,
                         CommsInterface.TCP_Header.Req_UG_Add_Group,
                         CommsInterface.TCP_Header.Req_UG_Edit_Group,
                         CommsInterface.TCP_Header.Req_UG_Delete_Group
                        ' Acknowledgement and group-edit replies only show the server's text when
                        ' it is not blank; no tables are rebuilt here.
                        If Not String.IsNullOrWhiteSpace(r.Results) Then MsgBox(r.Results)
                End Select
            Catch ex As Exception
                Logger.Record(ex, "C Response Action", FILE_TAG, False)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds usertable from whatever SandG holds when the assignment reply arrives, so skill and
    ''' group rows must already be loaded; otherwise the grid comes out empty. Only the first reply
    ''' row is read.
    ''' </summary>
    Private Sub BuildUserAssignments(r As Request_Details)
        Dim result As DataTable = ConvertStringToDataTable(r.Results)

        usertable = SandG.Clone()
        usertable.Clear()
        If result IsNot Nothing AndAlso (result.Rows.Count > 0 And result.Rows(0).ItemArray.Any) Then
            ' Skill_Sets and Groups hold AutoNum values joined by "*"; blank entries from leading,
            ' trailing or doubled separators are dropped. For example, "*3*7*" becomes {"3","7"}.
            Dim userSkillSets As List(Of String) = result.Rows(0)("Skill_Sets").ToString.Split("*"c).ToList()
            userSkillSets.RemoveAll(Function(x) String.IsNullOrWhiteSpace(x))
            Dim Groups As List(Of String) = result.Rows(0)("Groups").ToString.Split("*"c).ToList()

            Groups.RemoveAll(Function(x) String.IsNullOrWhiteSpace(x))
            ' Skill rows are copied first and group rows second, so the grid lists the person's
            ' skills before their groups.
            For Each row As DataRow In SandG.Rows
                If row("Type") = "Skills" Then
                    Dim matchedRows As IEnumerable(Of DataRow) = SandG.AsEnumerable().
                                                    Where(Function(row1) row1.Field(Of String)("AutoNum") = row("AutoNum") And
                                                    userSkillSets.Contains(row1("AutoNum"))).
                                                    Select(Function(row1) row1)

                    ' Check if any rows match the criteria
                    If matchedRows.Any() Then
                        Dim newrows As DataRow = usertable.NewRow
                        newrows.ItemArray = row.ItemArray
                        usertable.Rows.Add(newrows)
                    End If
                End If
            Next
            ' Each Group row whose AutoNum is in the person's Groups list is copied into
            ' usertable.
            For Each row As DataRow In SandG.Rows
                If row("Type") = "Group" And Groups.Contains(row("AutoNum")) Then
                    Dim matchedRows As IEnumerable(Of DataRow) = SandG.AsEnumerable().
                                                    Where(Function(row1) row1.Field(Of String)("AutoNum") = row("AutoNum") And
                                                    Groups.Contains(row1("AutoNum"))).
                                                    Select(Function(row1) row1)

                    ' Check if any rows match the criteria
                    If matchedRows.Any() Then
                        Dim newrows As DataRow = usertable.NewRow
                        newrows.ItemArray = row.ItemArray
                        usertable.Rows.Add(newrows)
                    End If
                End If
            Next
        End If
        ' After binding, the grid is rebuilt from the table's columns and sized to fit, editing is
        ' turned off, and all columns except Title and Type are hidden.
        With gdSkillGroups
            .SetDataBinding(usertable, "AutoNum")
            .RetrieveStructure()
            .AutoSizeColumns()
            .AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        End With
        HideNotNeeded()
    End Sub
    ''' <summary>
    ''' Parses one reply, adds the Type and Assign columns if they are missing, and stamps every row
    ''' with the given type, so skills and groups can live side by side in SandG.
    ''' </summary>
    Private Sub BuildMemorySandG(r As Request_Details, type As String)
        Dim ResultTable As DataTable = ConvertStringToDataTable(r.Results)


        ' Check if "Type" column exists, and add it if it doesn't
        If ResultTable.Columns("Type") Is Nothing Then
            Dim typeColumn As New DataColumn("Type", GetType(String))
            ResultTable.Columns.Add(typeColumn)
        End If

        If ResultTable.Columns("Assign") Is Nothing Then
            Dim typeColumn As New DataColumn("Assign", GetType(Boolean))
            ResultTable.Columns.Add(typeColumn)
        End If

        ' Every row in this reply gets the same type; the type comes from the request header, not
        ' from the data.
        For Each row As DataRow In ResultTable.Rows
            row("Type") = type ' Set the "Type" value for each row
        Next


        ' Copy the modified ResultTable to SandG
        If SandG.Rows.Count = 0 Then
            ' The first batch to arrive defines SandG's columns; later batches are merged in, so
            ' the skills and groups replies may come back in either order.
            SandG = ResultTable.Copy()
        Else
            SandG.Merge(ResultTable)
        End If

        If type = "Groups" Then
            Dim matchingRows As IEnumerable(Of DataRow) = SandG.AsEnumerable().
    Where(Function(row) row.Field(Of String)("MA_ID") = Selected_MA.MA_ID).
    Select(Function(row) row)

            If matchingRows.Any() Then
                SandG = matchingRows.CopyToDataTable
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only Title and Type stay visible; the key and any other server columns remain in the table
    ''' but are hidden.
    ''' </summary>
    Private Sub HideNotNeeded()


        Dim RequiredColumns As New List(Of String) From {"Title", "Type"}
        With gdSkillGroups
            For Each column As Janus.Windows.GridEX.GridEXColumn In .RootTable.Columns
                ' Hide unnecessary columns
                If RequiredColumns.Contains(column.Key) Then
                    column.Visible = True
                Else
                    column.Visible = False

                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Adds 5 to each visible column's width. Under 100 the grid is hidden, and the result is never
    ''' below 200. Example: visible widths 40 and 50 give 45 + 55 = 100, so the grid stays visible,
    ''' and 200 is returned.
    ''' </summary>
    Private Function gettotalwidth() As Integer

        If isControlSetup = False Then Return 0

        Dim totalWidth As Integer = 0

        ' Loop through each column and calculate the total width
        For Each column As Janus.Windows.GridEX.GridEXColumn In gdSkillGroups.RootTable.Columns
            If column.Visible Then
                totalWidth += column.Width + 5
            End If
        Next
        ' Also shows or hides the grid, so calling this changes visibility as well as returning a
        ' width.
        If totalWidth < 100 Then gdSkillGroups.Visible = False Else gdSkillGroups.Visible = True
        'end the minimum size of the gdSkillGroups
        Return IIf(totalWidth < 200, 200, totalWidth)
    End Function

    Private Function gettotalheight() As Integer

        If isControlSetup = False Then Return 0


        ' Example: 10 rows gives 10*25 = 250, which is not above 500, so 10*20 + 63 = 263; 30 rows
        ' gives 750 > 500, so 500 + 63 = 563.
        Return IIf(gdSkillGroups.RowCount * 25 > 500, 500, gdSkillGroups.RowCount * 20) + 63

    End Function


    ''' <summary>
    ''' Decodes the reply text: ";" separates rows, "|" separates fields, and "^" separates a column
    ''' name from its value. "AutoNum^3|Title^Lift;AutoNum^4|Title^Drive" yields two rows with
    ''' AutoNum and Title columns, all typed String.
    ''' </summary>
    Private Function ConvertStringToDataTable(encodedString As String) As DataTable
        Dim dt As New DataTable()

        Dim rows = encodedString.Split(";"c)
        For Each row In rows
            Dim columns = row.Split("|"c)
            Dim dr As DataRow = dt.NewRow()

            For Each column In columns
                Dim columnData = column.Split("^"c)

                ' A field without exactly one "^" is skipped. A column first seen in a later row
                ' is added then, and earlier rows hold DBNull in it.
                If columnData.Length = 2 Then
                    Dim columnName = columnData(0)
                    Dim columnValue = columnData(1)

                    Dim addColumn = Not dt.Columns.Contains(columnName)
                    If addColumn Then
                        dt.Columns.Add(columnName, GetType(String))
                    End If

                    dr(columnName) = columnValue
                End If
            Next

            ' A row is added for every ";" segment, even an empty one, so a trailing ";" produces
            ' a row with no values.
            dt.Rows.Add(dr)
        Next


        Return dt
    End Function

    ''' <summary>
    ''' Groups are requested for the selected master account, so Selected_MA must be set before this
    ''' runs.
    ''' </summary>
    Private Sub FireSkillGroupRequest()
        Try
            ' Build / Send packet
            IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_Groups, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {String.Empty}, {Selected_MA.MA_ID}, Nothing)

        Catch ex As Exception
            Logger.Record(ex, "FireSkillGroupRequest", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Skills are requested with no filter parameters.
    ''' </summary>
    Private Sub FireSkillsRequest()
        Try
            ' Build / Send packet
            IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_Skills, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, Nothing, Nothing)

        Catch ex As Exception
            Logger.Record(ex, "FireSkillsRequest", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' The person's ID is the only parameter; the reply carries the "*"-joined Skill_Sets and
    ''' Groups lists that BuildUserAssignments reads.
    ''' </summary>
    Private Sub FireAssignmentRequest()
        Try
            ' Build / Send packet
            IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_AU_Assignment, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {per_id}, Nothing, Nothing)

        Catch ex As Exception
            Logger.Record(ex, "FireAssignmentRequest", FILE_TAG, False)
        End Try
    End Sub

#End Region

#Region "Component Set Ups"

    ' This routine is called after any "selected" data from stage 2 is received.
    Private Sub _InitializeComponents()

        ' Empties the skill/group data and the context menu, so both are rebuilt from fresh
        ' replies.
        SandG.Clear()

        Menu.Items.Clear()
    End Sub

    ''' <summary>
    ''' sType must match a value stamped by BuildMemorySandG ("Skills" or "Group"). Items start
    ''' unchecked, with Title shown and AutoNum as the hidden value.
    ''' </summary>
    Private Function BuildItems(sType As String) As List(Of ItemData)
        Dim items As New List(Of ItemData)
        For Each row As DataRow In SandG.AsEnumerable()
            If row.Field(Of String)("Type") = sType Then
                items.Add(New ItemData With {
                    .DisplayText = row.Field(Of String)("Title"),
                    .HiddenValue = row.Field(Of String)("AutoNum"),
                    .checked = False
                })
            End If
        Next
        Return items
    End Function
    ''' <summary>
    ''' The name is asked for first, and a blank or cancelled name ends the action. Then the chosen
    ''' skills are sent with the account ID and the name.
    ''' </summary>
    Private Sub AddGroup_Click(sender As Object, e As EventArgs) Handles btnAddGroup.Click
        Dim GroupName As String
        'for validation
        GroupName = GetValidGroupName()
        If Not String.IsNullOrWhiteSpace(GroupName) Then
            Dim AddGroupItems As List(Of ItemData)

            Try
                ' Build item list for selection
                AddGroupItems = BuildItems("Skills")

                ' Open the selection dialog to the user

                Dim selection As New SelectionDialog(AddGroupItems, True, "Skills to Include")

                ' Check the dialog result
                If selection.ShowDialog() = DialogResult.OK Then
                    'gather the selection from the assign dialog

                    Dim selectedItems As Array = selection.GetSelectedItems().ToArray()
                    ' Build / Send packet 
                    IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_Add_Group, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {Selected_MA.MA_ID, GroupName}, selectedItems, Nothing)
                End If
            Catch ex As Exception
                Logger.Record(ex, "AddGroupRequest", FILE_TAG, False)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Three steps: pick one group, confirm or rename it with its current title as the default,
    ''' then pick its skills, with the current ones pre-checked.
    ''' </summary>
    Private Sub EditGroup_Click(sender As Object, e As EventArgs) Handles btnEditGroup.Click
        Dim editItems As List(Of ItemData)
        ' Build items and open dialog
        editItems = BuildItems("Group")
        Dim SelectedGroup As Long
        Dim groupName As String

        Dim selection As New SelectionDialog(editItems, False, "Select Group to Edit")
        ' Show dialog and get result
        If selection.ShowDialog() = DialogResult.OK Then
            ' Only the first selected item is used, and its hidden AutoNum becomes the group key.
            SelectedGroup = selection.GetSelectedItems.Item(0)
            groupName = GetValidGroupName(selection.GetSelectedTitles.Item(0))
            If groupName = String.Empty Then Return

            ' The group row's Skill_Sets column is read as a "*"-joined list of AutoNums to decide
            ' which skills start checked.
            Dim matchingRows As IEnumerable(Of DataRow) = SandG.AsEnumerable().Where(Function(row) row.Field(Of String)("AutoNum") = SelectedGroup).Select(Function(row) row)
            'prep data for subselection
            Dim SelectedSkillsEIG As List(Of String) = matchingRows.FirstOrDefault()("Skill_Sets").ToString.Split("*"c).ToList()

            SelectedSkillsEIG.RemoveAll(Function(x) String.IsNullOrWhiteSpace(x))

            Dim subMenu As New List(Of ItemData)

            If matchingRows.Any() Then
                For Each row As DataRow In SandG.AsEnumerable()
                    ' Matches the "Skills" type; a skill is pre-checked when its AutoNum appears
                    ' in the group's Skill_Sets list.
                    If row.Field(Of String)("Type").Contains("Skill") Then
                        subMenu.Add(New ItemData With {
                                    .DisplayText = row.Field(Of String)("Title"),
                                    .HiddenValue = row.Field(Of String)("AutoNum"),
                                    .checked = IIf(SelectedSkillsEIG.Contains(row.Field(Of String)("AutoNum")), True, False)
                               })
                    End If
                Next
                Dim AddSetToGroupDialog As New SelectionDialog(subMenu, True, "Select Skills to Assign")
                If AddSetToGroupDialog.ShowDialog = DialogResult.OK Then
                    Dim NewSelection As Array = AddSetToGroupDialog.GetSelectedItems().ToArray
                    ' The edit request carries the group key and name plus the full new skill
                    ' selection, not just the changes.
                    IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_Edit_Group, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {SelectedGroup, groupName}, NewSelection, Nothing)
                End If
            End If
        End If
    End Sub
    Private Sub DeleteGroup_Click(sender As Object, e As EventArgs) Handles btnDeleteGroup.Click
        Dim deleteItems As List(Of ItemData)
        deleteItems = BuildItems("Group")
        Dim SelectedGroup As Long
        Dim groupName As String
        Dim Deleteselection As New SelectionDialog(deleteItems, False, "Select Group to Delete")
        ' Show the dialog and get result
        If Deleteselection.ShowDialog() = DialogResult.OK Then
            ' The delete request goes out as soon as a group is chosen, with no further
            ' confirmation.
            SelectedGroup = Deleteselection.GetSelectedItems.Item(0)

            'make the reqeust for Deletion of the selected group
            IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Req_UG_Delete_Group, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {SelectedGroup}, Nothing, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Keeps prompting until the name passes both checks or the input comes back empty; a cancelled
    ''' InputBox returns empty, so callers treat an empty result as abort.
    ''' </summary>
    Private Function GetValidGroupName(Optional dfString As String = "") As String
        Dim validated As Boolean = False
        Dim userInput As String = String.Empty

        While Not validated
            userInput = InputBox("Enter the name of the group", "Add Group", dfString)

            ' Empty input ends the loop at once and is returned as is.
            If userInput = String.Empty Then
                Exit While
            End If
            ' Validate the input using a regular expression (e.g., alphanumeric characters only)
            If Regex.IsMatch(userInput, "^[a-zA-Z0-9 ]{1,50}$") Then
                ' Validate if the group already exists
                Dim isDuplicate As Boolean = checkDuplicateGroups(userInput)
                ' A name equal to the default is allowed even when it matches, so an edit can keep
                ' its current name.
                If isDuplicate And Not userInput = dfString Then
                    ' Duplicate group found, display error message
                    System.Windows.MessageBox.Show("Duplicate group name. Please try another group name", "Invalid Input", MessageBoxButton.OK, MessageBoxImage.Error)
                Else
                    ' Input is valid and not a duplicate
                    validated = True
                End If
            Else
                ' Show error message for invalid input
                System.Windows.MessageBox.Show("Please enter a valid group name containing only alphanumeric characters with a maximum of 50 characters ", "Invalid Input", MessageBoxButton.OK, MessageBoxImage.Error)
            End If
        End While

        Return userInput
    End Function
    Function checkDuplicateGroups(gprname As String) As Boolean
        ' The regex admits only letters, digits and spaces, so the Like pattern has none of Like's
        ' wildcard characters and works as a plain comparison. Titles of skill rows count too,
        ' since no Type filter is applied.
        Dim matchingRows As IEnumerable(Of DataRow) = SandG.AsEnumerable().Where(Function(row) row.Field(Of String)("Title") Like gprname).Select(Function(row) row)

        If matchingRows.Any() Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

    Private Delegate Sub Connection_Response__ActionDel(r As Request_Details)

    ''' <summary>
    ''' Disposal detaches the engine handler through Shutdown.
    ''' </summary>
    Private Sub ucGroups_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Shutdown()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole context menu on each right click, so check marks follow the latest
    ''' usertable contents.
    ''' </summary>
    Private Sub RightClickMenuBuild(e As System.Windows.Forms.MouseEventArgs)

        Dim SubMenuItem As List(Of ToolStripMenuItem) ' Create the list of items to build when we're done.
        Dim assignedGroups As EnumerableRowCollection(Of DataRow)
        Dim assignedSkillSets As EnumerableRowCollection(Of DataRow)
        ' Any other mouse button does nothing.
        If e.Button = MouseButtons.Right Then


            Dim menuItem As ToolStripMenuItem


            ' Old items are removed first so entries from an earlier click do not pile up.
            menu.Items.Clear()
            SubMenuItem = New List(Of ToolStripMenuItem)()
            'Code for Populating groups

            assignedGroups = SandG.AsEnumerable().Where(Function(row) row.Field(Of String)("Type") = "Group").Select(Function(row) row)
            If assignedGroups.Any() Then
                menuItem = New ToolStripMenuItem()
                menuItem.Text = "Assign/Unassign Groups"
                SubMenuItem.Add(menuItem)
                Dim userGroups As New List(Of String)
                ' With no assignment data yet, every group is shown unticked.
                If usertable.Rows.Count <> 0 Then
                    userGroups = usertable.AsEnumerable().Where(Function(row) row.Field(Of String)("Type") = "Group").Select(Function(row) row.Field(Of String)("AutoNum")).ToList()
                End If


                For Each row As DataRow In assignedGroups

                    If Not IsDBNull(row("Title")) Then
                        'add the Title of the Skill/Set/Group
                        Dim menuSubItem As New System.Windows.Forms.ToolStripMenuItem(row("Title"), Nothing, New System.EventHandler(AddressOf Me.SubItem_Click))
                        menuSubItem.Text = row("Title") ' Set the item title
                        menuSubItem.Tag = row("AutoNum") ' Use AutoNum Set the item tag (hidden value)
                        ' A tick means the person currently has the group; SubItem_Click reads
                        ' this state to choose between assign and unassign.
                        If userGroups.Contains(row("AutoNum")) Then
                            menuSubItem.Checked = True
                        Else
                            menuSubItem.Checked = False
                        End If
                        menuItem.DropDownItems.Add(menuSubItem)
                    End If
                Next
                menu.Items.AddRange(SubMenuItem.ToArray)
            End If


            ' Group definition commands are added only inside this block, so "Define Groups"
            ' appears only when at least one skill row exists.
            assignedSkillSets = SandG.AsEnumerable().Where(Function(row) row.Field(Of String)("Type") = "Skills").Select(Function(row) row)
            If assignedSkillSets.Any() Then
                menuItem = New ToolStripMenuItem()
                menuItem.Text = "Assign/Unassign Skills"
                SubMenuItem.Add(menuItem)
                Dim userSkills As List(Of String)
                userSkills = usertable.AsEnumerable().Where(Function(row) row.Field(Of String)("Type") = "Skills").Select(Function(row) row.Field(Of String)("AutoNum")).ToList()

                For Each row As DataRow In assignedSkillSets
                    'add the Title of the Skill/Set/Group
                    Dim menuSubItem As New System.Windows.Forms.ToolStripMenuItem(row("Title"), Nothing, New System.EventHandler(AddressOf Me.SubItem_Click))
                    menuSubItem.Text = row("Title") ' Set the item title
                    menuSubItem.Tag = row("AutoNum") ' Use AutoNum Set the item tag (hidden value)
                    If userSkills.Contains(row("AutoNum")) Then
                        menuSubItem.Checked = True
                    Else
                        menuSubItem.Checked = False
                    End If
                    menuItem.DropDownItems.Add(menuSubItem)
                Next
                'add group options
                Dim DefineGroups As New ToolStripMenuItem With {.Name = "DefineGroups", .Text = "Define Groups"}
                ' Add, edit and delete reuse the button click handlers, so the menu and the
                ' buttons do the same thing.
                SubMenuItem.Add(DefineGroups)
                DefineGroups.DropDownItems.Add("Add Group", Nothing, New System.EventHandler(AddressOf Me.AddGroup_Click))
                DefineGroups.DropDownItems.Add("Edit Group", Nothing, New System.EventHandler(AddressOf Me.EditGroup_Click))
                DefineGroups.DropDownItems.Add("Delete Group", Nothing, New System.EventHandler(AddressOf Me.DeleteGroup_Click))

                menu.Items.AddRange(SubMenuItem.ToArray)
            End If
            ' The menu opens at the screen cursor position, not at the click point in control
            ' coordinates.
            menu.Show(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' Clicks on the control's background go through the same menu builder as clicks on the grid.
    ''' </summary>
    Private Sub ucGroups_Click(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        RightClickMenuBuild(e)
    End Sub


    Private Sub gdSkillGroups_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gdSkillGroups.MouseClick
        RightClickMenuBuild(e)
    End Sub
    ''' <summary>
    ''' The clicked item's Tag gives the AutoNum, and its parent menu's text gives the kind:
    ''' "Assign/Unassign Skills" becomes "Skill" and "Assign/Unassign Groups" becomes "Group".
    ''' </summary>
    Private Sub SubItem_Click(sender As Object, e As EventArgs)
        Dim menuItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        Try
            If menuItem IsNot Nothing Then
                Dim ID As String = CType(menuItem.Tag, String)
                Dim Type As String = menuItem.OwnerItem.Text()
                If Type.Contains("Skill") Then Type = "Skill"
                If Type.Contains("Group") Then Type = "Group"

                If String.IsNullOrWhiteSpace(ID) Then Return

                ' An unticked item is not assigned yet, so the click sends an assign; a ticked
                ' item sends an unassign. The tick itself is not changed here, only on the next
                ' menu rebuild.
                If Not menuItem.Checked Then
                    ' Build / Send packet
                    IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Ack_UG_Assign, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {per_id, ID, Type}, Nothing, Nothing)
                Else
                    ' Build / Send packet
                    IDSS.WCF_Engine.SendData(CommsInterface.TCP_Header.Ack_UG_Unassign, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {per_id, ID, Type}, Nothing, Nothing)

                End If
            End If
        Catch ex As Exception
            Logger.Record(ex, "FireSkillGroupRequest", FILE_TAG, False)
        End Try
    End Sub


    Private Sub gdSkillGroups_SizeChanged(sender As Object, e As EventArgs) Handles gdSkillGroups.SizeChanged
    End Sub

    Private Sub gdSkillGroups_RootTableChanged(sender As Object, e As EventArgs) Handles gdSkillGroups.RootTableChanged

    End Sub
End Class
