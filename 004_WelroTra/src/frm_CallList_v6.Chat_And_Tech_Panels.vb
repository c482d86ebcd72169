' Runs the call-list window's side panels and view options: the chat and tech-duty panels, panel
' and splitter visibility, location filters, toaster popups, column order, and buttons that open
' other windows after an access check. View state is kept in two places. One is a single
' "U3#8"-delimited string in My.Settings.Filter__Top, which Settings__Save writes and
' Settings__Load reads back field by field. The other is the separate Settingsx.Main_Call_List
' values, saved through Settingsx.Mgr. Most toggle handlers flip a control, update the matching
' flag and then call Settings__Save, so the stored string follows the current view. Chat requests
' and tech duty changes are sent out through Send_Data__Phaseout instead of being applied locally.
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Dock
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Core
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Chat
Imports WelroTra.PRIRELOR.WCF_Engine
Imports TabStrip.Core

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    Public Sub menu__Direct_Tech_Setup(Optional locfilter As String = "")

        ' locfilter is a person's location list ("1*12*"); a location is set up when its ID_String
        ' stands in it between "*" marks. An empty filter sets up every location.
        For Each tmploc In IDSS.Location.Locations.Loc_List

            ' An empty filter skips the test, so every entry in Loc_List goes on to setup.
            If locfilter <> "" Then
                ' The filter is given a leading "*" so its first ID is bounded on both sides. For
                ' example, "1*12*" becomes "*1*12*": location "12" matches on "*12*", but location
                ' "2" does not, because "*2*" is absent.
                If ("*" & locfilter).Contains("*" & tmploc.ID_String & "*") = False Then Continue For
            End If


            ' The per-location setup work is handed to the call list, one call per location that
            ' passed the filter.
            Callsx.Call_List.menu__Direct_Tech_Setup__ThisLoc(tmploc)

        Next

    End Sub

    Private Sub buttTitle_Click(sender As Object, e As EventArgs) Handles buttTitle.Click

        Open_My_Stats()

    End Sub


#Region "Settings"
    Private Sub buttGrouped_Click(sender As Object, e As EventArgs) Handles buttGrouped.Click

        ' Flips the grouped flag. The new value is persisted as the first field of the settings
        ' string.
        If Call_List__Grouped = True Then Call_List__Grouped = False Else Call_List__Grouped = True

        Grouped__Refresh()
        Settings__Save()

    End Sub
    Private Sub Grouped__Refresh()

        ' Hides the grouped button whatever the flag holds. Both the click handler and
        ' Settings__Load call this.
        buttGrouped.Visible = False

    End Sub
    Private Sub Settings__Save()

        ' Saving is skipped until Form_Loaded is set, so controls changed while Settings__Load is
        ' restoring them don't write back a partly restored string.
        If Form_Loaded = False Then Exit Sub

        Dim settings_str As String = ""
        Dim psize As Drawing.Size

        settings_str = ""

        ' Fields are appended in a fixed order, each ending in "U3#8". Settings__Load reads them
        ' back in the same order, so any new field must be added at the end in both methods.
        settings_str &= Call_List__Grouped.ToString & "U3#8"
        settings_str &= Show_City_Names_Instead_Of_Location.ToString & "U3#8"
        settings_str &= cbLocation_Filter.Checked.ToString & "U3#8"
        settings_str &= cbCalls_CDU.Checked.ToString & "U3#8"
        settings_str &= cbCalls_LS.Checked.ToString & "U3#8"

        settings_str &= cbCalls_Sch.Checked.ToString & "U3#8"
        settings_str &= Chat_Panel__Opened.ToString & "U3#8" '7
        settings_str &= pTechs.Visible.ToString & "U3#8" '8

        settings_str &= CallListToolStripMenuItem.Checked.ToString & "U3#8" '9
        settings_str &= ScheduleListToolStripMenuItem.Checked.ToString & "U3#8" '10

        psize = scMain.Size
        ' Stores the splitter as a ratio of total height to splitter distance, so it survives a
        ' different window size. For example, height 600 and distance 200 give "3.0000".
        settings_str &= (CDbl(psize.Height) / CDbl(scMain.SplitterDistance)).ToString("####0.0000") & "U3#8"

        ' Field 12 holds the location filter as IDs each followed by "*" (e.g. "12*40*"), nested
        ' inside one "U3#8" field.
        For Each loc_id In IDSS.Calls.Mgr.Call_List__Location_Filter
            settings_str &= loc_id.ToString & "*"
        Next
        settings_str &= "U3#8"

        settings_str &= IDSS.Calls.Mgr.Call_List__All_Locations.ToString & "U3#8" '13

        settings_str &= cbCall_Required.Checked.ToString & "U3#8" '14

        settings_str &= cbShopper_Filter.Checked.ToString & "U3#8" '15

        settings_str &= IDSS.Digital.RSO.Popup_Enabled.ToString & "U3#8" '16

        ' The whole view state lives in this one user setting. Save commits it to the user's
        ' settings store.
        My.Settings.Filter__Top = settings_str
        My.Settings.Save()

    End Sub
    Private Sub Settings__Load()

        ' The tech panel and column auto-size come from Settingsx, not from the delimited string.
        TechLocksmithPanelToolStripMenuItem.Checked = Settingsx.Main_Call_List.Tech_List
        If TechLocksmithPanelToolStripMenuItem.Checked = True Then pTechs.Visible = True

        AutoSizeColumnsOnTheMainDashToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Auto_Size
        If Settingsx.Main_Call_List.Column__Auto_Size = True Then gCalls.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

        Dim settings_str As String = My.Settings.Filter__Top
        ' A stored value without any "U3#8" marker is discarded, so every field below reads as
        ' empty and takes its default.
        If settings_str <> "" Then
            If settings_str.Contains("U3#8") = False Then settings_str = ""
        End If

        ' Each Cut reads the next field in the order Settings__Save wrote them, so these lines
        ' must stay in that order.
        Call_List__Grouped = sBool(Cut(settings_str, "U3#8"))

        Show_City_Names_Instead_Of_Location = sBool(Cut(settings_str, "U3#8"))
        ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Checked = Show_City_Names_Instead_Of_Location

        ' The third field is written from cbLocation_Filter.Checked and is read here into the
        ' location panel's visibility.
        Loc_Panel__Opened = sBool(Cut(settings_str, "U3#8"))
        pFilter_locs.Visible = Loc_Panel__Opened

        cbCalls_CDU.Checked = sBool(Cut(settings_str, "U3#8"))
        cbCalls_LS.Checked = sBool(Cut(settings_str, "U3#8"))

        cbCalls_Sch.Checked = sBool(Cut(settings_str, "U3#8"))

        Chat_Panel__Opened = sBool(Cut(settings_str, "U3#8"))
        ChatPanelToolStripMenuItem.Checked = Chat_Panel__Opened

        ' The eighth field (tech panel visibility) is read and dropped, because
        ' TechLocksmithPanelToolStripMenuItem was already set from Settingsx above.
        Cut(settings_str, "U3#8")

        Dim tmpstr As String

        tmpstr = Cut(settings_str, "U3#8")

        ' An empty field, as in a string saved with fewer fields, leaves the call list shown by
        ' default.
        If String.IsNullOrEmpty(tmpstr) = True Then CallListToolStripMenuItem.Checked = True Else CallListToolStripMenuItem.Checked = sBool(tmpstr)

        If CallListToolStripMenuItem.Checked = True Then scMain.Panel1Collapsed = False Else scMain.Panel1Collapsed = True

        tmpstr = Cut(settings_str, "U3#8")

        ' Unlike the call list, a missing schedule field defaults to hidden.
        If String.IsNullOrEmpty(tmpstr) = True Then ScheduleListToolStripMenuItem.Checked = False Else ScheduleListToolStripMenuItem.Checked = sBool(tmpstr)

        If ScheduleListToolStripMenuItem.Checked = True Then scMain.Panel2Collapsed = False Else scMain.Panel2Collapsed = True

        Dim xdist As Decimal = sDecimal(Cut(settings_str, "U3#8"))
        ' A ratio below 1 (including an empty or unreadable field) leaves the designer's splitter
        ' position. For example, a stored "3.0000" with a height of 900 sets the distance to 300.
        If xdist >= 1 Then
            scMain.SplitterDistance = scMain.Size.Height / xdist
        End If

        tmpstr = Cut(settings_str, "U3#8")

        Dim tloc_id As Long
        ' Walks the "*"-separated location IDs in field 12. Each ID that reads as non-zero ticks
        ' its row's Vis cell in gxLocs and is added to the manager's filter list.
        Do While String.IsNullOrEmpty(tmpstr) = False

            tloc_id = sLong(Cut(tmpstr, "*"))
            If tloc_id <> 0 Then
                ' gxLocs is grouped, so location rows are the child rows of each group row.
                For Each groupRow1 As GridEXRow In gxLocs.GetRows
                    For Each childRow2 As GridEXRow In groupRow1.GetChildRows
                        If childRow2.Cells("ID").Value = tloc_id Then
                            childRow2.BeginEdit()
                            childRow2.Cells("Vis").Value = True
                            childRow2.EndEdit()
                            IDSS.Calls.Mgr.Call_List__Location_Filter.Add(tloc_id)
                            ' Once an ID's row is found, the remaining rows are skipped and the
                            ' loop moves on to the next ID. An ID with no row is not added to the
                            ' filter.
                            GoTo neggit
                        End If
                    Next
                Next
            End If
neggit:

        Loop

        tmpstr = Cut(settings_str, "U3#8")
        ' A missing field means all locations are shown.
        If String.IsNullOrEmpty(tmpstr) = True Then IDSS.Calls.Mgr.Call_List__All_Locations = True Else IDSS.Calls.Mgr.Call_List__All_Locations = sBool(tmpstr)
        cbFilter_All_Locations.Checked = IDSS.Calls.Mgr.Call_List__All_Locations

        cbCall_Required.Checked = sBool(Cut(settings_str, "U3#8"))

        cbShopper_Filter.Checked = sBool(Cut(settings_str, "U3#8"))

        Digital.RSO.Popup_Enabled = sBool(Cut(settings_str, "U3#8"))
        ' Sets the toaster button's text and colour from the restored flag.
        ' buttDigital_Toasters_Click later reads that text to decide which way to toggle.
        If Digital.RSO.Popup_Enabled = True Then
            buttDigital_Toasters.Text = "Active"
            buttDigital_Toasters.BackColor = Color.LightGreen
        Else
            buttDigital_Toasters.Text = "Disabled"
            buttDigital_Toasters.BackColor = Color.AliceBlue
            Digital.RSO.Popup_Enabled = False
        End If


        ' A default sort order is written only when none is stored. Grouped mode gets a two-entry
        ' order, ungrouped mode a single entry.
        If Call_List__Grouped = True AndAlso String.IsNullOrEmpty(Settingsx.Main_Call_List.gCalls__Sort_Order) Then
            Settingsx.Main_Call_List.gCalls__Sort_Order = "19*18*"
            Settingsx.Mgr.Save()
        ElseIf String.IsNullOrEmpty(Settingsx.Main_Call_List.gCalls__Sort_Order) Then
            Settingsx.Main_Call_List.gCalls__Sort_Order = "18*"
            Settingsx.Mgr.Save()
        End If

        Grouped__Refresh()


        ' The chat panel's visibility is applied last, after its flag and menu check are restored.
        pChat.Visible = Chat_Panel__Opened


    End Sub
    Private Sub ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Click

        ' Flips the menu check by hand before copying it to the flag.
        If ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Checked = True Then ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Checked = False Else ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Checked = True
        Show_City_Names_Instead_Of_Location = ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Checked

        ' The call list is rebuilt so the city-versus-title choice shows at once.
        Refresh_Calls__RESET()
        Settings__Save()

    End Sub
    Private Sub ChatPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChatPanelToolStripMenuItem.Click

        ' The menu's current check decides the direction: a checked item hides the panel, an
        ' unchecked one shows it.
        If ChatPanelToolStripMenuItem.Checked = True Then

            pChat.Visible = False
            Chat_Panel__Opened = False

        Else

            pChat.Visible = True
            Chat_Panel__Opened = True

        End If

        ChatPanelToolStripMenuItem.Checked = Chat_Panel__Opened

        Settings__Save()

    End Sub

    Private Sub TechLocksmithPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechLocksmithPanelToolStripMenuItem.Click

        ' The tech panel setting goes to Settingsx, not to the delimited string that
        ' Settings__Save writes.
        If TechLocksmithPanelToolStripMenuItem.Checked = True Then
            Settingsx.Main_Call_List.Tech_List = False
            pTechs.Visible = False
            TechLocksmithPanelToolStripMenuItem.Checked = False
        Else
            Settingsx.Main_Call_List.Tech_List = True
            pTechs.Visible = True
            TechLocksmithPanelToolStripMenuItem.Checked = True
        End If

        Settingsx.Mgr.Save()

    End Sub
#End Region

#Region "Chat Panel"

    Private Sub buttChat_New_Click(sender As Object, e As EventArgs) Handles buttChat_New.Click

        ' Looks up one fixed person. The request below is addressed to that person's employee ID
        ' and master location.
        Dim tper = Personnel.Mgr.Get_Per(5794013020081616)

        Dim tmpmsg_u As New Msg__Detail
        tmpmsg_u.Created_By = My_Settings.MeMe.Emp_ID
        ' An empty call UID, room 0 and AutoNum 0 mark a message tied to no existing call or
        ' conversation.
        tmpmsg_u.Call1_UID = Guid.Empty
        tmpmsg_u.Msg_Body = "Need an eta request"

        tmpmsg_u.Created_By__Name = My_Settings.MeMe.Display_Name
        ' The body is checked with Chat.Scan_For_WWW before sending.
        Chat.Scan_For_WWW(tmpmsg_u.Msg_Body)

        tmpmsg_u.Room_ID = 0
        tmpmsg_u.AutoNum = 0
        Dim tmpparticipant_u = New Participant__Detail
        tmpparticipant_u.ID = tper.Emp_ID
        tmpparticipant_u.Type_Of = Participant__Detail.Participant_Types.User
        tmpparticipant_u.Loc_ID = tper.Master_Location_New
        Dim MyDataString As String = ""
        ' The payload is the compiled message followed directly by the compiled participant.
        MyDataString &= tmpmsg_u.Compile
        MyDataString &= tmpparticipant_u.Compile()
        ' Sent with code 20000 from the sender's master location.
        Send_Data__Phaseout(20000, MyDataString, "", 0, 0, My_Settings.MeMe.Master_Location_New, 0, Sections.Active_Jobs, 0)

    End Sub
    Private Sub buttChat_New_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttChat_New.MouseDown
        ' A right click offers a new conversation with a center, a user or a location (the kinds
        ' the new-conversation window has).
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim m As New ContextMenu
        m.MenuItems.Add("Dispatch Center", AddressOf chat_menu__New_Center)
        m.MenuItems.Add("User", AddressOf chat_menu__New_User)
        m.MenuItems.Add("Location", AddressOf chat_menu__New_Location)
        m.Show(buttChat_New, e.Location)
    End Sub

    ''' <summary>
    ''' All three entries in the right-click menu open the same new-chat window.
    ''' </summary>
    Private Sub chat_menu__New_Center(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        Chat.Open__New_Chat()
    End Sub
    Private Sub chat_menu__New_User(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        Chat.Open__New_Chat()
    End Sub
    Private Sub chat_menu__New_Location(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        Chat.Open__New_Chat()
    End Sub
    Private Sub chat_menu__New_MA(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)

    End Sub


#End Region

#Region "Techs"
    Private Sub cmbTech_Location_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTech_Location.SelectedIndexChanged

        Refresh_Tech_Duty()

    End Sub

    ''' <summary>
    ''' Rebuilds the tech duty grid for the location whose full name is in cmbTech_Location.
    ''' </summary>
    Private Sub Refresh_Tech_Duty()

        gxTechs.RootTable.Groups.Clear()
        Dim tmploc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbTech_Location.Text)
        ' Groups are cleared before this check, so an unknown name leaves the previous rows in
        ' place.
        If IsNothing(tmploc) = True Then Exit Sub

        gxTechs.ClearItems()

        Dim techs = Personnel.Mgr.Build_List(tmploc.ID_String, True)

        For Each tech In techs
            ' Only personnel with Opt_Operations set are listed.
            If tech.Opt_Operations = False Then Continue For

            Dim tmprow = gxTechs.AddItem
            tmprow.BeginEdit()
            tmprow.Cells("ID").Value = tech.ID
            tmprow.Cells("Tech").Value = tech.Get_Name
            ' Duty status comes from whether the person is receiving email. The "Active" text is
            ' what the row formatting and the context menu test for.
            tmprow.Cells("Status").Value = IIf(tech.Is_Receiving_Email, "Active", "Off Duty")
            tmprow.Cells("Location").Value = ""

            tmprow.EndEdit()
        Next

        gxTechs.AutoSizeColumns()

    End Sub

    Private Sub gxTechs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxTechs.FormattingRow
        ' Any error while reading the Status cell is caught, and the row keeps its default style.
        Try
            If e.Row.Cells("Status").Value = "Active" Then
                e.Row.RowStyle = New GridEXFormatStyle() With {.BackColor = Color.LightGreen}
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub gxTechs_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxTechs.MouseUp

        ' The menu is built from the first selected row only, and there is nothing to offer when
        ' no row is selected.
        If gxTechs.SelectedItems.Count = 0 Then Exit Sub

        Dim tmpcm As New ContextMenu
        Dim tmprow = gxTechs.SelectedItems(0).GetRow

        ' Offers only the opposite of the current status. The menu item's Tag carries the tech's
        ' ID to the duty handler.
        If tmprow.Cells("Status").Value = "Active" Then
            tmpcm.MenuItems.Add("Change " & tmprow.Cells("Tech").Value & " to Off Duty", AddressOf menu__Duty_Change__Off).Tag = tmprow.Cells("ID").Value
        Else
            tmpcm.MenuItems.Add("Change " & tmprow.Cells("Tech").Value & " to On Duty", AddressOf menu__Duty_Change__On).Tag = tmprow.Cells("ID").Value
        End If

        tmpcm.Show(CType(sender, Control), e.Location)

    End Sub
    Private Sub menu__Duty_Change__On(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The Tag set in gxTechs_MouseUp identifies the person. An ID that isn't found ends the
        ' handler quietly.
        Dim tmpper = Personnel.Mgr.Get_Per(CStr(sender.Tag))
        If IsNothing(tmpper) = True Then Exit Sub

        Dim email_blank As Boolean = False
        Dim PersonnelHistory As String = ""

        ' Going on duty marks as used each of outbound slots 1 to 3 that holds a valid email, and
        ' logs a history line for each one.
        For q As Integer = 1 To 3
            If String.IsNullOrEmpty(tmpper.OutBound(q)) = False AndAlso is_Email(tmpper.OutBound(q)) = True Then
                email_blank = True
                tmpper.OutBound_Used(q) = True
                PersonnelHistory &= Loggingx.Logger.Title_This("Email " & q.ToString & " Active", tmpper.OutBound_Used(q))
            End If
        Next

        ' With no valid address, nothing is sent and the user is told why.
        If email_blank = False Then
            MessageBox.Show("No proper email addresses found attached to this tech.", "Change to On Duty")
            Exit Sub
        End If

        ' The updated person, compiled, is sent with code 5111 to their master location along with
        ' the history lines. The change is sent out from here, not saved locally.
        WCF_Engine.Send_Data__Phaseout(5111, tmpper.Master_Location_New, WCF_Engine.Sections.Personnel, 0, New String() {tmpper.Compile_v5, "False", PersonnelHistory}, Nothing, Nothing)

    End Sub
    Private Sub menu__Duty_Change__Off(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim tmpper = Personnel.Mgr.Get_Per(CStr(sender.Tag))
        If IsNothing(tmpper) = True Then Exit Sub

        Dim email_blank As Boolean = False
        Dim PersonnelHistory As String = ""

        ' Going off duty clears every used flag in slots 1 to 4 and logs each one it clears. If
        ' none was set, nothing is sent.
        For q As Integer = 1 To 4
            If tmpper.OutBound_Used(q) = True Then
                email_blank = True
                tmpper.OutBound_Used(q) = False

                PersonnelHistory &= Loggingx.Logger.Title_This("Email " & q.ToString & " Active", tmpper.OutBound_Used(q))

            End If
        Next

        If email_blank = False Then
            MessageBox.Show("No active email addresses found on this tech.", "Change to Off Duty")
            Exit Sub
        End If

        WCF_Engine.Send_Data__Phaseout(5111, tmpper.Master_Location_New, WCF_Engine.Sections.Personnel, 0, New String() {tmpper.Compile_v5, "False", PersonnelHistory}, Nothing, Nothing)

    End Sub
#End Region

#Region "Manage Alarms - Set/Disable"

    Private Sub buttAlarms_Click(sender As Object, e As EventArgs) Handles buttAlarms.Click

        Alarm_Settings__Open()

    End Sub

#End Region

    Private Sub CallListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallListToolStripMenuItem.Click

        ' Checked means the call-list pane is showing, so a click collapses it and the reverse.
        If CallListToolStripMenuItem.Checked = True Then
            scMain.Panel1Collapsed = True
            CallListToolStripMenuItem.Checked = False
        Else
            scMain.Panel1Collapsed = False
            CallListToolStripMenuItem.Checked = True
        End If

        Settings__Save()

    End Sub
    Private Sub ScheduleListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScheduleListToolStripMenuItem.Click

        ' Same toggle as the call list, for the schedule pane in Panel2.
        If ScheduleListToolStripMenuItem.Checked = True Then
            scMain.Panel2Collapsed = True
            ScheduleListToolStripMenuItem.Checked = False
        Else
            scMain.Panel2Collapsed = False
            ScheduleListToolStripMenuItem.Checked = True
        End If

        Settings__Save()

    End Sub

    Private Sub scMain_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scMain.SplitterMoved

        ' Saves only when the splitter has focus, that is, when the user moved it. Setting
        ' SplitterDistance from code during loading does not save.
        If scMain.Focused = True Then Settings__Save()

    End Sub


    ''' <summary>
    ''' MouseUp, not a checked-changed event, triggers the save, so only a user click stores the new
    ''' state.
    ''' </summary>
    Private Sub cbFilter_All_Locations_MouseUp(sender As Object, e As MouseEventArgs) Handles cbFilter_All_Locations.MouseUp
        Settings__Save()
    End Sub

    Private Sub buttAccountingv6_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Play_Sound(2)
        ' Accounting opens for users with Accounting access or the Developer job title.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) = True Or My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer Then Accounting__Open(True)


    End Sub

    Private Sub gCalls_CellStyleChanged(sender As Object, e As DataGridViewCellEventArgs) Handles gCalls.CellStyleChanged

    End Sub

    Private Sub gCalls_ColumnAdded(sender As Object, e As DataGridViewColumnEventArgs) Handles gCalls.ColumnAdded


    End Sub

#Region "Toasters"

    Private Sub buttDigital_Toasters_Click(sender As Object, e As EventArgs) Handles buttDigital_Toasters.Click

        ' The button's text holds the state: "Disabled" means a click turns popups on.
        If buttDigital_Toasters.Text = "Disabled" Then
            buttDigital_Toasters.Text = "Active"
            buttDigital_Toasters.BackColor = Color.LightGreen
            Digital.RSO.Popup_Enabled = True
            ' After popups are enabled, Check_Loaded runs on Digital.RSO.
            Digital.RSO.Check_Loaded()
        Else
            buttDigital_Toasters.Text = "Disabled"
            buttDigital_Toasters.BackColor = Color.AliceBlue
            Digital.RSO.Popup_Enabled = False
        End If

        Settings__Save()

    End Sub

#End Region

#Region "Key Word Search"

#End Region

#Region "Schedule List"

    Private Sub SchedulePopoutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchedulePopoutToolStripMenuItem.Click

        Mgr.Scheduled.Open_Floater()

    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        ' Call Search needs Main_Screen_Call_Search access or the Developer job title. Anyone else
        ' gets a message instead.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_Call_Search) = True Or My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer Then
            IDSS.Core.Keyword_Search__Open("")
        Else
            MsgBox("You do not have access to Call Search.", MsgBoxStyle.Exclamation, "No Access")
        End If

    End Sub

    Private Sub buttAcc_Payroll_Pro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttAcc_Payroll_Pro.Click, UiButton10.Click

        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) = True Or My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer Then Dig_Accounting__Open()

    End Sub

#End Region

    Private Sub tsbLookup_Click(sender As Object, e As EventArgs) Handles tsbLookup.Click

        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_Call_Search) = True Or My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer Then
            ' Unlike ToolStripButton1, the lookup passes the filter box's text as the starting
            ' search.
            Keyword_Search__Open(txtFilter_Search.Text)
        Else
            MsgBox("You do not have access to Call Search.", MsgBoxStyle.Exclamation, "No Access")
        End If

    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.Click

        Me.txtFilter_Search.Focus()
        txtFilter_Search.Text = ""

    End Sub

    Private Sub AdminOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminOptionsToolStripMenuItem.Click

        ' The admin window opens only for admins. Anyone else's click does nothing.
        If My_Settings.is_Admin = True Then
            Dim tfrm As New frm_Admin_Settings()
            tfrm.Visible = True
        End If

    End Sub

    Private Sub buttAccv6_Click(sender As Object, e As EventArgs)

        Accounting__Open(False)

    End Sub

    Private Sub buttLocFilter_Click(sender As Object, e As EventArgs) Handles buttLocFilter.Click

        ' The selection dialog is seeded with the current location filter.
        Dim tmpfrm As New frm_Location_Selection(Mgr.Call_List__Location_Filter, True)
        Dim tmprowr As GridEXRow


        ' Only OK applies the choice. On OK the filter list is replaced, not merged.
        If tmpfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            IDSS.Calls.Mgr.Call_List__Location_Filter.Clear()

            IDSS.Calls.Mgr.Call_List__Location_Filter.AddRange(tmpfrm.Selected_Locations.ToArray)

            ' Syncs every location row's Vis cell with the new filter: ticked when its ID is in
            ' the list, cleared otherwise.
            For Each groupRow1 As GridEXRow In gxLocs.GetRows
                For Each childRow2 As GridEXRow In groupRow1.GetChildRows

                    Dim tmpid As Long = CLng(childRow2.Cells("ID").Value)

                    If Mgr.Call_List__Location_Filter.Contains(tmpid) Then

                        tmprowr = childRow2
                        tmprowr.BeginEdit()
                        tmprowr.Cells("Vis").Value = True
                        tmprowr.EndEdit()
                    Else
                        tmprowr = childRow2
                        tmprowr.BeginEdit()
                        tmprowr.Cells("Vis").Value = False
                        tmprowr.EndEdit()
                    End If

                Next 'childRow2
            Next 'groupRow1

            ' Saves first so the new filter IDs go to field 12, then refreshes both the call list
            ' and the scheduled list.
            Settings__Save()
            Refresh_List__Apply_Filter(False)

            Mgr.Scheduled.Reset_List()

        End If

    End Sub

    Private Sub ButtMemos_Click(sender As Object, e As EventArgs) Handles buttMemos.Click, UiButton7.Click
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location) = True Or My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer Then
            Memos__Open()
        End If
    End Sub

    Private Sub buttCallMap_MouseUp(sender As Object, e As MouseEventArgs) Handles buttCallMap.MouseUp, UiButton23.MouseUp

        ' A right click always opens a new live map window. A left click goes through
        ' Live_Map__Open.
        If e.Button = MouseButtons.Right Then
            Dim tFrm As New frm_Live_Map
            tFrm.Visible = True
            tFrm.BringToFront()
            Exit Sub
        End If

        Live_Map__Open()

    End Sub

    Private Sub buttOpen_LS_Pricing_Profile_MouseUp(sender As Object, e As MouseEventArgs) Handles buttOpen_LS_Pricing_Profile.MouseUp

        ' The button stays disabled after sending. The request (code 12500) carries the click
        ' position and a flag of 1.
        buttOpen_LS_Pricing_Profile.Enabled = False
        SendData(12500, Sections.Location_Settings, 0, My_ID, New String() {e.Location.X,
                 e.Location.Y}, New Long() {1}, Nothing)

    End Sub
    Private Sub uibuttOpen_LS_Pricing_Profile_MouseUp(sender As Object, e As MouseEventArgs) Handles UiButton20.MouseUp

        ' Same request as the button above but with flag 2. It disables
        ' buttOpen_LS_Pricing_Profile, not the UI button that was clicked.
        buttOpen_LS_Pricing_Profile.Enabled = False
        SendData(12500, Sections.Location_Settings, 0, My_ID, New String() {e.Location.X,
                 e.Location.Y}, New Long() {2}, Nothing)

    End Sub

    Private Sub gCalls_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles gCalls.ColumnDisplayIndexChanged

        ' Column_Order__Load sets this flag while it applies stored indexes, so those changes are
        ' not saved back one by one.
        If Column_Load_In_Progress = True Then Exit Sub

        Dim tordr As String = ""
        For i = 0 To gCalls.Columns.Count - 1
            ' Saves "column,displayIndex*" pairs. For example, three columns shown in the order 1,
            ' 2, 0 give "0,2*1,0*2,1*".
            tordr &= i.ToString & "," & gCalls.Columns(i).DisplayIndex.ToString & "*"
        Next
        Settingsx.Main_Call_List.gCalls__Col_Order = tordr
        Settingsx.Mgr.Save()


    End Sub
    Private Sub Column_Order__Load()

        Column_Load_In_Progress = True
        Dim tordr As String = Settingsx.Main_Call_List.gCalls__Col_Order
        Dim tmprec As String
        Dim tPrim As Integer
        Dim tDisp As Integer

        ' Parses each "column,displayIndex" pair back and applies it. A stored column number must
        ' still exist in gCalls.
        Do While String.IsNullOrEmpty(tordr) = False
            tmprec = Cut(tordr, "*")
            tPrim = sInt(Cut(tmprec, ","))
            tDisp = sInt(tmprec)
            gCalls.Columns(tPrim).DisplayIndex = tDisp
        Loop

        DispatchLengthToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Dispatch_Length
        ScheduledDateToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Scheduled_Date
        AssignedTechsToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Assigned_Techs
        FlgsToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Flags
        StageToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Stage
        LastMessagesToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Last_Messages
        StageShortenToolStripMenuItem.Checked = Settingsx.Main_Call_List.Column__Stage__Shorten

        Column_Load_In_Progress = False

    End Sub
    Friend Sub Column_Order__Reset()

        ' Puts every column back at its own index, which restores the designer order.
        For i = 0 To gCalls.Columns.Count - 1
            gCalls.Columns(i).DisplayIndex = i
        Next

    End Sub

#Region "Color Choices"

#End Region


End Class
