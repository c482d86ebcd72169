''' <summary>
''' Shows the skill-set master list in a grid and lets the user add, rename, recategorise and delete
''' entries by sending numbered requests through IDSS.WCF_Engine. Load marks the control loaded,
''' runs Setup_Screen once to attach the shared Response handler and build the grid columns, then
''' requests the list with code 60001. Replies are kept only when they carry this control's page ID,
''' and are then run on the UI thread. A 60001 reply rebuilds Skills, the grid and the category
''' dropdown. A 60009–60011 reply asks for the list again and starts a background skill-set sync.
''' Shutdown detaches the handler that Setup_Screen attached.
''' </summary>
Public Class ucMasterList

    ''' <summary>
    ''' isLoaded is set by Load before it calls Setup_Screen, and isSetup stops Setup_Screen from
    ''' running twice; firstRefresh turns True only when Refresh_Screen runs after setup.
    ''' </summary>
    Private isSetup As Boolean = False
    Private isLoaded As Boolean = False
    Private firstRefresh As Boolean = False
    'for this module to run it relies on a parent module outside its module file.
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Private Const FILE_TAG As String = "ucSkillSet"
    ''' <summary>
    ''' A per-instance ID sent with every request and checked in Connection_Response, so replies
    ''' raised for other pages on the shared engine are dropped.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    ''' <summary>
    ''' Rebuilt from each 60001 reply; it feeds the grid rows and the getSkill lookups behind the
    ''' context menu.
    ''' </summary>
    Public Skills As New List(Of IDSS.Personnel.SkillSets.Master_list__Detail)
    Public Autonum As Long
    Public selectedItem As Janus.Windows.GridEX.GridEXRow

    ''' <summary>
    ''' Lets Connection_Response hand the reply to Control.Invoke so that grid and combo updates run
    ''' on the control's thread.
    ''' </summary>
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)


    Friend Sub Setup_Screen()
        ' Setup needs the control to be loaded, so a call before Load does nothing and Load calls
        ' it again.
        If isSetup OrElse Not isLoaded Then
            Exit Sub
        End If

        'SETUP COMMUNICATIONS//////////////////////////////////////////////////////////////////////
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        'SETUP SCREEN//////////////////////////////////////////////////////////////////////////////
        gxSkillSet.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Hidden, but the delete, rename and right-click handlers read it to know which record a
        ' row is.
        gxSkillSet.RootTable.Columns.Add("AutoNum").Visible = False
        gxSkillSet.RootTable.Columns.Add("Title")
        gxSkillSet.RootTable.Columns.Add("Category")

        'RUNTIME SETTINGS//////////////////////////////////////////////////////////////////////////
        isSetup = True
        ' Setup_Screen only calls Refresh_Screen if an account was stored before setup finished
        ' and no refresh has come since.
        If Not IsNothing(Selected_MA) AndAlso Not firstRefresh Then Refresh_Screen(Selected_MA)
    End Sub

    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub

            ' Invoke blocks until Connection_Response__Action has run on the UI thread; any
            ' exception it throws, including its own, reaches the catch below.
            Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), New Object() {r})
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

#Region "Changes/Sending Data"
    '60009   Add          '60010   Delete          '60011   Change

#End Region

    Private Sub UpdateGrid()
        ' Sends the same list request as Load; the reply comes back through Connection_Response as
        ' header 60001.
        IDSS.WCF_Engine.SendData(60001, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Collects the distinct non-empty categories in grid-row order, so it must run after
    ''' refresh_GX; for example, rows with "A", "", "A", "B" give the items A and B.
    ''' </summary>
    Private Sub refresh_Category()
        Dim I_category As New List(Of String)
        For Each Item As Janus.Windows.GridEX.GridEXRow In gxSkillSet.GetRows
            ' Appending "" turns a Nothing cell value into an empty string, so null cells are
            ' skipped with the empty ones.
            If Not String.IsNullOrEmpty(Item.Cells("Category").Value & "") Then
                If Not I_category.Contains(Item.Cells("Category").Value) Then
                    I_category.Add(Item.Cells("Category").Value)
                End If
            End If
        Next Item
        cmbCategory.Items.Clear()
        cmbCategory.Items.AddRange(I_category.ToArray)
    End Sub

    Private Sub Connection_Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 60009 To 60011
                    If String.IsNullOrWhiteSpace(r.Results) Then
                    End If
                    ' The list is requested again whatever Results holds, so the grid only shows a
                    ' change after the 60001 reply.
                    UpdateGrid()
                    ' The skills the people's menus offer (loaded at sign-in) are fetched again.
                    Dim th As New Threading.Thread(Sub() IDSS.Personnel.SkillSets.Mgr_Skill_Sets.Sync__Check_Skill_Sets(New IDSS.Sync.Sync_Header(False, False))) With {.IsBackground = True}
                    ' A background thread, so the sync neither blocks the UI thread nor keeps the
                    ' process alive.
                    th.Start()
                Case 60001
                    Dim T_Str As String = r.Results
                    Skills.Clear()
                    Do Until String.IsNullOrEmpty(T_Str)
                        Dim T_SKLL As New IDSS.Personnel.SkillSets.Master_list__Detail
                        T_SKLL.DeCompile(T_Str)
                        Skills.Add(T_SKLL)
                    Loop
                    refresh_GX()
                    refresh_Category()
            End Select

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and refills every row from Skills; the visible column widths are fitted afterwards.
    ''' </summary>
    Private Sub refresh_GX()
        gxSkillSet.ClearItems()
        For Each Item As IDSS.Personnel.SkillSets.Master_list__Detail In Skills
            Dim row As Janus.Windows.GridEX.GridEXRow
            row = gxSkillSet.AddItem
            row.BeginEdit()
            row.Cells("AutoNum").Value = Item.AutoNum
            row.Cells("Title").Value = Item.Title
            row.Cells("Category").Value = Item.Category
            row.EndEdit()
        Next Item

        'set column width
        gxSkillSet.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Splits on ";" into rows, "|" into fields and "^" into name and value. For example,
    ''' "Title^A|Cat^B;Title^C" gives String columns Title and Cat and two rows, the second with no
    ''' Cat value. Fields without exactly one "^" are dropped, and every record still adds a row, so
    ''' a trailing ";" adds an empty row.
    ''' </summary>
    Private Function ConvertStringToDataTable(encodedString As String) As DataTable
        ' Create a new DataTable
        Dim resultTable As New DataTable()

        ' Split the encoded string into records based on delimiter ";"
        Dim records As String() = encodedString.Split(";"c)

        For Each record As String In records
            ' Split the record into columns based on delimiter "|"
            Dim columns As String() = record.Split("|"c)
            Dim dataRow As DataRow = resultTable.NewRow()

            For Each column As String In columns
                ' Split the column into title and value based on delimiter "^"
                Dim parts As String() = column.Split("^"c)
                If parts.Length = 2 Then
                    Dim columnTitle As String = parts(0)
                    Dim columnValue As String = parts(1)

                    ' Create column if it doesn't exist and add value to the DataRow
                    If Not resultTable.Columns.Contains(columnTitle) Then
                        resultTable.Columns.Add(columnTitle, GetType(String))
                    End If

                    dataRow(columnTitle) = columnValue
                End If
            Next

            ' Add the row to the result DataTable
            resultTable.Rows.Add(dataRow)
        Next

        ' Return the result DataTable
        Return resultTable
    End Function

    ''' <summary>
    ''' Removes only the first entry with a matching AutoNum; nothing changes if none matches.
    ''' </summary>
    Sub RemoveSkillByAutoNum(skillSetsList As List(Of IDSS.Personnel.SkillSets.Master_list__Detail), autoNum As Long)
        ' Find the item with the matching AutoNum
        Dim itemToRemove As IDSS.Personnel.SkillSets.Master_list__Detail = Nothing
        For Each skillSet As IDSS.Personnel.SkillSets.Master_list__Detail In skillSetsList
            If skillSet.AutoNum = autoNum Then
                itemToRemove = skillSet
                Exit For
            End If
        Next

        ' Remove the item if found
        If itemToRemove IsNot Nothing Then
            skillSetsList.Remove(itemToRemove)
        End If
    End Sub

    ''' <summary>
    ''' Builds its own column set, AutoNum (visible, stored as text) and Title, with no Category
    ''' column, then adds a row for each skill.
    ''' </summary>
    Sub PopulateGridExManually(skillSetsList As List(Of IDSS.Personnel.SkillSets.Master_list__Detail), gridEx As Janus.Windows.GridEX.GridEX)
        ' Clear existing columns and rows from GridEX
        If gridEx.RootTable IsNot Nothing Then
            gridEx.RootTable.Columns.Clear()
        Else
            gridEx.RootTable = New Janus.Windows.GridEX.GridEXTable()
        End If

        ' Add necessary columns
        gridEx.RootTable.Columns.Add("AutoNum")
        gridEx.RootTable.Columns.Add("Title")

        ' Populate GridEX with Master_list__Detail data
        For Each skillSet As IDSS.Personnel.SkillSets.Master_list__Detail In skillSetsList
            Dim newRow As Janus.Windows.GridEX.GridEXRow = gridEx.AddItem()
            newRow.BeginEdit()
            newRow.Cells("AutoNum").Value = skillSet.AutoNum.ToString()
            newRow.Cells("Title").Value = skillSet.Title
            newRow.EndEdit()
        Next

        ' Refresh the GridEX
        gridEx.Refresh()
    End Sub


    ''' <summary>
    ''' Detaches the same handler Setup_Screen attached to the shared Response event.
    ''' </summary>
    Friend Sub Shutdown()
        'SHUT DOWN EVENTS//////////////////////////////////////////////////////////////////////////
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Friend Sub Refresh_Screen(ByVal selectedMA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = selectedMA

        ' Only the account is stored here; firstRefresh records that a refresh came after setup,
        ' so Setup_Screen will not repeat it.
        If isSetup Then firstRefresh = True
    End Sub

    Private Sub ucMasterList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        isLoaded = True
        Setup_Screen()
        'GET INFORMATION//////////////////////////////////////////////////////////////////////////
        IDSS.WCF_Engine.SendData(60001, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, Nothing, Nothing)
    End Sub

    Private Sub add_Bttn_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles add_Bttn.Click
        'ADD SKILL TO LIST AND REFRESH SKILL LIST
        IDSS.WCF_Engine.SendData(60009, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {addSkillTxtBox.Text.Trim, cmbCategory.Text.Trim}, Nothing, Nothing)
        addSkillTxtBox.Text = String.Empty
    End Sub

    Private Sub bttnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttnDelete.Click
        If gxSkillSet.SelectedItems.Count = 0 Then Exit Sub
        'get autonum from skill needing to be deleted
        Dim row As String = gxSkillSet.SelectedItems.Item(0).GetRow.Cells("AutoNum").Value

        IDSS.WCF_Engine.SendData(60010, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {row}, Nothing, Nothing)
    End Sub

    Private Sub btRename_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRename.Click
        If gxSkillSet.SelectedItems.Count = 0 Then Exit Sub
        Dim autoNumText As String = gxSkillSet.SelectedItems.Item(0).GetRow.Cells("AutoNum").Value
        Dim Title As String = gxSkillSet.SelectedItems.Item(0).GetRow.Cells("Title").Value
        ' InputBox returns an empty string on Cancel, which the check below treats as no change.
        Dim newTitle As String = InputBox($"Enter new name for AutoNum:{autoNumText} Title:{Title}", "New Name", Title, -1, -1)

        If newTitle <> "" Then
            ' Sends AutoNum and the new title in the first argument array and leaves the second
            ' empty.
            IDSS.WCF_Engine.SendData(60011, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {autoNumText, newTitle}, Nothing, Nothing)
        End If
    End Sub

    Private Sub gxSkillSet_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSkillSet.FormattingRow

    End Sub

    ''' <summary>
    ''' Linear search through Skills; returns Nothing if the grid shows an AutoNum that is no longer
    ''' in the list.
    ''' </summary>
    Private Function getSkill(ID As Long) As IDSS.Personnel.SkillSets.Master_list__Detail
        For Each skill In Skills
            If skill.AutoNum = ID Then
                Return skill
            End If
        Next
        Return Nothing
    End Function

    Private Sub gxSkillSet_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSkillSet.MouseUp
        If gxSkillSet.SelectedItems.Count = 0 Then Exit Sub
        ' The AutoNum cell is converted back to Long to match the skill's own AutoNum.
        Dim ID As Long = gxSkillSet.SelectedItems.Item(0).GetRow.Cells("AutoNum").Value
        Dim skill As IDSS.Personnel.SkillSets.Master_list__Detail = getSkill(ID)
        If Not IsNothing(skill) Then
            Dim skillMenu As New ContextMenu
            skillMenu.MenuItems.Add(skill.Title)
            skillMenu.MenuItems.Add("-")
            ' The skill is kept in each item's Tag, so the menu handlers know which record was
            ' clicked without reading the grid again.
            skillMenu.MenuItems.Add("Change Title", New EventHandler(AddressOf Me.menu__Change_Title)).Tag = skill
            skillMenu.MenuItems.Add("Change Category", New EventHandler(AddressOf Me.menu__Change_Category)).Tag = skill
            skillMenu.MenuItems.Add("-")
            Dim menuDelete As New MenuItem("Delete")
            ' Delete opens a submenu and only its Confirm item sends the request, so deleting
            ' takes two clicks.
            menuDelete.MenuItems.Add("Confirm", New EventHandler(AddressOf Me.menu__Delete)).Tag = skill
            skillMenu.MenuItems.Add(menuDelete)
            skillMenu.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__Delete(sender As Object, e As EventArgs)
        ' sender is the clicked MenuItem, and its Tag is read late-bound as the skill.
        Dim skill As IDSS.Personnel.SkillSets.Master_list__Detail = sender.Tag
        IDSS.WCF_Engine.SendData(60010, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {CStr(skill.AutoNum)}, Nothing, Nothing)
    End Sub

    Private Sub menu__Change_Category(sender As Object, e As EventArgs)
        Dim skill As IDSS.Personnel.SkillSets.Master_list__Detail = sender.Tag
        ' Trimmed before the check, so a Cancel or a blank entry sends nothing.
        Dim newCategory As String = (InputBox("Enter new Category for Skill", "Change Category", skill.Category, -1, -1)).Trim
        If Not String.IsNullOrEmpty(newCategory) Then
            ' Sends the unchanged title with the new category and puts AutoNum in the second
            ' argument array.
            IDSS.WCF_Engine.SendData(60011, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {skill.Title, newCategory}, {skill.AutoNum}, Nothing)
        End If
    End Sub

    Private Sub menu__Change_Title(sender As Object, e As EventArgs)
        Dim skill As IDSS.Personnel.SkillSets.Master_list__Detail = sender.Tag
        Dim newTitle As String = (InputBox("Enter new Title for Skill", "Change Title", skill.Title, -1, -1)).Trim
        If Not String.IsNullOrEmpty(newTitle) Then
            ' Sends the new title with the existing category, so only the title changes.
            IDSS.WCF_Engine.SendData(60011, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {newTitle, skill.Category}, {skill.AutoNum}, Nothing)
        End If
    End Sub
End Class
