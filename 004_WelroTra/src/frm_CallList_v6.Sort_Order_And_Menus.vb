' Handles the call list form's sort-priority panel, its column-visibility menu items and several
' drop-down menus. Six combo boxes hold a chained sort order. Each selection stores a column index
' in Column_Sort__1 to __6 and reveals the next combo. When the user made the change, the chain is
' written to settings as a '*'-separated string and the calls reload. Sort_Order__Load reads that
' string back into the combos, and the group-by-location item inserts or removes a location column
' at the head of the chain by shifting the other levels, while the navigator, schedule, settings
' and reporting menus pass work on to other handlers and windows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.DateTime
Imports System.Math
Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX
Imports WelroTra.mod_Theme
Imports System.Data.Common
Imports System.Linq
Imports WelroTra.mod_General

Imports System.Data.Odbc
Imports System.Net.Mail
Imports WelroTra.Per
Imports Newtonsoft.Json
Imports System.Net.Mime.MediaTypeNames
Imports Microsoft.Web.WebView2.WinForms
Imports WelroTra.mod_Maps

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each column toggle flips the menu tick, the stored setting and the grid column together,
    ''' then saves at once.
    ''' </summary>
    Private Sub DispatchLengthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DispatchLengthToolStripMenuItem.Click
        If DispatchLengthToolStripMenuItem.Checked = True Then
            DispatchLengthToolStripMenuItem.Checked = False
            Settingsx.Main_Call_List.Column__Dispatch_Length = False
            gCalls.Columns(gCallList.Dispatch_Len).Visible = False
        Else
            DispatchLengthToolStripMenuItem.Checked = True
            Settingsx.Main_Call_List.Column__Dispatch_Length = True
            gCalls.Columns(gCallList.Dispatch_Len).Visible = True
        End If

        Settingsx.Mgr.Save()

    End Sub

    ''' <summary>
    ''' The tick, the setting and the column visibility are kept in step, as in the other toggles.
    ''' </summary>
    Private Sub ScheduledDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScheduledDateToolStripMenuItem.Click
        If ScheduledDateToolStripMenuItem.Checked = True Then
            ScheduledDateToolStripMenuItem.Checked = False
            Settingsx.Main_Call_List.Column__Scheduled_Date = False
            gCalls.Columns(gCallList.Scheduled_Date).Visible = False
        Else
            ScheduledDateToolStripMenuItem.Checked = True
            Settingsx.Main_Call_List.Column__Scheduled_Date = True
            gCalls.Columns(gCallList.Scheduled_Date).Visible = True
        End If

        Settingsx.Mgr.Save()

    End Sub

    'Sorting
    Private Sub cbSorting_CheckedChanged(sender As Object, e As EventArgs) Handles cbSorting.CheckedChanged
    End Sub

    ''' <summary>
    ''' The second '=' is a comparison, so the box's Checked value is inverted, and the menu item
    ''' and the sort panel then follow it. Both the check box and the menu item route here, so
    ''' either one switches all three together.
    ''' </summary>
    Private Sub cbSorting_Click(sender As Object, e As EventArgs) Handles cbSorting.Click, CallBoardSortingToolStripMenuItem.Click
        cbSorting.Checked = cbSorting.Checked = False
        CallBoardSortingToolStripMenuItem.Checked = cbSorting.Checked
        pSorting.Visible = cbSorting.Checked
    End Sub

    ''' <summary>
    ''' Reads the chosen column's index into the first sort level, and any index above zero shows
    ''' the second combo so a further level can be chosen. Saving and reloading run only when the
    ''' combo has focus. Selections made in code while focus is elsewhere, as Sort_Order__Load and
    ''' Call_Column__Set do, therefore only update the level. The label position and the group menu
    ''' tick are refreshed in both cases.
    ''' </summary>
    Private Sub cmbSortP1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP1.SelectedIndexChanged
        Column_Sort__1 = CType(cmbSortP1.SelectedItem, Call_Column__Detail).index
        If Column_Sort__1 > 0 Then
            cmbSortP2.Visible = True
        End If

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub
    ''' <summary>
    ''' Same steps as the first level, for level two; a set index reveals the third combo.
    ''' </summary>
    Private Sub cmbSortP2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP2.SelectedIndexChanged
        Column_Sort__2 = CType(cmbSortP2.SelectedItem, Call_Column__Detail).index
        If Column_Sort__2 > 0 Then
            cmbSortP3.Visible = True
        End If

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub
    ''' <summary>
    ''' Same steps for level three; a set index reveals the fourth combo.
    ''' </summary>
    Private Sub cmbSortP3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP3.SelectedIndexChanged
        Column_Sort__3 = CType(cmbSortP3.SelectedItem, Call_Column__Detail).index
        If Column_Sort__3 > 0 Then
            cmbSortP4.Visible = True
        End If

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub
    ''' <summary>
    ''' Same steps for level four; a set index reveals the fifth combo.
    ''' </summary>
    Private Sub cmbSortP4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP4.SelectedIndexChanged
        Column_Sort__4 = CType(cmbSortP4.SelectedItem, Call_Column__Detail).index
        If Column_Sort__4 > 0 Then
            cmbSortP5.Visible = True
        End If

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub
    ''' <summary>
    ''' Same steps for level five; a set index reveals the sixth combo.
    ''' </summary>
    Private Sub cmbSortP5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP5.SelectedIndexChanged
        Column_Sort__5 = CType(cmbSortP5.SelectedItem, Call_Column__Detail).index
        If Column_Sort__5 > 0 Then
            cmbSortP6.Visible = True
        End If

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub
    ''' <summary>
    ''' Last level, so there is no further combo to reveal.
    ''' </summary>
    Private Sub cmbSortP6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortP6.SelectedIndexChanged
        Column_Sort__6 = CType(cmbSortP6.SelectedItem, Call_Column__Detail).index

        If sender.Focused = True Then
            Sort_Order__Save()
            Refresh_Calls__RESET()
        End If

        Refresh_GroupCalls_CheckBox()

    End Sub

    ''' <summary>
    ''' Rebuilds the combo selections from the saved string, which Sort_Order__Save writes as
    ''' indices each followed by '*', for example '5*3*'. Cut is called once per level on the same
    ''' variable and its result converted by sInt. Level one is applied whenever the string is
    ''' non-empty, and an empty or missing string leaves every combo untouched. A level whose index
    ''' matches no item keeps its current selection.
    ''' </summary>
    Private Sub Sort_Order__Load()

        Dim Temp_String As String = Settingsx.Main_Call_List.gCalls__Sort_Order

        If String.IsNullOrEmpty(Temp_String) = False Then

            buttGrouped.Visible = False

            Dim Param_Index As Integer = sInt(Cut(Temp_String, "*"))
            For Each CFG As Call_Column__Detail In cmbSortP1.Items
                If CFG.index = Param_Index Then
                    ' Assigning SelectedItem raises cmbSortP1_SelectedIndexChanged, which copies
                    ' the index into Column_Sort__1 and reveals the next combo; that is how the
                    ' level variables are filled on load.
                    cmbSortP1.SelectedItem = CFG
                    Exit For
                End If
            Next

            Param_Index = sInt(Cut(Temp_String, "*"))
            ' Each deeper level is read only inside the previous level's branch, so a zero at
            ' level two means levels three to six are never read and those combos keep their
            ' state.
            If Param_Index <> 0 Then
                For Each CFG As Call_Column__Detail In cmbSortP2.Items
                    If CFG.index = Param_Index Then
                        cmbSortP2.SelectedItem = CFG
                        cmbSortP2.Visible = True
                        Exit For
                    End If
                Next

                Param_Index = sInt(Cut(Temp_String, "*"))
                If Param_Index <> 0 Then
                    For Each CFG As Call_Column__Detail In cmbSortP3.Items
                        If CFG.index = Param_Index Then
                            cmbSortP3.SelectedItem = CFG
                            cmbSortP3.Visible = True
                            Exit For
                        End If
                    Next

                    Param_Index = sInt(Cut(Temp_String, "*"))
                    If Param_Index <> 0 Then
                        For Each CFG As Call_Column__Detail In cmbSortP4.Items
                            If CFG.index = Param_Index Then
                                cmbSortP4.SelectedItem = CFG
                                cmbSortP4.Visible = True
                                Exit For
                            End If
                        Next

                        Param_Index = sInt(Cut(Temp_String, "*"))
                        If Param_Index <> 0 Then
                            For Each CFG As Call_Column__Detail In cmbSortP5.Items
                                If CFG.index = Param_Index Then
                                    cmbSortP5.SelectedItem = CFG
                                    cmbSortP5.Visible = True
                                    Exit For
                                End If
                            Next

                            Param_Index = sInt(Cut(Temp_String, "*"))
                            If Param_Index <> 0 Then
                                For Each CFG As Call_Column__Detail In cmbSortP6.Items
                                    If CFG.index = Param_Index Then
                                        cmbSortP6.SelectedItem = CFG
                                        cmbSortP6.Visible = True
                                        Exit For
                                    End If
                                Next

                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Walks the levels in order and appends each index above zero plus '*', stopping at the first
    ''' level with no selection or a non-positive index. That level stays visible for a new choice.
    ''' Every combo below it is hidden and its Column_Sort value set to gCallList.ID, so later
    ''' levels cannot outlive a cleared one. Example: levels 5 and 3 with an unset third give
    ''' '5*3*', hide combos four to six and reset levels four to six. If level one is unset the
    ''' stored string is empty, which Sort_Order__Load skips.
    ''' </summary>
    Private Sub Sort_Order__Save()
        'Encase of Error that hung the first Priory out.

        Dim Temp_String As String = ""

        If IsNothing(cmbSortP1.SelectedItem) = False AndAlso CType(cmbSortP1.SelectedItem, Call_Column__Detail).index > 0 Then
            Temp_String &= CStr(CType(cmbSortP1.SelectedItem, Call_Column__Detail).index) & "*"
            If IsNothing(cmbSortP2.SelectedItem) = False AndAlso CType(cmbSortP2.SelectedItem, Call_Column__Detail).index > 0 Then
                Temp_String &= CStr(CType(cmbSortP2.SelectedItem, Call_Column__Detail).index) & "*"
                If IsNothing(cmbSortP3.SelectedItem) = False AndAlso CType(cmbSortP3.SelectedItem, Call_Column__Detail).index > 0 Then
                    Temp_String &= CStr(CType(cmbSortP3.SelectedItem, Call_Column__Detail).index) & "*"
                    If IsNothing(cmbSortP4.SelectedItem) = False AndAlso CType(cmbSortP4.SelectedItem, Call_Column__Detail).index > 0 Then
                        Temp_String &= CStr(CType(cmbSortP4.SelectedItem, Call_Column__Detail).index) & "*"
                        If IsNothing(cmbSortP5.SelectedItem) = False AndAlso CType(cmbSortP5.SelectedItem, Call_Column__Detail).index > 0 Then
                            Temp_String &= CStr(CType(cmbSortP5.SelectedItem, Call_Column__Detail).index) & "*"
                            If IsNothing(cmbSortP6.SelectedItem) = False AndAlso CType(cmbSortP6.SelectedItem, Call_Column__Detail).index > 0 Then
                                Temp_String &= CStr(CType(cmbSortP6.SelectedItem, Call_Column__Detail).index) & "*"
                            End If
                        Else
                            cmbSortP6.Visible = False
                            Column_Sort__6 = gCallList.ID
                        End If
                    Else
                        cmbSortP5.Visible = False
                        cmbSortP6.Visible = False
                        Column_Sort__5 = gCallList.ID
                        Column_Sort__6 = gCallList.ID
                    End If
                Else
                    cmbSortP4.Visible = False
                    cmbSortP5.Visible = False
                    cmbSortP6.Visible = False
                    Column_Sort__4 = gCallList.ID
                    Column_Sort__5 = gCallList.ID
                    Column_Sort__6 = gCallList.ID
                End If
            Else
                cmbSortP3.Visible = False
                cmbSortP4.Visible = False
                cmbSortP5.Visible = False
                cmbSortP6.Visible = False
                Column_Sort__3 = gCallList.ID
                Column_Sort__4 = gCallList.ID
                Column_Sort__5 = gCallList.ID
                Column_Sort__6 = gCallList.ID
            End If
        Else
            cmbSortP2.Visible = False
            cmbSortP3.Visible = False
            cmbSortP4.Visible = False
            cmbSortP5.Visible = False
            cmbSortP6.Visible = False
            Column_Sort__2 = gCallList.ID
            Column_Sort__3 = gCallList.ID
            Column_Sort__4 = gCallList.ID
            Column_Sort__5 = gCallList.ID
            Column_Sort__6 = gCallList.ID
        End If

        Settingsx.Main_Call_List.gCalls__Sort_Order = Temp_String

        Settingsx.Mgr.Save()

    End Sub
    ''' <summary>
    ''' Selects the item whose index equals targetID; if none matches, the current selection is
    ''' kept. The selection change raises that combo's SelectedIndexChanged handler, and callers
    ''' also set the Column_Sort value themselves, which covers the no-match case.
    ''' </summary>
    Private Sub Call_Column__Set(ByVal targetCMB As ComboBox, ByVal targetID As gCallList)
        For Each CFG As Call_Column__Detail In targetCMB.Items
            If CFG.index = targetID Then
                targetCMB.SelectedItem = CFG
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles a location column at the head of the sort chain. When level one already sorts by
    ''' either location column, every later level moves up one place. Any level not above zero
    ''' becomes gCallList.ID, and level six is cleared.
    ''' </summary>
    Private Sub GroupCallsByLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GroupCallsByLocationToolStripMenuItem.Click
        If Column_Sort__1 = gCallList.Loc_Full_Sort Or Column_Sort__1 = gCallList.Loc Then

            ' Levels are copied top-down here, so each source is read before the next step
            ' overwrites it.
            Call_Column__Set(cmbSortP1, Column_Sort__2)
            Column_Sort__1 = Column_Sort__2

            If Column_Sort__3 > 0 Then
                Call_Column__Set(cmbSortP2, Column_Sort__3)
                Column_Sort__2 = Column_Sort__3
            Else
                Column_Sort__2 = gCallList.ID
                Call_Column__Set(cmbSortP2, gCallList.ID)
            End If

            If Column_Sort__4 > 0 Then
                Call_Column__Set(cmbSortP3, Column_Sort__4)
                Column_Sort__3 = Column_Sort__4
            Else
                Column_Sort__3 = gCallList.ID
                Call_Column__Set(cmbSortP3, gCallList.ID)
            End If

            If Column_Sort__5 > 0 Then
                Call_Column__Set(cmbSortP4, Column_Sort__5)
                Column_Sort__4 = Column_Sort__5
            Else
                Column_Sort__4 = gCallList.ID
                Call_Column__Set(cmbSortP4, gCallList.ID)
            End If

            If Column_Sort__6 > 0 Then
                Call_Column__Set(cmbSortP5, Column_Sort__6)
                Column_Sort__5 = Column_Sort__6
            Else
                Column_Sort__5 = gCallList.ID
                Call_Column__Set(cmbSortP5, gCallList.ID)
            End If

            Column_Sort__6 = gCallList.ID
            Call_Column__Set(cmbSortP6, gCallList.ID)

        Else

            ' Otherwise Loc_Full_Sort is inserted at level one, and the existing levels shift down
            ' into the first level holding gCallList.ID. The copies run bottom-up so no value is
            ' overwritten before it moves. Example: levels Stage, JAge, ID become Loc_Full_Sort,
            ' Stage, JAge.
            If Column_Sort__1 = gCallList.ID Then

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            ElseIf Column_Sort__2 = gCallList.ID Then

                Call_Column__Set(cmbSortP2, Column_Sort__1)
                Column_Sort__2 = Column_Sort__1

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            ElseIf Column_Sort__3 = gCallList.ID Then

                Call_Column__Set(cmbSortP3, Column_Sort__2)
                Column_Sort__3 = Column_Sort__2

                Call_Column__Set(cmbSortP2, Column_Sort__1)
                Column_Sort__2 = Column_Sort__1

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            ElseIf Column_Sort__4 = gCallList.ID Then

                Call_Column__Set(cmbSortP4, Column_Sort__3)
                Column_Sort__4 = Column_Sort__3

                Call_Column__Set(cmbSortP3, Column_Sort__2)
                Column_Sort__3 = Column_Sort__2

                Call_Column__Set(cmbSortP2, Column_Sort__1)
                Column_Sort__2 = Column_Sort__1

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            ElseIf Column_Sort__5 = gCallList.ID Then

                Call_Column__Set(cmbSortP5, Column_Sort__4)
                Column_Sort__5 = Column_Sort__4

                Call_Column__Set(cmbSortP4, Column_Sort__3)
                Column_Sort__4 = Column_Sort__3

                Call_Column__Set(cmbSortP3, Column_Sort__2)
                Column_Sort__3 = Column_Sort__2

                Call_Column__Set(cmbSortP2, Column_Sort__1)
                Column_Sort__2 = Column_Sort__1

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            Else

                ' When none of levels one to five holds gCallList.ID, level six takes level five's
                ' value, so the previous level six is dropped.
                Call_Column__Set(cmbSortP6, Column_Sort__5)
                Column_Sort__6 = Column_Sort__5

                Call_Column__Set(cmbSortP5, Column_Sort__4)
                Column_Sort__5 = Column_Sort__4

                Call_Column__Set(cmbSortP4, Column_Sort__3)
                Column_Sort__4 = Column_Sort__3

                Call_Column__Set(cmbSortP3, Column_Sort__2)
                Column_Sort__3 = Column_Sort__2

                Call_Column__Set(cmbSortP2, Column_Sort__1)
                Column_Sort__2 = Column_Sort__1

                Call_Column__Set(cmbSortP1, gCallList.Loc_Full_Sort)
                Column_Sort__1 = gCallList.Loc_Full_Sort

            End If
        End If

        ' Only the in-memory levels and combos change here, and the combo handlers save only when
        ' their own combo has focus. The label and menu tick are refreshed before the calls
        ' reload.
        Refresh_GroupCalls_CheckBox()
        Refresh_Calls__RESET()

    End Sub
    ''' <summary>
    ''' Places lblSortPriorty under the highest-numbered set level among two to five, 27 pixels per
    ''' level from 72. Example: levels one to three set and level four not gives 72 + 2 × 27 = 126.
    ''' Level six does not move it further.
    ''' </summary>
    Private Sub Refresh_GroupCalls_CheckBox()

        If Column_Sort__5 > 0 Then
            lblSortPriorty.Top = 180
        ElseIf Column_Sort__4 > 0 Then
            lblSortPriorty.Top = 153
        ElseIf Column_Sort__3 > 0 Then
            lblSortPriorty.Top = 126
        ElseIf Column_Sort__2 > 0 Then
            lblSortPriorty.Top = 99
        Else
            lblSortPriorty.Top = 72
        End If

        ' The group menu is ticked when level one sorts by either location column, matching the
        ' test in GroupCallsByLocationToolStripMenuItem_Click.
        If Column_Sort__1 = gCallList.Loc_Full_Sort Or Column_Sort__1 = gCallList.Loc Then
            GroupCallsByLocationToolStripMenuItem.Checked = True
        Else
            GroupCallsByLocationToolStripMenuItem.Checked = False
        End If

    End Sub

    'CallBoard
    Private Sub CallBoardColumnsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CallBoardColumnsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The open and focus handlers are attached only when Navitagor__Live is false. This keeps a
    ''' click on a live navigator from subscribing them a second time, which would make each event
    ''' run twice.
    ''' </summary>
    Private Sub NavigatorWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NavigatorWindowToolStripMenuItem.Click
        If Core.Navitagor__Live = False Then
            Core.Open_Navitagor_Window()
            AddHandler Core.Navitagor_Window.Open_Job, AddressOf Open_Call_WithID
            AddHandler Core.Navitagor_Window.Focuse_Job, AddressOf Focus_Call
        Else
            Core.Open_Navitagor_Window()
        End If

    End Sub
    ''' <summary>
    ''' Target of the navigator's Focuse_Job event. Scans the grid rows in order and stops at the
    ''' first row whose Guid matches.
    ''' </summary>
    Private Sub Focus_Call(ByVal Call_UID As Guid)

        Dim clickedJob As Integer = -1
        For Each row As DataGridViewRow In gCalls.Rows
            ' The Call_UID column holds the call's Guid. Focus_Call and the navigator depend on that
            ' position.
            Dim Temp_UID As Guid = row.Cells(gCallList.Call_UID).Value
            If Temp_UID = Call_UID Then
                clickedJob = row.Index
                Exit For
            End If
        Next

        If clickedJob >= 0 Then
            ' The JAge column is used because CurrentCell must be a visible cell. If no row matches, the
            ' current selection stays as it is.
            gCalls.CurrentCell = gCalls.Item(gCallList.JAge, clickedJob)
        End If

    End Sub
    ''' <summary>
    ''' Target of the navigator's Open_Job event. When the call is found, a message carrying the
    ''' call's location, the user's UID and the call UID is sent through WCF_Engine before the call
    ''' screen opens in BreakInOpen mode. An unknown UID does nothing.
    ''' </summary>
    Private Sub Open_Call_WithID(ByVal Call_UID As Guid)

        Dim Temp_Call As Calls.Call__Detail = Calls.Mgr.Get__Call(Call_UID)
        If IsNothing(Temp_Call) = False Then
            WCF_Engine.Send_Data__Phaseout(97002, Temp_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, {My_Settings.MeMe.UID, Temp_Call.Call_UID})
            Dim tmpCallWindow As New frm_CallScreen_New(Temp_Call, frm_CallScreen_New.CallTypes.BreakInOpen, Nothing)
            tmpCallWindow.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' The Tag was set to the schedule ID when the item was built in buttScheduleManager_MouseUp,
    ''' and the schedule for that ID is passed to a new shift manager window.
    ''' </summary>
    Private Sub menu__Manage_Schedule(ByVal sender As Object, ByVal e As EventArgs)
        Dim checkSchedule_UID As Guid = CType(sender.Tag, Guid)
        Dim newfrmShiftManager As New frm_Shift_Manager(Scheduling.Schedule_Manager.Schedule(checkSchedule_UID))
        newfrmShiftManager.Show()
        newfrmShiftManager.BringToFront()
    End Sub

    ''' <summary>
    ''' Both buttons share this handler. The menu lists the schedules of the master account found
    ''' for the user's master location, one item per schedule. With no such account no menu appears,
    ''' and with no schedules an empty menu is shown at the click point.
    ''' </summary>
    Private Sub buttScheduleManager_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttScheduleManager.MouseUp, UiButton19.MouseUp

        Dim machAcct As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(My_Settings.MeMe.Master_Location_New)
        If IsNothing(machAcct) = False Then
            Dim mainMenu As New ContextMenu
            For Each Sch As Scheduling.Schedule__Detail In Scheduling.Schedule_Manager.Schedule_List(machAcct.AutoNum)
                ' Add returns the new MenuItem, so its Tag is set to the schedule ID in the same
                ' statement for menu__Manage_Schedule to read.
                mainMenu.MenuItems.Add(Sch.Title, New EventHandler(AddressOf menu__Manage_Schedule)).Tag = Sch.Schedule_ID
            Next
            mainMenu.Show(sender, e.Location)
        End If

    End Sub
    ''' <summary>
    ''' Both items forward to the form's existing Pulsar settings and alarms click handlers, passing
    ''' the menu item as sender.
    ''' </summary>
    Private Sub buttSettings__More_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttSettings__More.MouseDown

        Dim mainMenu As New ContextMenu
        mainMenu.MenuItems.Add("Pulsar Settings", New EventHandler(AddressOf menu_settings__Pulsar_Settings))
        mainMenu.MenuItems.Add("Local Alerts", New EventHandler(AddressOf menu_settings__Local_Alerts))
        mainMenu.Show(sender, e.Location)


    End Sub
    Private Sub menu_settings__Local_Alerts(ByVal sender As Object, ByVal e As EventArgs)
        buttAlarms_Click(sender, e)
    End Sub
    Private Sub menu_settings__Pulsar_Settings(ByVal sender As Object, ByVal e As EventArgs)
        buttPSettings_Click(sender, e)
    End Sub

    Private Sub buttReporting__More_Click(sender As Object, e As EventArgs) Handles buttReporting__More.Click

    End Sub
    Private Sub buttReporting__More_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttReporting__More.MouseDown

        Dim mainMenu As New ContextMenu
        ' Billing needs job title 32 or 90 and above, together with one of four named dispatch
        ' centers. Job title 100 meets both groups, so it always sees Billing.
        If (My_Settings.MeMe.JobTitle = 32 Or My_Settings.MeMe.JobTitle >= 90) AndAlso
                (My_Settings.MeMe.Dispatch_Center = "LorraDor" Or
                My_Settings.MeMe.Dispatch_Center = "GardeRel" Or
                My_Settings.MeMe.Dispatch_Center = "NorbeNia" Or
                My_Settings.MeMe.Dispatch_Center = "PRIRELOR" Or
                My_Settings.MeMe.JobTitle = 100) Then mainMenu.MenuItems.Add("Billing", New EventHandler(AddressOf buttBilling_Click))
        ' Each item is added on its own test, so the menu may show any mix of the three items or
        ' none at all.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager) Then
            mainMenu.MenuItems.Add("Accounts Payable", New EventHandler(AddressOf buttAccountsPayable_Click))
        End If
        ' Job title 100 gets this item without the accounting access check.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) Or My_Settings.MeMe.JobTitle = 100 Then
            mainMenu.MenuItems.Add("Accounting/Payroll v7", New EventHandler(AddressOf menu__Open_AP_7))
        End If
        mainMenu.Show(sender, e.Location)

    End Sub
    Private Sub menu__Open_AP_7(ByVal sender As Object, ByVal e As EventArgs)
        Core.Accounting7__Open(False)
    End Sub


    Private Sub gCalls_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles gCalls.ColumnWidthChanged
    End Sub

    ''' <summary>
    ''' Same tick, setting and column pattern as the other toggles, for the assigned techs column.
    ''' </summary>
    Private Sub AssignedTechsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AssignedTechsToolStripMenuItem.Click
        If AssignedTechsToolStripMenuItem.Checked = True Then
            AssignedTechsToolStripMenuItem.Checked = False
            Settingsx.Main_Call_List.Column__Assigned_Techs = False
            gCalls.Columns(gCallList.Assigned_Techs).Visible = False
        Else
            AssignedTechsToolStripMenuItem.Checked = True
            Settingsx.Main_Call_List.Column__Assigned_Techs = True
            gCalls.Columns(gCallList.Assigned_Techs).Visible = True
        End If

        Settingsx.Mgr.Save()

    End Sub

    ''' <summary>
    ''' Same tick, setting and column pattern, for the flags column.
    ''' </summary>
    Private Sub FlgsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlgsToolStripMenuItem.Click
        If FlgsToolStripMenuItem.Checked = True Then
            FlgsToolStripMenuItem.Checked = False
            Settingsx.Main_Call_List.Column__Flags = False
            gCalls.Columns(gCallList.Flags).Visible = False
        Else
            FlgsToolStripMenuItem.Checked = True
            Settingsx.Main_Call_List.Column__Flags = True
            gCalls.Columns(gCallList.Flags).Visible = True
        End If

        Settingsx.Mgr.Save()

    End Sub

    ''' <summary>
    ''' Turning the full stage column on clears the shortened option and its tick, while hiding it
    ''' leaves the shorten setting as it is. The width then follows the setting: 104 when shortened
    ''' and 280 otherwise. Unlike the other column toggles, the calls are reloaded afterwards.
    ''' </summary>
    Private Sub StageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageToolStripMenuItem.Click

        If StageToolStripMenuItem.Checked = True Then
            StageToolStripMenuItem.Checked = False
            Settingsx.Main_Call_List.Column__Stage = False
            gCalls.Columns(gCallList.Stage).Visible = False
        Else
            StageShortenToolStripMenuItem.Checked = False
            StageToolStripMenuItem.Checked = True
            Settingsx.Main_Call_List.Column__Stage__Shorten = False
            Settingsx.Main_Call_List.Column__Stage = True
            gCalls.Columns(gCallList.Stage).Visible = True
        End If

        gCalls.Columns(gCallList.Stage).Width = IIf(Settingsx.Main_Call_List.Column__Stage__Shorten, 104, 280)
        Settingsx.Mgr.Save()
        Refresh_Calls__RESET()

    End Sub


End Class
