' A user control that lists the skill sets and skill groups assigned to one person within a master
' account, and offers a right-click menu to toggle those assignments or create a new group. Each
' change goes out through SendData tagged with this instance's page ID. Replies arrive on the
' shared Req.Response event, where Connection_Response drops other pages' replies and marshals the
' rest to the UI thread. Connection_Response__Action then updates the person's local assignment
' lists and redraws. Fill_Screen draws only after both Setup_Screen and New_User_Selected have
' run, in either order, and Shutdown detaches the event handler.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Loggingx

Public Class ucAssignments

    ''' <summary>
    ''' Both flags must be True before Fill_Screen draws, so the Load event and the first person
    ''' selection can arrive in either order.
    ''' </summary>
    Private isDataSetup As Boolean = False, isScreenSetup As Boolean = False
    ''' <summary>
    ''' The account's AutoNum limits which groups are listed and offered, and its MA_ID is sent when
    ''' a group is created.
    ''' </summary>
    Private Selected_MA As Master_Account__Detail
    Private Const FILE_TAG As String = "ucAssignments"
    ''' <summary>
    ''' Fixed once per instance and sent with every request as the page ID; replies carrying a
    ''' different Page_ID are ignored, so several instances can share the response event.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()
    ''' <summary>
    ''' The reply handlers change this person's assigned skill and group lists directly, and the
    ''' grid is rebuilt from them.
    ''' </summary>
    Private Selected_Per As Personnel__Detail

#Region "Setup"

    Private Sub ucAssignments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Setup_Screen()
    End Sub

    ''' <summary>
    ''' Subscribes to replies before marking the screen ready, then rebuilds the grid's columns from
    ''' scratch; the cell names used in Fill_Screen must match these column keys.
    ''' </summary>
    Friend Sub Setup_Screen()
        '
        AddHandler Req.Response, AddressOf Connection_Response
        '
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        gx.RootTable.Columns.Add("Title")
        ' The record number is kept in a hidden column so each row can be tied back to its skill
        ' or group.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Type")
        gx.RootTable.Columns.Add("Category")

        isScreenSetup = True
        Fill_Screen()
    End Sub


    ''' <summary>
    ''' May run on a non-UI thread; Invoke blocks until the action has finished on the UI thread,
    ''' which is required because the action touches controls.
    ''' </summary>
    Private Sub Connection_Response(r As Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), New Object() {r})
        Catch ex As Exception
            Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    Private Delegate Sub Connection_Response__ActionDel(ByVal r As Request_Details)
    ''' <summary>
    ''' Dispatches on the reply header. For 60006, a positive result is the new group's AutoNum, and
    ''' s(0) and s(1) echo the account ID and name sent by menu__Open_Groups. The four toggle
    ''' headers apply r.l1 to the matching local list only on success.
    ''' </summary>
    Private Sub Connection_Response__Action(r As Request_Details)
        Try
            Select Case r.header
                Case 60006  ' Return Add Group / Error Msg
                    If r.Result_to_Long > 0 Then
                        Personnel.SkillSets.Mgr_Skill_Sets.addGroup(New Personnel.SkillSets.Groups__Detail With {.AutoNum = r.Result_to_Long, .Title = r.s(1), .Ma_Id = sLong(r.s(0))})
                        Fill_Screen()
                    End If
                Case 60040  ' Skills Assigned Add
                    If r.Result_to_Boolean Then
                        Selected_Per.SkillSets__Assigned_Skills__Add(r.l1)
                        Fill_Screen()
                    Else
                        MessageBox.Show("Failed to update ")
                    End If
                    ' The grid is re-enabled on success and on failure alike, ending the lock set
                    ' when the request was sent.
                    gx.Enabled = True
                Case 60050  ' Skills Assigned Remove
                    If r.Result_to_Boolean Then
                        Selected_Per.SkillSets__Assigned_Skills__Remove(r.l1)
                        Fill_Screen()
                    Else
                        MessageBox.Show("Failed to update ")
                    End If
                    gx.Enabled = True
                Case 60070  ' Skills Group Add
                    If r.Result_to_Boolean Then
                        Selected_Per.SkillSets__Assigned_Groups__Add(r.l1)
                        Fill_Screen()
                    Else
                        MessageBox.Show("Failed to update ")
                    End If
                    gx.Enabled = True
                Case 60080  ' Skills Group Remove
                    If r.Result_to_Boolean Then
                        Selected_Per.SkillSets__Assigned_Groups__Remove(r.l1)
                        Fill_Screen()
                    Else
                        MessageBox.Show("Failed to update ")
                    End If
                    gx.Enabled = True

            End Select
        Catch ex As Exception
            Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Call this when the control is discarded so the shared event stops routing replies to it.
    ''' </summary>
    Friend Sub Shutdown()
        RemoveHandler Req.Response, AddressOf Connection_Response
    End Sub

#End Region

#Region "Screen Drawing"

    ''' <summary>
    ''' Clears and rebuilds every row, skills first and then groups, from the person's assignment
    ''' lists; groups are further limited to the selected account.
    ''' </summary>
    Friend Sub Fill_Screen()

        If Not isDataSetup OrElse Not isScreenSetup Then Exit Sub
        gx.ClearItems()

        Dim skilllist As List(Of Personnel.SkillSets.Master_list__Detail) = Personnel.SkillSets.Mgr_Skill_Sets.getSkillList(Selected_Per.SkillSets__Assigned_Skills)
        Dim groups As List(Of Personnel.SkillSets.Groups__Detail) = Personnel.SkillSets.Mgr_Skill_Sets.getGroups(Selected_Per.SkillSets__Assigned_Groups, Selected_MA.AutoNum)

        For Each item As Personnel.SkillSets.Master_list__Detail In skilllist
            Dim row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            row.BeginEdit()
            row.Cells("Title").Value = item.Title
            row.Cells("AutoNum").Value = item.AutoNum
            row.Cells("Type").Value = "Skill Set"
            row.Cells("Category").Value = item.Category
            row.EndEdit()
        Next

        For Each item As Personnel.SkillSets.Groups__Detail In groups
            Dim row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            row.BeginEdit()
            row.Cells("Title").Value = item.Title
            row.Cells("AutoNum").Value = item.AutoNum
            row.Cells("Type").Value = "Skill Group"
            ' Groups have no category, so the cell is left blank.
            row.Cells("Category").Value = ""
            row.EndEdit()
        Next

        gx.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' Stores the selection and marks data ready; if Setup_Screen has not yet run, the draw is
    ''' deferred until it does.
    ''' </summary>
    Friend Sub New_User_Selected(selectedMA As Master_Account__Detail, SelectedPer As Personnel__Detail)
        Selected_MA = selectedMA
        Selected_Per = SelectedPer
        isDataSetup = True
        Fill_Screen()
    End Sub

#End Region

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    ''' <summary>
    ''' Rebuilds the whole menu on each mouse-up, from the full skill list and the account's groups,
    ''' so it reflects the current assignments. Assigned lists are strings with each ID wrapped in
    ''' asterisks. Skill 12 is checked when the list contains "*12*", which keeps it from matching
    ''' an entry for 112.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If Selected_Per Is Nothing OrElse Selected_MA Is Nothing Then Exit Sub

        Dim mnu As New ContextMenu

        ' SKILL SETS
        Dim skillMenu As New MenuItem("Skills")
        Dim skilllist As List(Of Personnel.SkillSets.Master_list__Detail) = Personnel.SkillSets.Mgr_Skill_Sets.getSkillList()
        skilllist.Sort(Function(x, y) x.Title.CompareTo(y.Title)) ' ascending
        Dim categoryname As New List(Of String)
        For Each item As Personnel.SkillSets.Master_list__Detail In skilllist
            If Not categoryname.Contains(item.Category) Then categoryname.Add(item.Category)
        Next

        ' When every skill shares one category, the skills are listed flat. Otherwise each
        ' category gets a submenu, in the order first seen in the title-sorted list. With no
        ' skills at all, the count is 0, so Skills stays empty.
        If categoryname.Count = 1 Then
            For Each item As Personnel.SkillSets.Master_list__Detail In skilllist
                Dim menu1 As MenuItem = skillMenu.MenuItems.Add(item.Title, AddressOf Me.menu__Select_Skill)
                menu1.Tag = item
                menu1.Checked = Selected_Per.SkillSets__Assigned_Skills.Contains("*" & item.AutoNum & "*")
            Next
        Else
            For Each itemx As String In categoryname
                Dim skillcatg As New MenuItem(itemx)

                For Each item As Personnel.SkillSets.Master_list__Detail In skilllist
                    If item.Category = itemx Then
                        Dim menu1 As MenuItem = skillcatg.MenuItems.Add(item.Title, AddressOf Me.menu__Select_Skill)
                        menu1.Checked = Selected_Per.SkillSets__Assigned_Skills.Contains("*" & item.AutoNum & "*")
                        menu1.Tag = item
                    End If
                Next
                skillMenu.MenuItems.Add(skillcatg)

            Next
        End If


        Dim agMenu As New MenuItem("Groups")
        agMenu.MenuItems.Add("Create New Group", AddressOf Me.menu__Open_Groups)
        agMenu.MenuItems.Add("-")
        Dim groups As List(Of Personnel.SkillSets.Groups__Detail) = Personnel.SkillSets.Mgr_Skill_Sets.getGroups(Selected_MA.AutoNum)
        groups.Sort(Function(x, y) x.Title.CompareTo(y.Title)) ' sort ascending
        For Each group As Personnel.SkillSets.Groups__Detail In groups
            Dim mGroup As MenuItem = agMenu.MenuItems.Add(group.Title, AddressOf Me.menu__Select_Group)
            mGroup.Checked = Selected_Per.SkillSets__Assigned_Groups.Contains("*" & group.AutoNum & "*")
            mGroup.Tag = group
        Next

        mnu.MenuItems.Add(skillMenu)
        mnu.MenuItems.Add(agMenu)

        ' Shown at the click point, relative to the grid that raised the event.
        mnu.Show(sender, e.Location)

    End Sub

#Region "Air Groups"


    ''' <summary>
    ''' A checked item means the group is already assigned, so clicking sends a remove (60080);
    ''' otherwise it sends an add (60070). The longs are the group AutoNum, the person's
    ''' Master_Location_New and the page ID. The grid stays disabled until the reply arrives.
    ''' </summary>
    Private Sub menu__Select_Group(sender As Object, e As EventArgs)
        Dim agCurrent As Personnel.SkillSets.Groups__Detail = sender.Tag
        If sender.Checked Then
            SendData(60080, Sections.Personnel, 0, my_page_id, New String() {Selected_Per.ID}, New Long() {agCurrent.AutoNum, Selected_Per.Master_Location_New, my_page_id}, Nothing) ' remove
        Else
            SendData(60070, Sections.Personnel, 0, my_page_id, New String() {Selected_Per.ID}, New Long() {agCurrent.AutoNum, Selected_Per.Master_Location_New, my_page_id}, Nothing) ' add 
        End If
        gx.Enabled = False
    End Sub

    ''' <summary>
    ''' A blank or cancelled name aborts before the skill picker opens. After OK, the account ID,
    ''' the name and the selected skills are sent as 60006. The 60006 reply adds the group locally
    ''' and redraws; the grid is not locked meanwhile.
    ''' </summary>
    Private Sub menu__Open_Groups(sender As Object, e As EventArgs)
        Dim st As String = GetValidGroupName("")
        If Not String.IsNullOrWhiteSpace(st) Then
            Try
                Dim items As List(Of ItemData) = BuildItems("Skills")
                Dim selectionDialog As New SelectionDialog(items, True, "Skills to Include")
                Dim result As DialogResult = selectionDialog.ShowDialog()
                If result = DialogResult.OK Then
                    Dim a As Array = selectionDialog.GetSelectedItems().ToArray()
                    SendData(60006, Sections.Location_Settings, 0, my_page_id, New String() {Selected_MA.MA_ID, st}, a, Nothing)
                End If
            Catch ex As Exception
                Logger.Record(ex, "AddGroupRequest", FILE_TAG, False)
            End Try
        End If
    End Sub

#End Region

#Region "Air Skills"

    ''' <summary>
    ''' Mirrors menu__Select_Group for single skills: a checked item sends a remove (60050), an
    ''' unchecked one sends an add (60040). The grid is locked until the reply.
    ''' </summary>
    Private Sub menu__Select_Skill(sender As MenuItem, e As EventArgs)
        Dim skillCurrent As Personnel.SkillSets.Master_list__Detail = sender.Tag
        If sender.Checked Then
            SendData(60050, Sections.Personnel, 0, my_page_id, New String() {Selected_Per.ID}, New Long() {skillCurrent.AutoNum, Selected_Per.Master_Location_New, my_page_id}, Nothing) ' remove
        Else
            SendData(60040, Sections.Personnel, 0, my_page_id, New String() {Selected_Per.ID}, New Long() {skillCurrent.AutoNum, Selected_Per.Master_Location_New, my_page_id}, Nothing) ' add 
        End If
        gx.Enabled = False
    End Sub

#End Region

#Region "Air Misc."

    ''' <summary>
    ''' Keeps prompting until the name passes or the box comes back empty, as it does on cancel, and
    ''' returns that empty string. The pattern allows 1 to 50 letters, digits or spaces: "Night Crew
    ''' 2" passes, while "Crew-A" is rejected and the prompt repeats.
    ''' </summary>
    Private Function GetValidGroupName(Optional ByVal dfString As String = "") As String
        Dim isValid = False
        Dim Name As String = String.Empty

        While Not isValid
            Name = InputBox("Enter the name of the group", "Add Group", dfString)

            If Name = String.Empty Then Exit While

            If Regex.IsMatch(Name, "^[a-zA-Z0-9 ]{1,50}$") Then
                ' The name is a duplicate only if it differs from the default. With the default
                ' "", any match counts. The comparison is case-sensitive and covers all groups
                ' of the selected account.
                If checkDuplicateGroups(Name) And Not Name = dfString Then
                    MessageBox.Show("Duplicate group name. Please try another group name", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    isValid = True
                End If
            Else
                MessageBox.Show("Please enter a valid group name containing only alphanumeric characters with a maximum of 50 characters ", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End While
        Return Name
    End Function

    ' Checks whether the name is already used by one of the account's groups
    Private Function checkDuplicateGroups(ByVal grpNames As String) As Boolean
        Dim duplFlag = False
        ' Fetches the account's groups afresh on each check, so groups added by earlier 60006
        ' replies are included.
        Dim lstActGrps As List(Of Personnel.SkillSets.Groups__Detail) = Personnel.SkillSets.Mgr_Skill_Sets.getGroups(Selected_MA.AutoNum)
        For Each item As Personnel.SkillSets.Groups__Detail In lstActGrps
            If grpNames = item.Title Then
                duplFlag = True
                Exit For
            End If
        Next
        Return duplFlag
    End Function

    ''' <summary>
    ''' Offers every skill in the master list, unchecked, with its AutoNum as the hidden value, as
    ''' the choices in the new-group dialog.
    ''' </summary>
    Private Function BuildItems(ByVal sType As String) As List(Of ItemData)
        Dim listOfItems As New List(Of ItemData)
        'Utilized the function of Mgr_Skill_Sets to generate the list
        For Each i As Personnel.SkillSets.Master_list__Detail In Personnel.SkillSets.Mgr_Skill_Sets.getSkillList()
            'Adding the item to item list class
            listOfItems.Add(New ItemData() With {.DisplayText = i.Title, .HiddenValue = i.AutoNum, .checked = False})
        Next
        Return listOfItems
    End Function
#End Region

End Class
