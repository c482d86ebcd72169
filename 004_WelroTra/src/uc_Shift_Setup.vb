' Edits the shifts of one schedule that belongs to a master account. Select_Schedule stores the
' schedule, and once the control is loaded and shown, Reload_Screen fills the header, the location
' list and the personnel menus, then requests the shifts page by page. Every request goes through
' WCF_Engine tagged with My_ID. Connection_Response picks out the replies carrying that tag and
' runs Connection_Response__Action on the UI thread, which updates Shift_List and the grids.
' Shift_List is the shared store from which the shift grid, the week grid and the editor are
' rebuilt, and apart from context-menu tech assignment it changes only when a server reply
' arrives. Two Control_Lock objects gate the header and the shift editor, and their Save events
' send the schedule update or the shift insert/update requests.
Imports WelroTra.PRIRELOR

Public Class uc_Shift_Setup
    Private Const FILE_TAG As String = "uc_Shift_Setup"
    ''' <summary>
    ''' Tag carried by every request this control sends; Connection_Response ignores any reply whose
    ''' Page_ID differs, so several instances can listen to the same engine event.
    ''' </summary>
    Dim My_ID As Long = Misc.Get_Special_ID()

    Dim Selected_Schedule As Scheduling.Schedule__Detail = Nothing
    ''' <summary>
    ''' The shift shown in the editor. It is the same object held in Shift_List (set from get_Shift
    ''' or the week grid), and Nothing while a new shift is being composed.
    ''' </summary>
    Dim Selected_Shift As Scheduling.Shifts.Shift__Detail = Nothing
    ''' <summary>
    ''' True while the editor composes a new shift: lockItem__Save then sends an insert, and
    ''' getScreen leaves the id alone. False once an existing shift is shown, so saves become
    ''' updates of Selected_Shift.id.
    ''' </summary>
    Dim New_Entry As Boolean = True

    ''' <summary>
    ''' Every shift of the selected schedule, re-sorted with Scheduling.Shift_Comp after each
    ''' change; gxShifts and gxWeekView are always rebuilt or patched from this list.
    ''' </summary>
    Dim Shift_List As List(Of Scheduling.Shifts.Shift__Detail)
    Dim Location_Filter As Location.Location__Detail = Nothing
    ''' <summary>
    ''' Master account of Selected_Schedule, set in Select_Schedule. Its AutoNum goes with every
    ''' shift request, so Select_Schedule must run before Screen_Viewed or any editing.
    ''' </summary>
    Dim Selected_MA As Master_Account.Master_Account__Detail = Nothing

    ''' <summary>
    ''' Set at the end of Load; Select_Schedule only reloads right away when this and is_Viewed are
    ''' both true.
    ''' </summary>
    Dim is_Loaded As Boolean = False
    ''' <summary>
    ''' AutoNum of the master account last loaded by Screen_Viewed; 0 forces the next Screen_Viewed
    ''' to reload.
    ''' </summary>
    Dim Last_Loaded_MA As Long = 0
    Dim is_Viewed As Boolean = False

    ''' <summary>
    ''' Location ids the schedule targets, kept in the same order as lvLocs items. When empty,
    ''' Refresh_Zones falls back to all of the master account's locations.
    ''' </summary>
    Dim Selected_Locations As New List(Of Long)

    ''' <summary>
    ''' Tech chosen in the editor, copied into the shift by getScreen; an empty string means no tech
    ''' is assigned.
    ''' </summary>
    Dim Selected_Tech_ID As String = ""

    ''' <summary>
    ''' Guards the header controls; its Save event runs lockHeader__Save, which must answer with
    ''' Save_Success or Save_Failed, either at once or when the reply arrives.
    ''' </summary>
    Dim lockHeader As Control_Lock
    Dim lockItem As Control_Lock

    ''' <summary>
    ''' Personnel submenus rebuilt by Reload_Screen. The first three feed the shift grid's context
    ''' menu (menu__Assign_Tech) and the B set feeds the tech button's menu
    ''' (menu__Assign_Tech_Button), so both reflect personnel as of the last reload.
    ''' </summary>
    Dim mnuTechs As New MenuItem("Techs")
    Dim mnuLocksmiths As New MenuItem("Locksmiths")
    Dim mnuOther As New MenuItem("Other")
    Dim mnuBTechs As New MenuItem("Techs")
    Dim mnuBLocksmiths As New MenuItem("Locksmiths")
    Dim mnuBOther As New MenuItem("Other")

    ''' <summary>
    ''' Builds the three grid layouts, subscribes to engine replies and sets up both locks; nothing
    ''' is requested here, because loading waits for Select_Schedule and Screen_Viewed.
    ''' </summary>
    Private Sub uc_Shift_Setup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Shift_List = New List(Of Scheduling.Shifts.Shift__Detail)

        ' Default shift times of 07:00 to 17:00 for a new entry; only the hour and minute are read
        ' back by getScreen, so the date part has no effect.
        dtpMonday_Start.Value = New Date(2001, 1, 1, 7, 0, 0, 0)
        dtpMonday_End.Value = New Date(2001, 1, 1, 17, 0, 0, 0)

        ' Each weekday gets three adjacent columns (title, Range, Tech), and every other day is
        ' shaded gray. The day letters M T W R F S U prefix the Range, Tech and hidden id columns,
        ' with R standing for Thursday and U for Sunday.
        gxWeekView.RootTable = New Janus.Windows.GridEX.GridEXTable()

        gxWeekView.RootTable.Columns.Add("Monday")
        gxWeekView.RootTable.Columns.Add("MR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("MT").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Tuesday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        Dim tR As Janus.Windows.GridEX.GridEXColumn = gxWeekView.RootTable.Columns.Add("TR")
        tR.Caption = "Range"
        tR.CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        gxWeekView.RootTable.Columns.Add("TT").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Wednesday")
        gxWeekView.RootTable.Columns.Add("WR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("WT").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Thursday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        Dim rR As Janus.Windows.GridEX.GridEXColumn = gxWeekView.RootTable.Columns.Add("RR")
        rR.Caption = "Range"
        rR.CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        gxWeekView.RootTable.Columns.Add("RT").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Friday")
        gxWeekView.RootTable.Columns.Add("FR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("FT").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Saturday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        Dim sR As Janus.Windows.GridEX.GridEXColumn = gxWeekView.RootTable.Columns.Add("SR")
        sR.Caption = "Range"
        sR.CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
        gxWeekView.RootTable.Columns.Add("ST").Caption = "Tech"
        gxWeekView.RootTable.Columns.Add("Sunday")
        gxWeekView.RootTable.Columns.Add("UR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("UT").Caption = "Tech"

        ' Hidden per-day id columns hold the Guid of the shift shown in that row and day;
        ' gxWeekView_MouseUp reads them to find the clicked shift.
        gxWeekView.RootTable.Columns.Add("MID").Visible = False
        gxWeekView.RootTable.Columns.Add("TID").Visible = False
        gxWeekView.RootTable.Columns.Add("WID").Visible = False
        gxWeekView.RootTable.Columns.Add("RID").Visible = False
        gxWeekView.RootTable.Columns.Add("FID").Visible = False
        gxWeekView.RootTable.Columns.Add("SID").Visible = False
        gxWeekView.RootTable.Columns.Add("UID").Visible = False

        gxShifts.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxShifts.RootTable.Columns.Add("Title")
        gxShifts.RootTable.Columns.Add("Tech Assigned")
        gxShifts.RootTable.Columns.Add("Start")
        gxShifts.RootTable.Columns.Add("End")
        gxShifts.RootTable.Columns.Add("Status")
        gxShifts.RootTable.Columns.Add("Zones")
        gxShifts.RootTable.Columns.Add("Locations").Visible = False
        ' Hidden shift id, the key that Refresh_Shifts__Update, the delete reply and the context
        ' menus use to map a row back to Shift_List.
        gxShifts.RootTable.Columns.Add("ID").Visible = False

        gxZones.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxZones.RootTable.Columns.Add("Zone")
        ' Selected holds the text "Selected" or "Unselected". Grouping by it puts every zone
        ' record under a group row, which is why the loops that read zones always walk GetRows and
        ' then GetChildRows.
        gxZones.RootTable.Columns.Add("Covered").Visible = False
        gxZones.RootTable.Columns.Add("Selected").Visible = False

        gxZones.RootTable.Groups.Add("Selected")
        gxZones.RootTable.SortKeys.Add("Zone")

        ' Removed again in the Disposed handler; without that, replies would keep reaching a
        ' disposed control.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response

        lockHeader = New Control_Lock(pbLockTop, txtSchedule_Title, dtpSchedule_Start, cbActivated, buttApply_Location, lvLocs, cmbRepeat)
        AddHandler lockHeader.Save, AddressOf lockHeader__Save

        ' Guards the shift editor; its Save event runs lockItem__Save, whose outcome is reported
        ' back when the insert or update reply arrives.
        lockItem = New Control_Lock(pbItemLock, gxZones, txtTitle, buttTechAssigned, cmbDoW_Start, dtpMonday_Start, cmbDoW_End, dtpMonday_End, cbDisable, buttDelete)
        AddHandler lockItem.Save, AddressOf lockItem__Save

        is_Loaded = True
    End Sub

    ''' <summary>
    ''' Validates the header, then sends a Schedule__Update. Success or failure is reported to
    ''' lockHeader in Connection_Response__Action, except for the two validation failures, which
    ''' fail the lock at once.
    ''' </summary>
    Private Sub lockHeader__Save()
        If Me.cmbRepeat.Text <> "No Repeat" Then
            ' Only a repeating schedule is limited to spans of at most 7 days; "No Repeat" skips
            ' this check.
            If DateDiff(DateInterval.Day, Me.dtpSchedule_Start.Value, Me.dtpSchedule_End.Value) > 7 Then
                Me.lockHeader.Save_Failed()
                MessageBox.Show("Repeating is only meant for schedules that are a week long.")
                Return
            End If
        End If


        ' lblError is kept visible by dtpSchedule_Start_ValueChanged while the dates break a rule.
        ' The two messages that mention "Start" move focus to the start picker, and the Sunday
        ' message moves it to the end picker.
        If Me.lblError.Visible Then
            Me.lockHeader.Save_Failed()
            If Me.lblError.Text.Contains("Start") Then
                Me.dtpSchedule_Start.Select()
            Else
                Me.dtpSchedule_End.Select()
            End If
            Return
        End If

        Dim sh As New Scheduling.Schedule__Detail
        sh.DeCompile(Me.Selected_Schedule.Compile)
        sh.DT_Start = Me.dtpSchedule_Start.Value
        sh.DT_End = Me.dtpSchedule_End.Value
        sh.Activated = Me.cbActivated.Checked
        sh.Title = Me.txtSchedule_Title.Text.Trim
        sh.set_Target_Locations(Me.Selected_Locations)
        sh.set_Repeat_Mode(Me.cmbRepeat.Text)

        ' The reply returns the stored schedule in s(0), and Selected_Schedule is overwritten with
        ' it only on success.
        WCF_Engine.SendData(WCF_Engine.Headers.Schedule__Update, WCF_Engine.Sections.Location_Settings, 0, Me.My_ID, New String() {sh.Compile}, New Long() {Core.My_Connection_ID}, Nothing)
    End Sub

    ''' <summary>
    ''' Runs for every request any page makes; only replies tagged with My_ID are handled. Invoke
    ''' moves the work onto the UI thread, and any exception from Invoke (for example, once the
    ''' handle is gone) is ignored.
    ''' </summary>
    Private Sub Connection_Response(r As WCF_Engine.Request_Details)
        If r.Page_ID = Me.My_ID Then
            Try
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the request header. Each save reply ends with Save_Success or Save_Failed on
    ''' the matching lock, and any exception is logged with FILE_TAG.
    ''' </summary>
    Private Sub Connection_Response__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case WCF_Engine.Headers.Shifts__Get
                    Dim txt As String = r.Results
                    Dim Count As Integer = 0
                    Dim last_id As Guid
                    While String.IsNullOrEmpty(txt) = False
                        Dim sh As New Scheduling.Shifts.Shift__Detail
                        sh.DeCompile(txt)
                        Count += 1
                        last_id = sh.id
                        Me.Shift_List.Add(sh)
                    End While
                    ' A page of exactly 50 records triggers a request for the next page, with the
                    ' last id as the cursor. For example, 120 shifts arrive as pages of 50, 50 and
                    ' 20, and only the short last page sorts, fills the grids and re-enables the
                    ' control. With exactly 100 shifts, a third request returns nothing and Count
                    ' = 0 ends the paging.
                    If Count = 50 Then
                        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Get, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, Nothing, New Long() {Me.Selected_MA.AutoNum}, New Guid() {Me.Selected_Schedule.Schedule_ID, last_id})
                    Else
                        Me.Sort_List()
                        Me.Refresh_Shifts()
                        Me.Enabled = True
                    End If
                Case WCF_Engine.Headers.Shifts__Insert
                    If r.Result_to_Boolean() Then 'Shift was Successfully Inserted
                        Dim Shift As New Scheduling.Shifts.Shift__Detail
                        ' s(0) holds the inserted shift as the server stored it, and that copy is
                        ' the object added to Shift_List.
                        Shift.DeCompile(r.s(0).ToString)
                        ' The new shift is selected only while the editor still shows the new
                        ' entry; a shift picked (or cloned from) since stays the one saved.
                        If Me.New_Entry Then
                            Me.Selected_Shift = Shift
                            Me.New_Entry = False
                        End If
                        Me.Shift_List.Add(Shift)
                        Me.Sort_List()
                        ' The row is appended to gxShifts without checking the day filter; the
                        ' filter applies again on the next Refresh_Shifts.
                        Me.Refresh_Shifts__Insert(Shift)
                        Me.Refresh_Week_View()
                        Me.lockItem.Save_Success()
                    Else 'Error Inserting Shift, check log
                        Me.lockItem.Save_Failed()
                        Loggingx.Logger.Record("Error Inserting Shift", "Response", FILE_TAG, False, "")
                    End If
                Case WCF_Engine.Headers.Shifts__Delete
                    If r.Result_to_Boolean() Then
                        ' g(0) is the deleted shift's id. The editor is cleared and reset to a new
                        ' entry whichever shift was deleted, including deletes from the context
                        ' menu.
                        Dim Del_Shift As Scheduling.Shifts.Shift__Detail = Me.get_Shift(r.g(0))
                        Me.Shift_List.Remove(Del_Shift)
                        ' Only the first grid row with a matching hidden ID is deleted.
                        For Each x As Janus.Windows.GridEX.GridEXRow In Me.gxShifts.GetRows()
                            If CType(x.Cells.Item("ID").Value, Guid) = Del_Shift.id Then
                                x.Delete()
                                Exit For
                            End If
                        Next
                        Me.Refresh_Week_View()
                        Me.Clear_Shifts__Screen()
                        Me.Selected_Shift = Nothing
                        Me.New_Entry = True
                        Me.buttDelete.Enabled = False
                        Me.lockItem.Save_Success()
                    Else
                        Me.lockItem.Save_Failed()
                        Loggingx.Logger.Record("Error Deleting Shift", "Response", FILE_TAG, False, "")
                        Me.buttDelete.Enabled = True
                    End If
                Case WCF_Engine.Headers.Shifts__Update
                    If r.Result_to_Boolean() Then
                        ' The sent shift is copied onto the list's shift of its id, not onto one
                        ' picked while the reply was pending.
                        Dim Temp_Shift As New Scheduling.Shifts.Shift__Detail
                        Temp_Shift.DeCompile(r.s(0).ToString)
                        Dim Shift As Scheduling.Shifts.Shift__Detail = Me.get_Shift(Temp_Shift.id)
                        Shift.DeCompile(Temp_Shift.Compile)
                        Me.Sort_List()
                        Me.Refresh_Shifts__Update(Shift)
                        Me.Refresh_Week_View()
                        Me.lockItem.Save_Success()
                    Else
                        Me.lockItem.Save_Failed()
                        Loggingx.Logger.Record("Error Updating Shift", "Response", FILE_TAG, False, "")
                    End If

                ' Same handling as an update. menu__Assign_Tech has already changed Tech_Assigned
                ' on the list's object, and the reply overwrites it with the stored value.
                Case WCF_Engine.Headers.Shifts__Assign_Tech
                    If r.Result_to_Boolean() Then
                        Dim Temp_Shift As New Scheduling.Shifts.Shift__Detail
                        Temp_Shift.DeCompile(r.s(0).ToString)
                        Dim Shift As Scheduling.Shifts.Shift__Detail = Me.get_Shift(Temp_Shift.id)
                        Shift.DeCompile(Temp_Shift.Compile)
                        Me.Sort_List()
                        Me.Refresh_Shifts__Update(Shift)
                        Me.Refresh_Week_View()
                        Me.lockItem.Save_Success()
                    Else
                        Me.lockItem.Save_Failed()
                        Loggingx.Logger.Record("Error Updating Shift", "Response", FILE_TAG, False, "")
                    End If

                Case WCF_Engine.Headers.Schedule__Update
                    If r.Result_to_Boolean() Then
                        Me.lockHeader.Save_Success()
                        ' Selected_Schedule changes only on success; after a failure the screen
                        ' still shows the rejected values.
                        Me.Selected_Schedule.DeCompile(r.s(0).ToString)
                    Else
                        Me.lockHeader.Save_Failed()
                    End If

            End Select
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection_Response__Action", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Sort_List()
        ' Shift_Comp decides the shift grid order; the week grid sorts its own day lists by start
        ' time.
        Me.Shift_List.Sort(New Scheduling.Shift_Comp())
    End Sub

    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel2.Paint

    End Sub


    ''' <summary>
    ''' Rebuilds the week grid from Shift_List. Row i holds the i-th earliest enabled shift of each
    ''' day, so the grid has as many rows as the busiest day. For example, 3 Monday shifts and 1
    ''' Friday shift give 3 rows, with the Friday cells filled only in row 0.
    ''' </summary>
    Private Sub Refresh_Week_View()
        Me.gxWeekView.ClearItems()

        ' With no shifts at all, the grid stays empty. If every shift is disabled, the do loop
        ' below still adds one blank row.
        If Me.Shift_List.Count = 0 Then Return

        Dim list_Monday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Tuesday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Wednesday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Thursday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Friday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Saturday As New List(Of Scheduling.Shifts.Shift__Detail)
        Dim list_Sunday As New List(Of Scheduling.Shifts.Shift__Detail)

        ' Disabled shifts never appear here. Sch_Start_DoW follows the DayOfWeek numbering (0 =
        ' Sunday to 6 = Saturday), and values outside 0 to 6 are dropped.
        For Each sh In Me.Shift_List
            If sh.is_Disabled = False Then
                Select Case sh.Sch_Start_DoW
                    Case 1
                        list_Monday.Add(sh)
                    Case 2
                        list_Tuesday.Add(sh)
                    Case 3
                        list_Wednesday.Add(sh)
                    Case 4
                        list_Thursday.Add(sh)
                    Case 5
                        list_Friday.Add(sh)
                    Case 6
                        list_Saturday.Add(sh)
                    Case 0
                        list_Sunday.Add(sh)
                End Select
            End If
        Next

        Dim Idex As Integer = 0
        list_Monday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Tuesday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Wednesday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Thursday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Friday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Saturday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        list_Sunday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
        ' Do...Loop Until runs the body before testing, so at least one row is always added. The
        ' exit condition holds once Idex has passed the last index of all seven lists.
        Do
            Dim Row As Janus.Windows.GridEX.GridEXRow
            Row = gxWeekView.AddItem
            Row.BeginEdit()

            If Idex <= list_Monday.Count - 1 Then
                Row.Cells.Item("Monday").Value = list_Monday(Idex).Title
                Row.Cells.Item("MID").Value = list_Monday(Idex).id
                Row.Cells.Item("MR").Value = list_Monday(Idex).get_RangeB()
                Row.Cells.Item("MT").Value = list_Monday(Idex).get_Assigned()
            End If

            If Idex <= list_Tuesday.Count - 1 Then
                Row.Cells.Item("Tuesday").Value = list_Tuesday(Idex).Title
                Row.Cells.Item("TID").Value = list_Tuesday(Idex).id
                Row.Cells.Item("TR").Value = list_Tuesday(Idex).get_RangeB()
                Row.Cells.Item("TT").Value = list_Tuesday(Idex).get_Assigned()
            End If

            If Idex <= list_Wednesday.Count - 1 Then
                Row.Cells.Item("Wednesday").Value = list_Wednesday(Idex).Title
                Row.Cells.Item("WID").Value = list_Wednesday(Idex).id
                Row.Cells.Item("WR").Value = list_Wednesday(Idex).get_RangeB()
                Row.Cells.Item("WT").Value = list_Wednesday(Idex).get_Assigned()
            End If

            If Idex <= list_Thursday.Count - 1 Then
                Row.Cells.Item("Thursday").Value = list_Thursday(Idex).Title
                Row.Cells.Item("RID").Value = list_Thursday(Idex).id
                Row.Cells.Item("RR").Value = list_Thursday(Idex).get_RangeB()
                Row.Cells.Item("RT").Value = list_Thursday(Idex).get_Assigned()
            End If

            If Idex <= list_Friday.Count - 1 Then
                Row.Cells.Item("Friday").Value = list_Friday(Idex).Title
                Row.Cells.Item("FID").Value = list_Friday(Idex).id
                Row.Cells.Item("FR").Value = list_Friday(Idex).get_RangeB()
                Row.Cells.Item("FT").Value = list_Friday(Idex).get_Assigned()
            End If

            If Idex <= list_Saturday.Count - 1 Then
                Row.Cells.Item("Saturday").Value = list_Saturday(Idex).Title
                Row.Cells.Item("SID").Value = list_Saturday(Idex).id
                Row.Cells.Item("SR").Value = list_Saturday(Idex).get_RangeB()
                Row.Cells.Item("ST").Value = list_Saturday(Idex).get_Assigned()
            End If

            If Idex <= list_Sunday.Count - 1 Then
                Row.Cells.Item("Sunday").Value = list_Sunday(Idex).Title
                Row.Cells.Item("UID").Value = list_Sunday(Idex).id
                Row.Cells.Item("UR").Value = list_Sunday(Idex).get_RangeB()
                Row.Cells.Item("UT").Value = list_Sunday(Idex).get_Assigned()
            End If
            Row.EndEdit()
            Row = Nothing
            Idex += 1
        Loop Until Idex > list_Monday.Count - 1 And _
                    Idex > list_Tuesday.Count - 1 And _
                    Idex > list_Wednesday.Count - 1 And _
                    Idex > list_Thursday.Count - 1 And _
                    Idex > list_Friday.Count - 1 And _
                    Idex > list_Saturday.Count - 1 And _
                    Idex > list_Sunday.Count - 1

        ' Resized after every rebuild, because titles, ranges and tech names change the column
        ' widths.
        Me.gxWeekView.AutoSizeColumns()
    End Sub

#Region "Schedules"
    Friend Sub Select_Schedule(ByVal x As Scheduling.Schedule__Detail)
        ' The master account is looked up by x.MA_ID on every call, even if the schedule is the
        ' same.
        Me.Selected_Schedule = x
        Me.Selected_MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(x.MA_ID)
        ' Before Load, or while hidden, only the selection is stored. Screen_Viewed does the
        ' loading later, also for another schedule of the same master account.
        If Me.is_Loaded AndAlso Me.is_Viewed Then
            Me.Reload_Screen()
        Else
            Me.Last_Loaded_MA = 0
        End If
    End Sub
#End Region

    Private Sub buttApply_Location_Click(sender As Object, e As EventArgs) Handles buttApply_Location.Click
        ' The search form reports a chosen location through Location_Selected; the form is shown
        ' without being awaited, so several picks can arrive from one form.
        Dim frm As New frm_Location__Search(Me.Selected_MA.AutoNum)
        AddHandler frm.Location_Selected, AddressOf Me.buttApply_Location__Selected
        frm.Visible = True
        frm.txtFilter.Focus()
    End Sub

    ''' <summary>
    ''' Unknown ids are ignored. A known id is appended to both Selected_Locations and lvLocs,
    ''' keeping the two lists in step, and the zone grid is rebuilt for the new location set.
    ''' Nothing is saved until the header lock's Save.
    ''' </summary>
    Private Sub buttApply_Location__Selected(ByVal loc_id As Long)
        Dim l As Location.Location__Detail = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location(loc_id)
        If IsNothing(l) = False Then
            Me.Selected_Locations.Add(l.Loc_ID)
            Me.lvLocs.Items.Add(l.Loc_Name__Full)
            Me.Refresh_Zones()
        End If
    End Sub

#Region "Screen"
    ''' <summary>
    ''' Copies the editor into x without touching fields that are not on screen, so an update keeps
    ''' whatever the copied shift already had. Locations is always blanked, and the id is set only
    ''' for an existing entry.
    ''' </summary>
    Private Sub getScreen(ByRef x As Scheduling.Shifts.Shift__Detail)
        If Me.New_Entry = False Then
            x.id = Me.Selected_Shift.id
        End If
        x.Zones_Covered = ""
        ' Zones are stored as one string: each selected zone id followed by the four-character
        ' separator built from Chr codes. Show_Selected looks for the same zone-plus-separator
        ' text, so the two must stay the same.
        For Each row1 As Janus.Windows.GridEX.GridEXRow In Me.gxZones.GetRows()
            For Each row2 As Janus.Windows.GridEX.GridEXRow In row1.GetChildRows
                If row2.Cells.Item("Selected").Value = "Selected" Then
                    x.Zones_Covered &= row2.Cells.Item("Zone").Value & Chr(75) & Chr(42) & Chr(64) & Chr(97)
                End If
            Next
        Next
        x.MA_ID = Me.Selected_MA.AutoNum
        x.Tech_Assigned = Me.Selected_Tech_ID
        x.Locations = ""
        x.Title = Me.txtTitle.Text.Trim
        ' Days come from the combo text through Date_TS.set_DoW, and times keep only the hour and
        ' minute of the pickers, with seconds set to 0.
        x.Sch_Start_DoW = Date_TS.set_DoW(Me.cmbDoW_Start.Text)
        x.Sch_Start_Time = New TimeSpan(Me.dtpMonday_Start.Value.Hour, Me.dtpMonday_Start.Value.Minute, 0)
        x.Sch_End_DoW = Date_TS.set_DoW(Me.cmbDoW_End.Text)
        x.Sch_End_Time = New TimeSpan(Me.dtpMonday_End.Value.Hour, Me.dtpMonday_End.Value.Minute, 0)
        x.is_Disabled = Me.cbDisable.Checked
    End Sub

#End Region

#Region "Zones Grid"
    ''' <summary>
    ''' Lists the distinct zones of the targeted locations, all marked Unselected. It is rebuilt
    ''' whenever the location set changes and before a shift is shown, which drops any selection
    ''' that has not been saved.
    ''' </summary>
    Private Sub Refresh_Zones()
        Me.gxZones.ClearItems()
        Dim loc As Location.Location__Detail
        Dim Loc_List As New List(Of Location.Location__Detail)
        ' With no explicit locations, every location of the master account is used; ids that
        ' Get_Location cannot resolve are skipped.
        If Me.Selected_Locations.Count = 0 Then
            For Each x In Me.Selected_MA.Loc_List
                loc = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location(x)
                If IsNothing(loc) = False Then
                    Loc_List.Add(loc)
                End If
            Next
        Else
            For Each x In Me.Selected_Locations
                loc = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location(x)
                If IsNothing(loc) = False Then
                    Loc_List.Add(loc)
                End If
            Next
        End If

        Dim Current_Zones As New List(Of String)
        For Each x In Loc_List
            ' Zone_Details holds records of 13 fields split by Chr(42). Only the first field (the
            ' zone id) is kept, and the twelve other Cut calls just skip past the rest of the
            ' record.
            Dim txt As String = x.Zone_Details
            While String.IsNullOrEmpty(txt) = False
                Dim zone_ID As String = mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                mod_General.Cut(txt, Chr(42))
                ' A zone shared by several locations is listed once, the first time it is seen.
                If Current_Zones.Contains(zone_ID) = False Then
                    Current_Zones.Add(zone_ID)
                    Dim Row As Janus.Windows.GridEX.GridEXRow
                    Row = Me.gxZones.AddItem
                    Row.BeginEdit()
                    Row.Cells.Item("Zone").Value = zone_ID
                    Row.Cells.Item("Covered").Value = "No"
                    Row.Cells.Item("Selected").Value = "Unselected"
                    Row.EndEdit()
                End If
            End While
        Next
        Me.gxZones.AutoSizeColumns()
    End Sub
#End Region

    ''' <summary>
    ''' Blanks the title and unselects every zone. Days, times, the tech and the disable box are
    ''' left as they were.
    ''' </summary>
    Private Sub Clear_Shifts__Screen()
        Me.txtTitle.Text = ""
        For Each row1 As Janus.Windows.GridEX.GridEXRow In Me.gxZones.GetRows()
            For Each row2 As Janus.Windows.GridEX.GridEXRow In row1.GetChildRows
                If row2.Cells.Item("Selected").Value = "Selected" Then
                    row2.BeginEdit()
                    row2.Cells.Item("Selected").Value = "Unselected"
                    row2.EndEdit()
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Removes the double-clicked location from lvLocs and Selected_Locations, matching it back to
    ''' an id by its full name, then rebuilds the zone grid.
    ''' </summary>
    Private Sub lvLocs_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvLocs.MouseDoubleClick
        If Me.lvLocs.SelectedItems.Count = 0 Then Return

        Dim l As Location.Location__Detail = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location__By_FullName(Me.lvLocs.SelectedItems(0).Text)
        If IsNothing(l) = False Then
            Me.Selected_Locations.Remove(l.Loc_ID)
        End If
        ' The list item is removed even if the name no longer resolves to a location.
        Me.lvLocs.SelectedItems(0).Remove()
        Me.Refresh_Zones()
    End Sub

    Private Sub gxZones_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxZones.FormattingRow

    End Sub

    Private Sub gxZones_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxZones.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' A click on a zone record toggles it between Selected and Unselected; because the grid is
    ''' grouped on that column, the row moves to the other group. Group rows are ignored.
    ''' </summary>
    Private Sub gxZones_MouseUp(sender As Object, e As MouseEventArgs) Handles gxZones.MouseUp
        Dim row As Janus.Windows.GridEX.GridEXRow
        Dim NewValue As String = ""
        If Me.gxZones.SelectedItems.Count = 0 Then Return
        If Me.gxZones.SelectedItems(0).RowType = Janus.Windows.GridEX.RowType.Record Then
            row = Me.gxZones.SelectedItems(0).GetRow
            If row.Cells.Item("Selected").Value = "Selected" Then
                NewValue = "Unselected"
            Else
                NewValue = "Selected"
            End If

            row.BeginEdit()
            row.Cells.Item("Selected").Value = NewValue
            row.EndEdit()
        End If
    End Sub

#Region " Controll Lock  "
    ''' <summary>
    ''' Sends an insert for a new entry or an update for Selected_Shift. Shift_List changes only
    ''' when the reply arrives in Connection_Response__Action.
    ''' </summary>
    Private Sub lockItem__Save()
        If Me.New_Entry = True Then
            'Create New Shift
            Dim sh As New Scheduling.Shifts.Shift__Detail
            Me.getScreen(sh)
            ' The id is generated on the client, and the insert reply's shift carries this id.
            sh.id = Guid.NewGuid
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Insert, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})
        Else
            'Updating Existing
            Dim sh As New Scheduling.Shifts.Shift__Detail
            ' The update is built on a copy, so Selected_Shift itself keeps its old values until
            ' the update reply is copied onto it.
            sh.DeCompile(Me.Selected_Shift.Compile)
            Me.getScreen(sh)
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Update, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})
        End If
    End Sub
#End Region

#Region "Shifts Grid"
    ''' <summary>
    ''' Rebuilds the shift grid from Shift_List under the day filter, then rebuilds the week grid,
    ''' which ignores the filter.
    ''' </summary>
    Private Sub Refresh_Shifts()
        Me.gxShifts.ClearItems()

        ' Starts at -1 (no filter). The click handler keeps at most one day checked; if several
        ' were checked, the last test here would win.
        Dim dow_Filter As Integer = -1
        If Me.MondayToolStripMenuItem.Checked = True Then dow_Filter = 1
        If Me.TuesdayToolStripMenuItem.Checked = True Then dow_Filter = 2
        If Me.WednesdayToolStripMenuItem.Checked = True Then dow_Filter = 3
        If Me.ThursdayToolStripMenuItem.Checked = True Then dow_Filter = 4
        If Me.FridayToolStripMenuItem.Checked = True Then dow_Filter = 5
        If Me.SaturdayToolStripMenuItem.Checked = True Then dow_Filter = 6
        If Me.SundayToolStripMenuItem.Checked = True Then dow_Filter = 0

        For Each x In Me.Shift_List
            ' A shift passes when it starts or ends on the filtered day. For example, a shift from
            ' Saturday 22:00 to Sunday 06:00 is listed under both the Saturday and the Sunday
            ' filter.
            If dow_Filter <= -1 OrElse x.Sch_End_DoW = dow_Filter OrElse x.Sch_Start_DoW = dow_Filter Then
                Me.Refresh_Shifts__Insert(x)
            End If
        Next
        Me.Refresh_Week_View()
    End Sub

    ''' <summary>
    ''' Appends one row to gxShifts and fills all display columns plus the hidden ID used for
    ''' lookups.
    ''' </summary>
    Private Sub Refresh_Shifts__Insert(ByRef sh As Scheduling.Shifts.Shift__Detail)
        Dim row As Janus.Windows.GridEX.GridEXRow
        row = Me.gxShifts.AddItem
        row.BeginEdit()
        row.Cells.Item("Title").Value = sh.Title
        row.Cells.Item("Tech Assigned").Value = sh.get_Assigned()
        row.Cells.Item("Start").Value = sh.get_Start()
        row.Cells.Item("End").Value = sh.get_End()
        row.Cells.Item("Status").Value = IIf(sh.is_Disabled, "Disabled", "Active")
        row.Cells.Item("Zones").Value = sh.get_Zones()
        row.Cells.Item("Locations").Value = sh.get_Locations()
        row.Cells.Item("ID").Value = sh.id
        row.EndEdit()
        Me.gxShifts.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Rewrites the first row whose hidden ID matches. If the shift is filtered out of the grid, no
    ''' row matches and nothing changes.
    ''' </summary>
    Private Sub Refresh_Shifts__Update(ByRef sh As Scheduling.Shifts.Shift__Detail)
        For Each x In Me.gxShifts.GetRows
            If CType(x.Cells.Item("ID").Value, Guid) = sh.id Then
                x.BeginEdit()
                x.Cells.Item("Title").Value = sh.Title
                x.Cells.Item("Tech Assigned").Value = sh.get_Assigned()
                x.Cells.Item("Start").Value = sh.get_Start()
                x.Cells.Item("End").Value = sh.get_End()
                x.Cells.Item("Status").Value = IIf(sh.is_Disabled, "Disabled", "Active")
                x.Cells.Item("Zones").Value = sh.get_Zones()
                x.Cells.Item("Locations").Value = sh.get_Locations()
                x.EndEdit()
                Me.gxShifts.AutoSizeColumns()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disabled shifts are shaded gray. The test reads the Status text that Refresh_Shifts__Insert
    ''' and Refresh_Shifts__Update write.
    ''' </summary>
    Private Sub gxShifts_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxShifts.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Cells.Item("Status").Value = "Disabled" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Switches the editor to composing a new shift: the next lockItem save becomes an insert. The
    ''' tech, days and times keep their current values.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Me.Selected_Shift = Nothing
        Me.SplitContainer1.Panel2.Enabled = True
        Me.New_Entry = True
        Me.buttDelete.Enabled = False
        Me.Clear_Shifts__Screen()
        Me.lockItem.set_Edit()
    End Sub

    Private Sub gxShifts_SelectionChanged(sender As Object, e As EventArgs) Handles gxShifts.SelectionChanged

    End Sub

    ''' <summary>
    ''' Fills the editor from Selected_Shift and marks it as an existing entry, so the next save is
    ''' an update.
    ''' </summary>
    Private Sub Show_Selected()
        Me.Clear_Shifts__Screen()
        Me.SplitContainer1.Panel2.Enabled = True
        Me.New_Entry = False

        Me.txtTitle.Text = Me.Selected_Shift.Title

        Me.Selected_Tech_ID = Me.Selected_Shift.Tech_Assigned
        ' A tech id that Personnel.Mgr cannot resolve is shown raw; an empty id shows "Empty".
        If String.IsNullOrEmpty(Me.Selected_Tech_ID) Then
            Me.buttTechAssigned.Text = "Empty"
        Else
            Dim Tech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Me.Selected_Tech_ID)
            If IsNothing(Tech) Then
                Me.buttTechAssigned.Text = Me.Selected_Tech_ID
            Else
                Me.buttTechAssigned.Text = Tech.Get_Name
            End If
        End If

        Me.cbDisable.Checked = Me.Selected_Shift.is_Disabled
        Me.cmbDoW_Start.Text = Date_TS.get_DoW(Me.Selected_shift.Sch_Start_DoW)
        Me.cmbDoW_End.Text = Date_TS.get_DoW(Me.Selected_shift.Sch_End_DoW)
        ' Only the time of day matters, since getScreen reads back just the hour and minute.
        Me.dtpMonday_Start.Value = New Date(2000, 1, 1, Me.Selected_shift.Sch_Start_Time.Hours, Me.Selected_shift.Sch_Start_Time.Minutes, Me.Selected_shift.Sch_Start_Time.Seconds)
        Me.dtpMonday_End.Value = New Date(2000, 1, 1, Me.Selected_shift.Sch_End_Time.Hours, Me.Selected_shift.Sch_End_Time.Minutes, Me.Selected_shift.Sch_End_Time.Seconds)
        ' The zone grid is rebuilt first, so only zones of the current locations can be marked;
        ' covered zones outside that set are not shown and are dropped on the next save.
        Me.Refresh_Zones()
        For Each row1 As Janus.Windows.GridEX.GridEXRow In Me.gxZones.GetRows()
            For Each row2 As Janus.Windows.GridEX.GridEXRow In row1.GetChildRows
                If Me.Selected_shift.Zones_Covered.Contains(row2.Cells.Item("Zone").Value & Chr(75) & Chr(42) & Chr(64) & Chr(97)) Then
                    row2.BeginEdit()
                    row2.Cells.Item("Selected").Value = "Selected"
                    row2.EndEdit()
                End If
            Next
        Next
        Me.lockItem.set_Edit()
    End Sub

    ''' <summary>
    ''' The viewer gets the current Shift_List, copied into the schedule's own Shifts_List, which is
    ''' replaced on every click.
    ''' </summary>
    Private Sub buttChangeView_Click(sender As Object, e As EventArgs) Handles buttChangeView.Click
        Me.Selected_Schedule.Shifts_List.Clear()
        Me.Selected_Schedule.Shifts_List.AddRange(Me.Shift_List.ToArray)

        Dim frm As New frm_Schedule_Viewer(Me.Selected_Schedule)

        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub gxWeekView_SelectionChanged(sender As Object, e As EventArgs) Handles gxWeekView.SelectionChanged

    End Sub

    ''' <summary>
    ''' Maps the clicked column to a hidden day-id column and shows that shift in the editor. Any
    ''' exception, such as an empty id cell that does not convert to a Guid, is ignored.
    ''' </summary>
    Private Sub gxWeekView_MouseUp(sender As Object, e As MouseEventArgs) Handles gxWeekView.MouseUp
        If Me.gxWeekView.SelectedItems.Count = 0 Then Return
        Try

            Dim row As Janus.Windows.GridEX.GridEXRow = Me.gxWeekView.SelectedItems(0).GetRow
            Dim result As Guid
            ' Column indexes are paired onto the id columns as listed; any other index gives
            ' Guid.Empty.
            Select Case Me.gxWeekView.CurrentColumn.Index
                Case 0, 1
                    result = CType(row.Cells.Item("MID").Value, Guid)
                Case 2, 3
                    result = CType(row.Cells.Item("TID").Value, Guid)
                Case 4, 5
                    result = CType(row.Cells.Item("WID").Value, Guid)
                Case 6, 7
                    result = CType(row.Cells.Item("RID").Value, Guid)
                Case 8, 9
                    result = CType(row.Cells.Item("FID").Value, Guid)
                Case 10, 11
                    result = CType(row.Cells.Item("SID").Value, Guid)
                Case 12, 13
                    result = CType(row.Cells.Item("UID").Value, Guid)
                Case Else
                    result = Guid.Empty
            End Select
            For Each x In Me.Shift_List
                ' Only enabled shifts can be picked here, matching the week grid, which never
                ' shows disabled ones.
                If x.is_Disabled = False AndAlso x.id = result Then
                    Me.Selected_Shift = x
                    Me.Show_Selected()
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the shift in the editor. The button stays disabled until the reply, and only a
    ''' failed delete turns it back on.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Delete, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, Nothing, New Long() {Me.Selected_Schedule.MA_ID}, New Guid() {Me.Selected_Shift.id, Me.Selected_Schedule.Schedule_ID})
        Me.buttDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads the header from Selected_Schedule, rebuilds the location list and personnel menus,
    ''' then clears everything and starts fetching the shifts.
    ''' </summary>
    Private Sub Reload_Screen()
        Me.cmbRepeat.Text = Me.Selected_Schedule.get_Repeat_Mode
        Me.txtSchedule_Title.Text = Me.Selected_Schedule.Title
        Me.cbActivated.Checked = Me.Selected_Schedule.Activated
        Me.dtpSchedule_Start.Value = Me.Selected_Schedule.DT_Start
        Me.dtpSchedule_End.Value = Me.Selected_Schedule.DT_End

        Me.lvLocs.Items.Clear()
        Me.Selected_Locations.Clear()
        ' Target_Locations is a list of ids split by Chr(42). Entries that give 0 or an unknown
        ' location are skipped, so the saved list may differ from the stored string.
        Dim txt As String = Me.Selected_Schedule.Target_Locations
        Dim Loc_ID As Long
        Dim loc As Location.Location__Detail
        While String.IsNullOrEmpty(txt) = False
            Loc_ID = sLong(Cut(txt, Chr(42)))
            If Loc_ID <> 0 Then
                loc = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location(Loc_ID)
                If IsNothing(loc) = False Then
                    Me.Selected_Locations.Add(Loc_ID)
                    Me.lvLocs.Items.Add(loc.Loc_Name__Full)
                End If
            End If
        End While


        Dim personnel_list As List(Of Personnel.Personnel__Detail)
        personnel_list = Personnel.Mgr.get_Personnel(Me.Selected_MA.AutoNum, True, 0)

        ' The submenus are cleared before refilling, so a reload for another master account does
        ' not mix in the earlier account's staff.
        Me.mnuTechs.MenuItems.Clear()
        Me.mnuLocksmiths.MenuItems.Clear()
        Me.mnuOther.MenuItems.Clear()
        Me.mnuBTechs.MenuItems.Clear()
        Me.mnuBLocksmiths.MenuItems.Clear()
        Me.mnuBOther.MenuItems.Clear()
        ' Personnel are sorted by name, and each person goes into the Techs, Locksmiths or Other
        ' submenus by job title, with the person's ID as the item Tag.
        personnel_list.Sort(Function(x, Y) x.Get_Name.CompareTo(Y.Get_Name))
        For Each per As IDSS.Personnel.Personnel__Detail In personnel_list
            If per.JobTitle = Personnel.Mgr.Job_Titles.Tech Then
                Me.mnuTechs.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech)).Tag = per.ID
                Me.mnuBTechs.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech_Button)).Tag = per.ID
            ElseIf per.JobTitle = Personnel.Mgr.Job_Titles.Locksmith Then
                Me.mnuLocksmiths.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech)).Tag = per.ID
                Me.mnuBLocksmiths.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech_Button)).Tag = per.ID
            Else
                Me.mnuOther.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech)).Tag = per.ID
                Me.mnuBOther.MenuItems.Add(per.Get_Name, New EventHandler(AddressOf menu__Assign_Tech_Button)).Tag = per.ID
            End If
        Next


        ' All shift state is cleared before the fetch, so replies from this fetch start from an
        ' empty list.
        Me.Shift_List.Clear()
        Me.gxShifts.ClearItems()
        Me.gxZones.ClearItems()
        Me.Clear_Shifts__Screen()
        Refresh_Zones()
        ' The control stays disabled until the last page of Shifts__Get arrives in
        ' Connection_Response__Action; if that reply never comes, the control stays disabled.
        Me.Enabled = False
        ' Guid.Empty is the starting cursor; later pages pass the last id received.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Get, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, Nothing, New Long() {Me.Selected_MA.AutoNum}, New Guid() {Me.Selected_Schedule.Schedule_ID, Guid.Empty})
    End Sub

    ''' <summary>
    ''' Needs Selected_MA to be set by Select_Schedule first. Switching between schedules of the
    ''' same master account goes through Select_Schedule, not this method.
    ''' </summary>
    Public Sub Screen_Viewed()
        Me.is_Viewed = True
        ' A full reload only happens when the master account differs from the one last shown.
        ' Last_Loaded_MA starts at 0, and Select_Schedule sets it back to 0 while hidden, so the
        ' first view, and the first after a schedule was selected while hidden, always loads.
        If Me.Last_Loaded_MA <> Me.Selected_MA.AutoNum Then
            Me.Last_Loaded_MA = Me.Selected_MA.AutoNum
            Me.Reload_Screen()
        End If
    End Sub

    Public Sub Screen_Unviewed()
        Me.is_Viewed = False
    End Sub

    ''' <summary>
    ''' Detaches from the engine's shared Response event so that no replies are invoked on the
    ''' disposed control.
    ''' </summary>
    Private Sub uc_Shift_Setup_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub


    ''' <summary>
    ''' Clones the shift in the editor into Monday to Friday copies, keeping the gap between its
    ''' start and end days, and sends five separate inserts.
    ''' </summary>
    Private Sub Create_Mon_To_Friday_Clones()
        Dim sh As New Scheduling.Shifts.Shift__Detail
        Me.getScreen(sh)
        ' Shifts both days back one at a time until the start is Monday, wrapping below 0 by
        ' adding 7. For example, a shift from Saturday (6) to Sunday (0) ends up from Monday (1)
        ' to Tuesday (2).
        If sh.Sch_Start_DoW > 1 Then
            Do Until sh.Sch_Start_DoW = 1
                sh.Sch_End_DoW -= 1
                sh.Sch_Start_DoW -= 1

                If sh.Sch_Start_DoW < 0 Then sh.Sch_Start_DoW += 7
                If sh.Sch_End_DoW < 0 Then sh.Sch_End_DoW += 7
            Loop
        Else
            ' A Sunday start is moved forward one day to Monday instead; a Monday start is left as
            ' it is.
            If sh.Sch_Start_DoW = 0 Then
                sh.Sch_Start_DoW += 1
                sh.Sch_End_DoW += 1
            End If
        End If


        ' Every clone is sent as its own Shifts__Insert. Each reply is then handled as a separate
        ' insert and added to the list; the shift cloned from stays selected.
        sh.id = Guid.NewGuid
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Insert, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})

        ' Four more copies follow, each one day later, wrapping above 6 by subtracting 7, so the
        ' start days run from 1 to 5.
        For index = 1 To 4
            sh.id = Guid.NewGuid
            sh.Sch_Start_DoW += 1
            sh.Sch_End_DoW += 1
            If sh.Sch_Start_DoW > 6 Then sh.Sch_Start_DoW -= 7
            If sh.Sch_End_DoW > 6 Then sh.Sch_End_DoW -= 7
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Insert, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})
        Next
    End Sub

    ''' <summary>
    ''' Sends seven inserts: the shift in the editor as a new copy, then one copy per following day.
    ''' For example, a Friday start gives start days 5, 6, 0, 1, 2, 3 and 4.
    ''' </summary>
    Private Sub Create_Week_Clone()
        Dim sh As New Scheduling.Shifts.Shift__Detail
        Me.getScreen(sh)
        sh.id = Guid.NewGuid
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Insert, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})

        For index = 1 To 6
            sh.id = Guid.NewGuid
            sh.Sch_Start_DoW += 1
            sh.Sch_End_DoW += 1
            If sh.Sch_Start_DoW > 6 Then sh.Sch_Start_DoW -= 7
            If sh.Sch_End_DoW > 6 Then sh.Sch_End_DoW -= 7
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Insert, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {sh.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})
        Next
    End Sub

    Private Sub lvLocs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLocs.SelectedIndexChanged

    End Sub

    Private Sub buttTechAssigned_Click(sender As Object, e As EventArgs) Handles buttTechAssigned.Click

    End Sub

    ''' <summary>
    ''' The menu is built on every click. The shared B submenus are reused, and "Remove Tech"
    ''' carries an empty Tag, which clears the tech.
    ''' </summary>
    Private Sub buttTechAssigned_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttTechAssigned.MouseUp
        Dim ctx As New ContextMenu

        ctx.MenuItems.Add("Remove Tech", New EventHandler(AddressOf menu__Assign_Tech_Button)).Tag = ""
        ctx.MenuItems.AddRange(New MenuItem() {Me.mnuBTechs, Me.mnuBLocksmiths, Me.mnuBOther})

        ctx.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Sets the tech on every selected shift's object in Shift_List at once and sends one
    ''' Shifts__Assign_Tech request per shift; the replies then refresh the rows.
    ''' </summary>
    Private Sub menu__Assign_Tech(sender As MenuItem, e As EventArgs)
        If Me.gxShifts.SelectedItems.Count <= 0 Then Return

        For Each row As Janus.Windows.GridEX.GridEXSelectedItem In Me.gxShifts.SelectedItems
            Dim Shift As Scheduling.Shifts.Shift__Detail = Me.get_Shift(CType(row.GetRow.Cells.Item("ID").Value, Guid))
            ' An empty Tag (from "Remove Tech") clears the assignment.
            Shift.Tech_Assigned = sender.Tag
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Assign_Tech, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, New String() {Shift.Compile}, Nothing, New Guid() {Me.Selected_Schedule.Schedule_ID})
        Next
    End Sub

    ''' <summary>
    ''' Changes only the editor's tech; it reaches the server through getScreen on the next lockItem
    ''' save.
    ''' </summary>
    Private Sub menu__Assign_Tech_Button(sender As MenuItem, e As EventArgs)
        Me.Selected_Tech_ID = sender.Tag
        If sender.Tag = "" Then
            Me.buttTechAssigned.Text = "Empty"
        Else
            Me.buttTechAssigned.Text = sender.Text
        End If
    End Sub

    ''' <summary>
    ''' Linear search of Shift_List by id; returns Nothing when no shift matches.
    ''' </summary>
    Private Function get_Shift(ByVal ID As Guid) As Scheduling.Shifts.Shift__Detail
        For Each x In Me.Shift_List
            If x.id = ID Then Return x
        Next

        Return Nothing
    End Function

    Private Sub gxShifts_MouseMove(sender As Object, e As MouseEventArgs) Handles gxShifts.MouseMove

    End Sub

    ''' <summary>
    ''' Any click on a row shows the first selected shift in the editor. A right click then opens a
    ''' menu built for the current selection.
    ''' </summary>
    Private Sub gxShifts_MouseUp(sender As Object, e As MouseEventArgs) Handles gxShifts.MouseUp
        Dim ID As Guid
        Dim Shift As Scheduling.Shifts.Shift__Detail
        Dim ContexMenu As ContextMenu

        If Me.gxShifts.SelectedItems.Count = 0 Then Return

        ID = CType(Me.gxShifts.SelectedItems(0).GetRow.Cells.Item("ID").Value, Guid)
        Shift = Me.get_Shift(ID)

        If IsNothing(Shift) = False Then
            ' Show_Selected runs before the menu, so the clone actions, which read the editor
            ' through getScreen, clone this shift.
            Me.Selected_Shift = Shift
            Me.Show_Selected()

            If e.Button = MouseButtons.Right Then
                ContexMenu = New ContextMenu
                ' Cloning is offered only for a single selection; with several rows, the clone
                ' items are shown disabled.
                If Me.gxShifts.SelectedItems.Count = 1 Then
                    ContexMenu.MenuItems.Add(Shift.get_Short_Title).Enabled = False
                Else
                    ContexMenu.MenuItems.Add("Multiple Selected").Enabled = False
                End If
                ContexMenu.MenuItems.Add("-")

                ' The shared submenus from Reload_Screen are attached to this new menu, and
                ' "Remove Tech" carries an empty Tag.
                Dim AssignTech As New MenuItem("Assign Tech")
                AssignTech.MenuItems.Add("Remove Tech", New EventHandler(AddressOf menu__Assign_Tech)).Tag = ""
                AssignTech.MenuItems.Add(Me.mnuTechs)
                AssignTech.MenuItems.Add(Me.mnuLocksmiths)
                AssignTech.MenuItems.Add(Me.mnuOther)
                ContexMenu.MenuItems.Add(AssignTech)
                ContexMenu.MenuItems.Add("-")
                ContexMenu.MenuItems.Add("Delete", New EventHandler(AddressOf menu__Delete_Selected))
                ContexMenu.MenuItems.Add("-")
                If Me.gxShifts.SelectedItems.Count = 1 Then
                    ContexMenu.MenuItems.Add("Clone Selected for Monday - Friday", New EventHandler(AddressOf Me.Create_Mon_To_Friday_Clones))
                    ContexMenu.MenuItems.Add("Clone Selected for the Entire Week", New EventHandler(AddressOf Me.Create_Week_Clone))
                Else
                    ContexMenu.MenuItems.Add("Clone Selected for Monday - Friday", New EventHandler(AddressOf Me.Create_Mon_To_Friday_Clones)).Enabled = False
                    ContexMenu.MenuItems.Add("Clone Selected for the Entire Week", New EventHandler(AddressOf Me.Create_Week_Clone)).Enabled = False
                End If
                ContexMenu.Show(sender, e.Location)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects the ids of every selected row first, then sends one delete per id after a
    ''' confirmation; only Yes proceeds, while No and Cancel do nothing.
    ''' </summary>
    Private Sub menu__Delete_Selected(sender As Object, e As EventArgs)
        If Me.gxShifts.SelectedItems.Count <> 0 Then
            Dim Lst As New List(Of Guid)
            For Each row As Janus.Windows.GridEX.GridEXSelectedItem In Me.gxShifts.SelectedItems
                Lst.Add(CType(row.GetRow.Cells.Item("ID").Value, Guid))
            Next

            If MessageBox.Show("Confirm Deleteing " & Lst.Count & " Shift(s)?", "Delete Shift(s)", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                For Each id In Lst
                    WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Delete, Me.Selected_MA.AutoNum, WCF_Engine.Sections.Location_Settings, Me.My_ID, Nothing, New Long() {Me.Selected_Schedule.MA_ID}, New Guid() {id, Me.Selected_Schedule.Schedule_ID})
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecks all seven day filters, which means no day filter.
    ''' </summary>
    Private Sub Clear_Filter()
        Me.MondayToolStripMenuItem.Checked = False
        Me.TuesdayToolStripMenuItem.Checked = False
        Me.WednesdayToolStripMenuItem.Checked = False
        Me.ThursdayToolStripMenuItem.Checked = False
        Me.FridayToolStripMenuItem.Checked = False
        Me.SaturdayToolStripMenuItem.Checked = False
        Me.SundayToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Makes the day items act as a toggle with at most one checked: clicking the checked day
    ''' clears the filter, and clicking any other day checks only that one. The shift grid is
    ''' rebuilt either way.
    ''' </summary>
    Private Sub MondayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MondayToolStripMenuItem.Click, TuesdayToolStripMenuItem.Click, WednesdayToolStripMenuItem.Click, ThursdayToolStripMenuItem.Click, FridayToolStripMenuItem.Click, SaturdayToolStripMenuItem.Click, SundayToolStripMenuItem.Click
        If sender.Checked = True Then
            Me.Clear_Filter()
        Else
            Me.Clear_Filter()
            sender.Checked = True
        End If
        Me.Refresh_Shifts()
    End Sub

    Private Sub gxWeekView_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxWeekView.FormattingRow

    End Sub

    ''' <summary>
    ''' Handles changes to both pickers and rewrites the end as start + 6 days, so editing the end
    ''' picker is undone at once. The error label it sets is what lockHeader__Save checks before
    ''' saving.
    ''' </summary>
    Private Sub dtpSchedule_Start_ValueChanged(sender As Object, e As EventArgs) Handles dtpSchedule_Start.ValueChanged, dtpSchedule_End.ValueChanged
        dtpSchedule_End.Value = Me.dtpSchedule_Start.Value.AddDays(6)

        ' DayOfWeek numbers Sunday as 0 and Monday as 1. For example, a start on Monday 1st gives
        ' an end on Sunday 7th, and the label is hidden.
        If Me.dtpSchedule_Start.Value.DayOfWeek <> 1 Then
            lblError.Text = "Schedule must Start on a Monday"
            lblError.Visible = True
        ElseIf Me.dtpSchedule_End.Value.DayOfWeek <> 0 Then
            lblError.Text = "Schedule must End on a Sunday"
            lblError.Visible = True
        ElseIf Me.dtpSchedule_Start.Value > Me.dtpSchedule_End.Value Then
            lblError.Text = "Start date must be Before the End date."
            lblError.Visible = True
        Else
            lblError.Visible = False
        End If
    End Sub

End Class
