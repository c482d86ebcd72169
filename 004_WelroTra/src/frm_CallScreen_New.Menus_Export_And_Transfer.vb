' Partial form code for the call screen: the Options menu, the event-log refresh, the Change Call
' button and the Change Status button. Each Options click builds a new context menu. Its items
' forward to handlers here, such as the Excel tech invoice, the printouts, the Add override and
' the transfer and supervisor lists built from Personnel_OLD_LIST. Change Call copies the edited
' screen fields into Selected_Call, encrypts its Compile_5 text with the TripleDES key from
' settings, sends it through WCF_Engine and closes the form. Change Status reads a number, checks
' its range, sets Selected_Call.Status and then calls Change_Call__Send. These paths share
' Selected_Call, Selected_Location, Screen_Detail and My_Settings.MeMe.
Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Web.Script.Serialization
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frm_CallScreen_New

    ''' <summary>
    ''' Fills the techinvoice.xls template from Screen_Detail.CallInfo and the current task, then
    ''' shows it in a new Excel instance. Nothing is saved. On any error the Excel instance is
    ''' closed and the error message is shown.
    ''' </summary>
    Private Sub menu_Excel_Dump()

        ' Declared outside the Try so that the Catch can still reach and quit an Excel instance
        ' that was started before the failure.
        Dim xlApp As Excel.Application = Nothing

        Try

            ' Each export starts its own Excel process. On success it is not quit or released
            ' here; it stays open for the user.
            xlApp = New Excel.Application

            ' The template path is the install folder plus docs\techinvoice.xls. If the file
            ' cannot be opened, Open throws and the Catch quits this new instance before showing
            ' the message.
            Dim xlWb As Excel.Workbook = xlApp.Workbooks.Open(IDSS.Paths.Install & "docs\techinvoice.xls")
            ' Excel stays hidden while the cells are written and is shown only at the end of the
            ' With block, after every write has succeeded.
            xlApp.Visible = False
            ' Sheet collections in the Excel object model are 1-based, so index 1 is the first
            ' sheet of the template.
            Dim xlWs As Excel.Worksheet = xlWb.Sheets(1)
            With Screen_Detail.CallInfo

                ' The address cells are always overwritten. With no location all four are blanked;
                ' with one, A7 gets Loc_Name and A8 to A10 are still set to empty.
                If IsNothing(Selected_Location) Then
                    xlWs.Range("A7").Value() = ""
                    xlWs.Range("A8").Value() = ""
                    xlWs.Range("A9").Value() = ""
                    xlWs.Range("A10").Value() = ""
                Else
                    xlWs.Range("A7").Value() = Selected_Location.Loc_Name
                    xlWs.Range("A8").Value() = ""
                    xlWs.Range("A9").Value() = ""
                    xlWs.Range("A10").Value() = ""
                End If

                xlWs.Range("F3").Value() = .InvoiceNum

                ' The status times are kept in GMT and are turned into local time with ToLocalTime
                ' before only the time part is printed.
                xlWs.Range("G5").Value() = .StatusGMTDate.JobAccepted.ToLocalTime.ToShortTimeString
                ' A status time earlier than JobAccepted counts as not yet set. For example,
                ' accepted 14:05 and arrived 13:00 the same day prints "Not Logged". Equal times
                ' print the arrival time, because the test is a strict greater-than.
                If .StatusGMTDate.JobAccepted > .StatusGMTDate.Arrived Then
                    xlWs.Range("G6").Value() = "Not Logged"
                Else
                    xlWs.Range("G6").Value() = .StatusGMTDate.Arrived.ToLocalTime.ToShortTimeString
                End If

                ' The same rule applies to completion: a CompleteJob earlier than acceptance
                ' prints "Active" in place of a time.
                If .StatusGMTDate.JobAccepted > .StatusGMTDate.CompleteJob Then
                    xlWs.Range("G7").Value() = "Active"
                Else
                    xlWs.Range("G7").Value() = .StatusGMTDate.CompleteJob.ToLocalTime.ToShortTimeString
                End If

                xlWs.Range("G8").Value() = .Tech_Direct

                ' Only the date part of the dispatch time goes into B12.
                xlWs.Range("B12").Value() = .StatusGMTDate.Dispatched.ToLocalTime.ToShortDateString
                xlWs.Range("D12").Value() = .Cus_Name
                xlWs.Range("F14").Value() = .Phone_CallBack


                ' The labels are written into the cells together with the values, so an empty
                ' Car_Year, Car_Make or Car_Model still leaves the label text.
                xlWs.Range("B16").Value() = "Year  " & .Car_Year
                xlWs.Range("C16").Value() = "Make  " & .Car_Make
                xlWs.Range("E16").Value() = "Model  " & .Car_Model

                xlWs.Range("E18").Value() = "Referral:  " & .Referral

                ' The separator is always added, so an empty Add_Cross gives "Job Location:  12
                ' Main St & ".
                xlWs.Range("A19").Value() = "Job Location:  " & .Address & " & " & .Add_Cross

                xlWs.Range("C22").Value() = .RCName
                xlWs.Range("C23").Value() = .RCMem
                xlWs.Range("C24").Value() = .RCPO

                ' The task text is searched case-sensitively in the order CDU, Tire, Gas, then JS
                ' or Jump, and the first match wins. A task holding both "CDU" and "Tire" marks
                ' only B27. Each branch draws an X with both diagonals in one of B27, C27, E27 or
                ' G27 and clears the diagonals of the other three. When nothing matches, row 27
                ' keeps the template's borders.
                If Screen_Detail.Current_Task.IndexOf("CDU") > -1 Then
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                ElseIf Screen_Detail.Current_Task.IndexOf("Tire") > -1 Then
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                ElseIf Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                ElseIf Screen_Detail.Current_Task.Contains("JS") Or Screen_Detail.Current_Task.Contains("Jump") Then
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                End If
                ' The "##00.00" format pads to at least two whole digits, so 45 gives "$45.00", 5
                ' gives "$05.00" and 1234.5 gives "$1234.50".
                xlWs.Range("G29").Value() = "$" & Format(.Price_Quoted, "##00.00")
                ' This EDU test is separate from the row-27 tests, so a task containing "CDU EDU"
                ' gets both the B27 mark and the zero total. G29 keeps the quoted price; only G30
                ' and G31 change.
                If Screen_Detail.Current_Task.IndexOf("EDU") > -1 Then
                    xlWs.Range("C30").Value() = "EDU"
                    xlWs.Range("G30").Value() = "-100%"
                    xlWs.Range("G31").Value() = "$0.00"
                Else
                    xlWs.Range("C30").Value() = ""
                    xlWs.Range("G30").Value() = ""
                    xlWs.Range("G31").Value() = "$" & Format(.Price_Quoted, "##00.00")
                End If
                ' The shading uses the ColorIndex values held in mod_Local.Excel_Color, with Grey
                ' on A20 and A33 and Light_Grey on the rest. C20, A21 and A34 to A35 are not
                ' touched and keep the template's fill.
                xlWs.Range("A20").Interior.ColorIndex = mod_Local.Excel_Color.Grey
                xlWs.Range("B20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("A39").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("A33").Interior.ColorIndex = mod_Local.Excel_Color.Grey
                xlWs.Range("B33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                ' Showing Excel last means a failure part way through never shows a half-filled
                ' sheet, because the Catch quits the hidden instance.
                xlApp.Visible = True

            End With

        Catch ex As Exception
            ' DisplayAlerts is turned off so that Quit does not ask to save the changed template.
            ' The inner Try discards errors from an instance that is already gone, so the original
            ' error message is still shown.
            If xlApp IsNot Nothing Then
                Try
                    xlApp.DisplayAlerts = False
                    xlApp.Quit()
                    ' ReleaseComObject drops this process's reference to the Excel application
                    ' object, so the COM reference is not held after Quit.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
                Catch
                End Try
            End If
            ' Only the exception's message is shown; the exception is not rethrown.
            MessageBox.Show(ex.Message)
        End Try

    End Sub


#Region "Event Log"
    Private Sub buttRefreshLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefreshLog.Click
        ' The log is asked for again from the start.
        Event_Log__List.Clear()
        ' Both the backing list and the grid are emptied before Refresh_EventLog runs, so neither
        ' one still holds rows from the earlier load.
        gxEventLog.ClearItems()
        Refresh_EventLog()
    End Sub
#End Region

#Region "Options Menu"
    ''' <summary>
    ''' These handlers have the EventHandler signature so they can be given to MenuItems.Add with
    ''' AddressOf. Each one only forwards to its worker routine.
    ''' </summary>
    Private Sub menu_Export_Excel(ByVal sender As Object, ByVal e As System.EventArgs)
        menu_Excel_Dump()
    End Sub

    Private Sub menu_Print_Detailed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty grid is a log that has not loaded yet: it is asked for, and printed once it is in.
        If gxEventLog.RowCount = 0 Then
            ' The grid is shown and the text view hidden before the load. The Refresh button is
            ' disabled here, and this routine does not turn it back on.
            gxEventLog.Visible = True
            txtEventLog.Visible = False
            buttRefreshLog.Enabled = False
            Refresh_EventLog(True)
        Else
            Other__Print_Detailed()
        End If
    End Sub

    Private Sub menu_Print_Customer(ByVal sender As Object, ByVal e As System.EventArgs)
        Other__Print_Customer()
    End Sub

    Private Sub MenuClick__DigitalList(ByVal sender As Object, ByVal e As System.EventArgs)
        Digital_Screen()
    End Sub

    Private Sub MenuClick_OverrideAdd(ByVal sender As Object, ByVal e As System.EventArgs)
        Override_Add()
    End Sub

    Private Sub MenuClick__DispatchError(ByVal sender As Object, ByVal e As System.EventArgs)
        menu_Mistake()
    End Sub

    Private Sub menu_Msg_Sup(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
    End Sub

    Private Sub menu_Transfer(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
    End Sub

    Private Function Transfer_Check() As Boolean
    End Function

    ''' <summary>
    ''' Add is re-enabled only for job titles above 10.
    ''' </summary>
    Private Sub Override_Add()
        ' CInt throws if JobTitle cannot be read as a number. A value of exactly 10 changes
        ' nothing and 11 turns Add on. This routine only ever turns the button on, never off.
        If CInt(My_Settings.MeMe.JobTitle) > 10 Then buttAddCall.Enabled = True
    End Sub

    ''' <summary>
    ''' The Options menu: digital list, override of a disabled Add, printouts, the tech invoice in
    ''' Excel, scheduling a locksmith call, a dispatcher error, and messaging or transferring to the
    ''' centre's staff.
    ''' </summary>
    Private Sub menu_buttMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_buttMenu.Click
        ' The menu is built again on every click, so changes in Personnel_OLD_LIST or in the call
        ' type show up the next time it opens.
        Dim MenuItem_Main As MenuItem
        Dim cMenu_Prime As New ContextMenu
        cMenu_Prime.MenuItems.Add("Digital List", AddressOf MenuClick__DigitalList)
        cMenu_Prime.MenuItems.Add("Override Add Disable", AddressOf MenuClick_OverrideAdd)

        Dim Print_Call As New MenuItem("Print Call")
        Print_Call.MenuItems.Add("Detailed Printout", AddressOf menu_Print_Detailed)
        Print_Call.MenuItems.Add("Customer Printout", AddressOf menu_Print_Customer)
        cMenu_Prime.MenuItems.Add(Print_Call)

        Dim Excel_Export As New MenuItem("Export to Excel")
        Excel_Export.MenuItems.Add("Tech Invoice", AddressOf menu_Export_Excel)
        cMenu_Prime.MenuItems.Add(Excel_Export)

        cMenu_Prime.MenuItems.Add(New MenuItem("Schedule Locksmith Call", AddressOf menu_Schedule_Call))
        cMenu_Prime.MenuItems.Add(New MenuItem("Dispatcher Error", AddressOf MenuClick__DispatchError))

        Dim Message_Sup As New MenuItem("Message Supervisor")
        ' Message_Sup is filled in the staff loop below but is added to the menu only for active
        ' or storage call views.
        Dim Transfer_Call As New MenuItem("Transfer Call")

        ' Index 0 holds the Supervisors submenu and 1 to 26 the A to Z submenus. The item's Name
        ' carries the personnel ID.
        Dim Dispatchers(26) As MenuItem
        Dispatchers(0) = New MenuItem("Supervisors")
        ' "Me" is added first, so it sits above the Supervisors group and the letter groups in
        ' Transfer Call. Its Name is the user's own ID.
        MenuItem_Main = New MenuItem("Me", AddressOf menu_Transfer)
        MenuItem_Main.Name = My_Settings.MeMe.ID
        Transfer_Call.MenuItems.Add(MenuItem_Main)
        For Disp_Search As Integer = 1 To 26
            ' Chr(64 + n) gives the capital letters, so 1 gives "A" and 26 gives "Z".
            Dispatchers(Disp_Search) = New MenuItem(Chr(64 + Disp_Search))
        Next

        ' Only visible, active staff with a login in the user's own centre are listed.
        For Disp_Search As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            With Personnel_OLD_LIST(Disp_Search)
                ' Rejecting a null or empty Per_Name here means Chars(0) below always has a
                ' character to read.
                If .Invisible Or .InActive Or String.IsNullOrEmpty(.Login_Name) Or String.IsNullOrEmpty(.Per_Name) Then Continue For
                If .Dispatch_Center <> My_Settings.MeMe.Dispatch_Center Then Continue For
                Select Case .JobTitle
                    ' Staff with any job title outside these six are not listed anywhere in the
                    ' menu.
                    Case Per.mod_Per.Job_Titles.Dispatcher, Per.mod_Per.Job_Titles.Navigator, Per.mod_Per.Job_Titles.Supervisor, Per.mod_Per.Job_Titles.Owner,
                         Per.mod_Per.Job_Titles.Dispatch_Manager, Per.mod_Per.Job_Titles.Assistant_Supervisor
                        ' The group comes from the upper-cased first character. "smith" gives
                        ' Asc("S") = 83, and 83 - 64 = 19, the S group. A name such as "3rd" gives
                        ' 51 - 64 = -13, which falls into group 0 alongside the supervisors.
                        Dim AlphI As Integer = Asc(.Per_Name.ToUpper.Chars(0)) - 64
                        If AlphI < 1 Or AlphI > 26 Then AlphI = 0
                        MenuItem_Main = New MenuItem(.Per_Name, AddressOf menu_Transfer)
                        MenuItem_Main.Name = .ID
                        Dispatchers(AlphI).MenuItems.Add(MenuItem_Main)

                        ' Supervisors also go under Supervisors and Message Supervisor.
                        If .JobTitle <> Per.mod_Per.Job_Titles.Dispatcher And .JobTitle <> Per.mod_Per.Job_Titles.Owner Then
                            MenuItem_Main = New MenuItem(.Per_Name, AddressOf menu_Transfer)
                            MenuItem_Main.Name = .ID
                            Dispatchers(0).MenuItems.Add(MenuItem_Main)

                            MenuItem_Main = New MenuItem(.Per_Name, AddressOf menu_Msg_Sup)
                            MenuItem_Main.Name = .ID
                            Message_Sup.MenuItems.Add(MenuItem_Main)
                        End If
                End Select
            End With
        Next

        ' Empty letter groups are left out.
        For Disp_Search As Integer = 0 To 26
            If Dispatchers(Disp_Search).MenuItems.Count > 0 Then Transfer_Call.MenuItems.Add(Dispatchers(Disp_Search))
        Next

        ' Transfer Call is always added, but Message Supervisor only for the CallView_Active and
        ' CallView_Storage call types.
        If Screen_Detail.CallType = CallTypes.CallView_Active Or Screen_Detail.CallType = CallTypes.CallView_Storage Then cMenu_Prime.MenuItems.Add(Message_Sup)
        cMenu_Prime.MenuItems.Add(Transfer_Call)

        ' Width / 2 is a Double that is converted to Integer for the Point, so a 75-pixel width
        ' gives 37.5, rounded to 38. The menu opens near the middle of the button.
        cMenu_Prime.Show(menu_buttMenu, New Point(menu_buttMenu.Width / 2, menu_buttMenu.Height / 2))
    End Sub
#End Region

#Region "Change Call"
    ''' <summary>
    ''' The caption holds the state: the first click opens the fields and shows "Accept", the next
    ''' sends the changed call (210) and closes the screen. Who took the call, when and how long
    ''' stay as they were.
    ''' </summary>
    Private Sub buttChangeCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttChangeCall.Click
        If buttChangeCall.Text = "Change Call" Then
            Change_Call__Open()
            Exit Sub
        End If

        ' The checks run in this order: confirmation, Other__Check_Before_Add, then both
        ' selections present. If any fails, the form stays in its Accept state and nothing is
        ' sent.
        If MsgBox("Are you sure you want to apply these changes?", MsgBoxStyle.YesNo, "Accept Change") = MsgBoxResult.No Then Exit Sub
        If Not Other__Check_Before_Add() Then Exit Sub
        If IsNothing(Selected_Location) Or IsNothing(Selected_Call) Then Exit Sub

        ' Only the fields listed below are copied from this fresh screen object. Selected_Call is
        ' kept, so every field not named here keeps its value.
        Dim Call_Changed As Call_old__Detail = Other__Get_Screen()
        If Call_Changed.Task = "" Then
            MsgBox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
            Exit Sub
        End If

        With Selected_Call
            .Cus_Name = Call_Changed.Cus_Name
            .Phone_CallBack = Call_Changed.Phone_CallBack
            .Phone_CallID = Call_Changed.Phone_CallID
            .Address = Call_Changed.Address
            .Add_Cross = Call_Changed.Add_Cross
            .Business = Call_Changed.Business
            .MeetAt = Call_Changed.MeetAt
            .Car_Color = Call_Changed.Car_Color
            .Car_Make = Call_Changed.Car_Make
            .Car_Model = Call_Changed.Car_Model
            .Car_Year = Call_Changed.Car_Year
            .Extra_Notes = Call_Changed.Extra_Notes
            .RCName = Call_Changed.RCName
            .RCMem = Call_Changed.RCMem
            .RCPO = Call_Changed.RCPO
            .Referral = Call_Changed.Referral
            .Task = Call_Changed.Task
            .ETA_Given = Call_Changed.ETA_Given
            .Customer_ZipCode = Call_Changed.Customer_ZipCode
            .GPS_Lat = Call_Changed.GPS_Lat
            .GPS_Lon = Call_Changed.GPS_Lon
            ' A scheduled call keeps its new date; otherwise the date stays the dispatch time.
            If Schedule_Call Then .Scheduled_Date = Call_Changed.Scheduled_Date
            ' Schedule_Call takes precedence over Call_Required. If neither is set, the status is
            ' left as it was.
            If Schedule_Call Then
                .Status = Call_Status.Scheduled_Dispatched
            ElseIf Call_Required Then
                .Status = Call_Status.Call_Req
            End If
        End With

        ' The Compile_5 text is encrypted with the key from My.Settings and sent as Base64, so the
        ' receiving side has to use the same key to read it.
        Dim TripleDes As New cls_TripleDes(My.Settings.TripleDES_Key)
        Dim Encrypted As String = TripleDes.Encrypt_B64(Selected_Call.Compile_5)
        ' The sender's ID and the call's Loc_ID travel with the payload under the Active_Jobs
        ' section. The other numeric arguments are passed as 0.
        WCF_Engine.Send_Data__Phaseout(210, Encrypted, My_Settings.MeMe.ID, 0, 0, Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)

        ' Close raises the form's closing events during the call itself, so the flag has to be set
        ' before Me.Close for those events to see it.
        Let_This_Close = True
        Me.Close()
    End Sub
#End Region

    Private Sub buttChangeStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttChangeStatus.Click

        ' A Byte holds only 0 to 255, which is why the entered number is range-checked before it
        ' is assigned.
        Dim Chosen_Status As Byte
        ' The list starts with two line breaks so it sits below the "Status List" heading in the
        ' message box.
        Dim CSO As String = vbCrLf & vbCrLf
        'Check for Other Settings for Appropriate Status - Primary/Secondary...Cancel etc...

        '1-None, 2-Dispatched, 3-Delayed, 4-Completed, 5-Cancelled, 6-GoA

        CSO &= "4) Completed" & vbCrLf
        CSO &= "5) Cancelled" & vbCrLf
        CSO &= "6) GOA" & vbCrLf
        CSO &= "7) Void" & vbCrLf
        CSO &= "8) Quote" & vbCrLf
        CSO &= "9) NO Pay" & vbCrLf
        CSO &= "10) GOA/NO Pay" & vbCrLf
        CSO &= "11) Repair Fee" & vbCrLf
        ' The list shows 4 to 11, but the check below also accepts 12 and 40.
        MsgBox("Status List" & CSO, MsgBoxStyle.OkOnly, "New Status")

        ' 12) Courtesy Callback
        'Request 20 Auto Q
        'STATUS 21 is called required and automatically gets turned back to Active on Complete

        Dim Entered_Status As Double = Val(InputBox("Enter the status number that you want to change this call to." & vbCrLf &
                                    "*Leave Blank to cancel change*", "New Status"))
        ' Val of a blank or cancelled input is 0. That passes this test but fails the 4 to 12
        ' check, so it cancels quietly. Val("7abc") gives 7. Conversion to Byte rounds half to
        ' even, so 255.5 would become 256 and overflow, and the cap is therefore >= 255.5. An
        ' entry of 11.6 becomes 12.
        If Entered_Status < 0 OrElse Entered_Status >= 255.5 Then Exit Sub
        Chosen_Status = Entered_Status

        ' Only 4 to 12 inclusive or 40 go on. For example, 3 or 13 exit without a message.
        If (Chosen_Status < 4 Or Chosen_Status > 12) And Chosen_Status <> 40 Then
            Exit Sub
        End If
        ' The status name shown in the question comes from GetStatus for the chosen number.
        If MsgBox("Are you sure you want to change this call's Status to " & GetStatus(Chosen_Status) & "?",
                  MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' The status is set on Selected_Call before Change_Call__Send is called.
        Selected_Call.Status = Chosen_Status
        Change_Call__Send()

        MsgBox("Status Changed", MsgBoxStyle.OkOnly, "Change Status")

    End Sub
End Class
