' Builds the call screen's pop-up menus and handles several of its buttons. The locksmith contact
' menu reads an asterisk-separated list of personnel ID and tag pairs from the selected location's
' live data. It matches each ID against the shared Personnel array and files that person under one
' of five sections, in a fixed order. The main menu button builds print, export, scheduling and
' error entries, plus a Transfer Call submenu grouped by first letter and a Message Supervisor
' submenu. Both menus are filtered against MeMe and the current Screen_Detail. The Change Call
' button is a two-click toggle: the first click unlocks the form, and the second validates the
' screen and rebuilds the call record before closing.
Imports System.Data.SqlClient
Imports Pulsar_Call_Screen.Gen
Imports Pulsar_Call_Screen.My_Settings

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form




#Region " ? - New Call Setup Screen"


#End Region

#Region " ? - New Call Lookups"


    ''' <summary>
    ''' Builds the contact menu in five passes over the same split list. Each pass picks the pairs
    ''' whose tag matches its section. Example: "12*(P-LS)*7*(Prim)" splits to 12,(P-LS),7,(Prim),
    ''' so pass one lists person 12 under Primary Locksmith Contacts and pass three lists person 7
    ''' under Primary Contacts.
    ''' </summary>
    Private Sub buttContactLocksmith_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttContactLocksmith.MouseDown
        ' Selected_Location is the index into Live_BB, and zero means no location is chosen, so no
        ' menu is built.
        If Selected_Location = 0 Then Exit Sub 'None Selected

        ' Element 4 of the location's live text holds the contact pairs; an empty value means
        ' there is no one to list.
        Dim contactArr_String As String = Live_BB(Selected_Location).LiveText(4)
        If contactArr_String = "" Then Exit Sub 'No entries for locksmiths
        Dim cMenu_Prime As New ContextMenu


        Dim MenuItem_Main As MenuItem
        Dim MenuItem_Sub As MenuItem
        Dim i As Integer

        Dim contactArr As String()
        Dim Searching_For As String
        Dim Search_Count As Integer

        ' After the split, even indices hold personnel IDs and the odd index after each one holds
        ' that person's section tag.
        contactArr = contactArr_String.Split("*"c)
        Dim Flag_Valid As Boolean = False


        'Primary Locksmiths

        Searching_For = "(P-LS)"
        ' Flag_Valid records whether the current section already has its header. It is reset
        ' before every pass so each section decides its own header.
        Flag_Valid = False

        ' Step 2 visits only the ID slots; the matching tag is read at Search_Count + 1.
        For Search_Count = 0 To contactArr.GetUpperBound(0) Step 2
            ' An ID slot is blanked once its person has been listed, so an empty slot is either
            ' unused or was already placed in an earlier section.
            If contactArr(Search_Count) = "" Then Continue For

            ' Personnel is scanned from index 1, so an entry at index 0 can never match.
            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID = contactArr(Search_Count) Then
                    'Check if they are OK
                    If Personnel(i).JobTitle = Per.mod_Per.Job_Titles.Tech Then Exit For
                    ' The tag belongs to another section, so the pair is left unblanked for the
                    ' pass that handles that tag.
                    If contactArr(Search_Count + 1) <> Searching_For Then Exit For

                    ' The header is added just before the first matching person, so a section with
                    ' no matches adds nothing to the menu.
                    If Flag_Valid = False Then
                        cMenu_Prime.MenuItems.Add("Primary Locksmith Contacts")
                        Flag_Valid = True
                    End If


                    ' Each person becomes a parent item labelled with name and ID in brackets, for
                    ' example "Sam (12)".
                    MenuItem_Main = New MenuItem(Personnel(i).Per_Name & " (" & Personnel(i).ID & ")")

                    With Personnel(i)
                        ' Only non-empty phone numbers become sub-items. These sub-items have no
                        ' click handler and serve as read-only text.
                        If .Contact_Work <> "" Then MenuItem_Main.MenuItems.Add("Work: " & Personnel(i).Contact_Work)
                        If .Contact_Per <> "" Then MenuItem_Main.MenuItems.Add("Per: " & Personnel(i).Contact_Per)
                        If .Contact_Home <> "" Then MenuItem_Main.MenuItems.Add("Home: " & Personnel(i).Contact_Home)

                        ' The message entry is the only sub-item wired to a handler, and its
                        ' caption carries the person's ID between asterisks.
                        MenuItem_Main.MenuItems.Add("*Message " & Personnel(i).ID & "*", AddressOf Contact_Message)

                        cMenu_Prime.MenuItems.Add(MenuItem_Main)
                        ' Blanking the ID slot stops the same pair from being listed again by any
                        ' later pass.
                        contactArr(Search_Count) = ""
                    End With

                End If
            Next

        Next

        ' A separator follows a section only if that section listed someone.
        If Flag_Valid Then cMenu_Prime.MenuItems.Add("-")

        ' Secondary locksmiths follow the same rules as the first pass, including the Tech
        ' exclusion.
        Searching_For = "(S-LS)"
        Flag_Valid = False

        For Search_Count = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(Search_Count) = "" Then Continue For

            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID = contactArr(Search_Count) Then
                    'Check if they are OK
                    If Personnel(i).JobTitle = Per.mod_Per.Job_Titles.Tech Then Exit For
                    If contactArr(Search_Count + 1) <> Searching_For Then Exit For

                    If Flag_Valid = False Then
                        cMenu_Prime.MenuItems.Add("Secondary Locksmith Contacts")
                        Flag_Valid = True
                    End If


                    MenuItem_Main = New MenuItem(Personnel(i).Per_Name & " (" & Personnel(i).ID & ")")

                    With Personnel(i)
                        If .Contact_Work <> "" Then MenuItem_Main.MenuItems.Add("Work: " & Personnel(i).Contact_Work)
                        If .Contact_Per <> "" Then MenuItem_Main.MenuItems.Add("Per: " & Personnel(i).Contact_Per)
                        If .Contact_Home <> "" Then MenuItem_Main.MenuItems.Add("Home: " & Personnel(i).Contact_Home)

                        MenuItem_Main.MenuItems.Add("*Message " & Personnel(i).ID & "*", AddressOf Contact_Message)

                        cMenu_Prime.MenuItems.Add(MenuItem_Main)
                        contactArr(Search_Count) = ""
                    End With

                End If
            Next

        Next

        If Flag_Valid Then cMenu_Prime.MenuItems.Add("-")

        'Primary

        Searching_For = "(Prim)"
        ' The general Primary pass has no job-title check, so a Tech tagged "(Prim)" is listed
        ' here.
        Flag_Valid = False

        For Search_Count = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(Search_Count) = "" Then Continue For

            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID = contactArr(Search_Count) Then
                    'Check if they are OK
                    If contactArr(Search_Count + 1) <> Searching_For Then Exit For

                    If Flag_Valid = False Then
                        cMenu_Prime.MenuItems.Add("Primary Contacts")
                        Flag_Valid = True
                    End If


                    MenuItem_Main = New MenuItem(Personnel(i).Per_Name & " (" & Personnel(i).ID & ")")

                    With Personnel(i)
                        If .Contact_Work <> "" Then MenuItem_Main.MenuItems.Add("Work: " & Personnel(i).Contact_Work)
                        If .Contact_Per <> "" Then MenuItem_Main.MenuItems.Add("Per: " & Personnel(i).Contact_Per)
                        If .Contact_Home <> "" Then MenuItem_Main.MenuItems.Add("Home: " & Personnel(i).Contact_Home)

                        MenuItem_Main.MenuItems.Add("*Message " & Personnel(i).ID & "*", AddressOf Contact_Message)

                        cMenu_Prime.MenuItems.Add(MenuItem_Main)
                        contactArr(Search_Count) = ""
                    End With

                End If
            Next

        Next

        If Flag_Valid Then cMenu_Prime.MenuItems.Add("-")

        'Secondary
        Searching_For = "(Sec)"
        ' Secondary contacts also skip the job-title check and take only pairs tagged "(Sec)".
        Flag_Valid = False

        For Search_Count = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(Search_Count) = "" Then Continue For

            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID = contactArr(Search_Count) Then
                    'Check if they are OK
                    If contactArr(Search_Count + 1) <> Searching_For Then Exit For

                    If Flag_Valid = False Then
                        cMenu_Prime.MenuItems.Add("Secondary Contacts")
                        Flag_Valid = True
                    End If


                    MenuItem_Main = New MenuItem(Personnel(i).Per_Name & " (" & Personnel(i).ID & ")")

                    With Personnel(i)
                        If .Contact_Work <> "" Then MenuItem_Main.MenuItems.Add("Work: " & Personnel(i).Contact_Work)
                        If .Contact_Per <> "" Then MenuItem_Main.MenuItems.Add("Per: " & Personnel(i).Contact_Per)
                        If .Contact_Home <> "" Then MenuItem_Main.MenuItems.Add("Home: " & Personnel(i).Contact_Home)

                        MenuItem_Main.MenuItems.Add("*Message " & Personnel(i).ID & "*", AddressOf Contact_Message)

                        cMenu_Prime.MenuItems.Add(MenuItem_Main)
                        contactArr(Search_Count) = ""
                    End With

                End If
            Next

        Next

        If Flag_Valid Then cMenu_Prime.MenuItems.Add("-")

        'Last Resort Locksmiths

        Searching_For = "(LCR)"
        ' Last resort pairs come last, and Techs are excluded again.
        Flag_Valid = False

        For Search_Count = 0 To contactArr.GetUpperBound(0) Step 2
            If contactArr(Search_Count) = "" Then Continue For

            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID = contactArr(Search_Count) Then
                    'Check if they are OK
                    If Personnel(i).JobTitle = Per.mod_Per.Job_Titles.Tech Then Exit For
                    If contactArr(Search_Count + 1) <> Searching_For Then Exit For

                    If Flag_Valid = False Then
                        cMenu_Prime.MenuItems.Add("Last Resort Contacts")
                        Flag_Valid = True
                    End If


                    MenuItem_Main = New MenuItem(Personnel(i).Per_Name & " (" & Personnel(i).ID & ")")

                    With Personnel(i)
                        If .Contact_Work <> "" Then MenuItem_Main.MenuItems.Add("Work: " & Personnel(i).Contact_Work)
                        If .Contact_Per <> "" Then MenuItem_Main.MenuItems.Add("Per: " & Personnel(i).Contact_Per)
                        If .Contact_Home <> "" Then MenuItem_Main.MenuItems.Add("Home: " & Personnel(i).Contact_Home)

                        MenuItem_Main.MenuItems.Add("*Message " & Personnel(i).ID & "*", AddressOf Contact_Message)

                        cMenu_Prime.MenuItems.Add(MenuItem_Main)
                        contactArr(Search_Count) = ""
                    End With

                End If
            Next

        Next

        If Flag_Valid Then cMenu_Prime.MenuItems.Add("-")



        ' The menu opens at the mouse point relative to the clicked button. This happens even when
        ' no pair matched any section.
        cMenu_Prime.Show(sender, e.Location)

    End Sub

#End Region

#Region " ? - Check LockSmith"



#End Region

#Region " ? - New Call Lookup by Model's Make"
    ''' <summary>
    ''' Runs the model check only while the user is typing in the box and the text is exactly four
    ''' characters long. Typing "2015" fires on the fourth key; changes made by code while the box
    ''' lacks focus are ignored.
    ''' </summary>
    Private Sub txtCarYear_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCarYear.TextChanged
        ' A fifth character makes the length 5, so the check does not run again until the text is
        ' back to four characters.
        If txtCarYear.Focused AndAlso txtCarYear.Text.Length = 4 Then
            Check_Model_Selection()
            Refresh__Screen()
        End If
    End Sub

#End Region

#Region " ? - UPDATEs"

    Private Function Other__Get_CallCount() As Integer

        Return 0

    End Function


#End Region

#Region " ? - Other lookups - AODA, CREDIT"

    Private Sub buttPhoneLookupA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPhoneLookupA.Click

        ' The button simply delegates to the shared lookup routine.
        Lookup_PhoneNumber()

    End Sub

    Private Sub Lookup_PhoneNumber()

        Try

            ' The callback box text is appended to the search address as typed, and the embedded
            ' browser tab is pointed at it.
            Navigate_To_This("http://www.whitepages.com/5116/search/ReversePhone?phone=" & txtCallBack.Text)
            ' The tab title changes only if navigation did not throw. On an exception the tab
            ' keeps its title and a message is shown.
            tpBrowser.Text = "Web - Loading"

        Catch ex As Exception
            MessageBox.Show("The phone lookup could not be opened: " & ex.Message, "Phone Lookup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


#End Region

#Region " ? - Menu"

    Private Sub menu_Excel_Dump()

    End Sub

#Region "Event Log"
    Private Sub buttRefreshLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefreshLog.Click
        ' A manual refresh reloads the event log through the same routine used elsewhere on the
        ' form.
        Refresh_EventLog()
    End Sub

#End Region

    Private Sub menu_Export_Excel(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The Tech Invoice menu entry routes through this wrapper to the dump routine.
        menu_Excel_Dump()
    End Sub

    Private Sub menu_Print_Detailed(ByVal sender As Object, ByVal e As System.EventArgs)

        ' An empty grid means the log has not been loaded yet. The grid view is shown, the refresh
        ' button is disabled and a threaded load is started before printing.
        If gxEventLog.RowCount = 0 Then 'Wait for EventLog to finish loading.
            gxEventLog.Visible = True
            txtEventLog.Visible = False

            buttRefreshLog.Enabled = False

            Refresh_EventLog__Thread()
        End If

        ' Printing is called as soon as the load call returns, whether or not the grid was
        ' reloaded.
        Other__Print_Detailed()
    End Sub


    Private Sub menu_Msg_Sup(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)


    End Sub

    Private Sub menu_Transfer(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)


    End Sub

    Private Function Transfer_Check() As Boolean


    End Function


    Private Sub menu_Print_Customer(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The customer printout needs no event-log preparation, unlike the detailed one.
        Other__Print_Customer()

    End Sub


    ''' <summary>
    ''' Builds the main menu fresh on each click. The order is Digital List, Override Add Disable,
    ''' Print Call, Export to Excel, Schedule Locksmith Call, Dispatcher Error, then Message
    ''' Supervisor when it applies, and finally Transfer Call.
    ''' </summary>
    Private Sub menu_buttMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_buttMenu.Click

        Dim MenuItem_Main As MenuItem
        Dim MenuItem_Sub As MenuItem

        Dim cMenu_Prime As New ContextMenu
        cMenu_Prime.MenuItems.Add("Digital List", AddressOf MenuClick__DigitalList)

        cMenu_Prime.MenuItems.Add("Override Add Disable", AddressOf MenuClick_OverrideAdd)

        Dim Print_Call As New MenuItem("Print Call")

        Dim Excel_Export As MenuItem
        Dim cMenu_Sch As MenuItem
        Dim Message_Sup As MenuItem

        Print_Call.MenuItems.Add("Detailed Printout", AddressOf menu_Print_Detailed)
        Print_Call.MenuItems.Add("Customer Printout", AddressOf menu_Print_Customer)

        cMenu_Prime.MenuItems.Add(Print_Call)


        Excel_Export = New MenuItem("Export to Excel")

        Excel_Export.MenuItems.Add("Tech Invoice", AddressOf menu_Export_Excel)

        cMenu_Prime.MenuItems.Add(Excel_Export)

        Dim MenuItem_Sch As New MenuItem("Schedule Locksmith Call", AddressOf menu_Schedule_Call)
        cMenu_Prime.MenuItems.Add(MenuItem_Sch)

        Dim MenuItem_Error As New MenuItem("Dispatcher Error", AddressOf MenuClick__DispatchError)
        cMenu_Prime.MenuItems.Add(MenuItem_Error)

        Message_Sup = New MenuItem("Message Supervisor")

        Dim Transfer_Call As New MenuItem("Transfer Call")

        ' Slot 0 collects supervisors, and slots 1 to 26 are letter groups A to Z made with Chr(64
        ' + n).
        Dim Dispatchers(26) As MenuItem
        Dim Disp_Search As Integer

        Dispatchers(0) = New MenuItem("Supervisors")

        ' "Me" is always the first transfer entry. Each transfer item stores the person's ID in
        ' Name, which is what the handlers receive with the sender item.
        MenuItem_Main = New MenuItem("Me", AddressOf Transfer_Call_Me)
        MenuItem_Main.Name = MeMe.ID
        Transfer_Call.MenuItems.Add(MenuItem_Main)

        For Disp_Search = 1 To 26
            Dispatchers(Disp_Search) = New MenuItem(Chr(64 + Disp_Search))
        Next

        ' Skips people who are invisible, inactive, without a login name, or in a different
        ' dispatch center from MeMe.
        For Disp_Search = 1 To Personnel.GetUpperBound(0)

            If Personnel(Disp_Search).Invisible = True Then
                Continue For
            End If
            If Personnel(Disp_Search).InActive = True Then
                Continue For
            End If
            If Personnel(Disp_Search).Login_Name = "" Then
                Continue For
            End If


            If Personnel(Disp_Search).Dispatch_Center <> MeMe.Dispatch_Center Then
                Continue For
            End If

            ' Only these seven job titles may receive a transfer; Techs and any other titles are
            ' left out.
            If Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Dispatcher OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Navigator OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Supervisor OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Owner OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Dispatch_Manager OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Failed_Daily_Audit OrElse
                    Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Assistant_Supervisor Then

                'Figure out which Alph family is this so you can manage it.

                Dim AlphI As Integer = 0
                ' The letter group comes from the uppercased first character. For "dana", 'D' is
                ' 68 and 68 - 64 = 4, so the group is "D". For "1st shift", '1' is 49, giving -15,
                ' and an empty name stays 0.
                If Personnel(Disp_Search).Per_Name <> "" Then AlphI = Asc(Personnel(Disp_Search).Per_Name.ToUpper.Chars(0)) - 64

                MenuItem_Main = New MenuItem(Personnel(Disp_Search).Per_Name, AddressOf Transfer_Call_Disp)
                MenuItem_Main.Name = Personnel(Disp_Search).ID
                ' Names outside A to Z go straight onto Transfer Call. Because the letter groups
                ' are appended after this loop, such names appear above all the groups.
                If AlphI >= 1 AndAlso AlphI <= 26 Then
                    Dispatchers(AlphI).MenuItems.Add(MenuItem_Main)
                Else
                    Transfer_Call.MenuItems.Add(MenuItem_Main)
                End If


                ' Five titles (Dispatcher and Owner excluded) are also offered under Supervisors
                ' with the supervisor transfer handler, and under Message Supervisor. Each gets
                ' its own item, because a MenuItem can belong to only one parent.
                If Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Supervisor Or
                        Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Navigator Or
                        Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Assistant_Supervisor Or
                        Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Dispatch_Manager Or
                        Personnel(Disp_Search).JobTitle = Per.mod_Per.Job_Titles.Failed_Daily_Audit Then

                    MenuItem_Main = New MenuItem(Personnel(Disp_Search).Per_Name, AddressOf Transfer_Call_Sup)
                    MenuItem_Main.Name = Personnel(Disp_Search).ID
                    Dispatchers(0).MenuItems.Add(MenuItem_Main)

                    MenuItem_Main = New MenuItem(Personnel(Disp_Search).Per_Name, AddressOf message_Sup_Sup)
                    MenuItem_Main.Name = Personnel(Disp_Search).ID
                    Message_Sup.MenuItems.Add(MenuItem_Main)

                End If
            End If


        Next


        ' The Supervisors group is added first, then A to Z, and only groups that received at
        ' least one person are added.
        For Disp_Search = 0 To 26
            If Dispatchers(Disp_Search).MenuItems.Count > 0 Then Transfer_Call.MenuItems.Add(Dispatchers(Disp_Search))

        Next

        ' Message Supervisor appears only when viewing an active or stored call, while Transfer
        ' Call is always added.
        If (Screen_Detail.CallType = CallTypes.CallView_Active) Or (Screen_Detail.CallType = CallTypes.CallView_Storage) Then cMenu_Prime.MenuItems.Add(Message_Sup)
        cMenu_Prime.MenuItems.Add(Transfer_Call)

        ' The menu opens at the centre of the button.
        cMenu_Prime.Show(menu_buttMenu, New Point(menu_buttMenu.Width / 2, menu_buttMenu.Height / 2))

    End Sub

#End Region

#Region "Override Add"
    Private Sub Override_Add()
        ' The add button is enabled only when the user's job title has a numeric value above 10.
        ' Otherwise its state is left as it was and is not set to disabled.
        If CInt(MeMe.JobTitle) > 10 Then buttAddCall.Enabled = True

    End Sub

#End Region

#Region " ? - Calls - Modify Time - Schedule Call - IN ON"


#End Region

#Region " ? - Calls - Lockdown - Change Call"
    Private Sub buttChangeCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttChangeCall.Click

        ' The button caption doubles as the mode flag: "Change Call" means the first click, which
        ' unlocks the form, shows the ETA box and relabels the button "Accept".
        If buttChangeCall.Text = "Change Call" Then
            Other__LockDown(False)
            txtETA.Visible = True
            buttChangeCall.Text = "Accept"
            Exit Sub
        End If

        ' The second click asks for confirmation first, and answering No leaves the form unlocked
        ' for more edits.
        If MsgBox("Are you sure you want to apply these changes?", MsgBoxStyle.YesNo, "Accept Change") = MsgBoxResult.No Then Exit Sub


        ' The same pre-add checks used for new calls must pass before anything is rebuilt.
        If Not Other__Check_Before_Add() Then Exit Sub


        'Get text version of call taker
        If Selected_Location = 0 Then Exit Sub
        Dim Call_Taken As String = Me.txtCTook.Text
        ' The record is rebuilt from the current screen fields, and the fields that must not
        ' change are then copied back from the call as originally loaded.
        Dim Call_Changed As strucCallInfo = Other__Get_Screen(Selected_Location)

        'NOTE:  Only the Tasking from this form can be changed by this user.  Only he that changed this task may cancel it.

        'Make sure the basic items are selected
        If Call_Changed.Task = "" Then
            MsgBox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
            Exit Sub
        End If

        'NOTE:  THESE ARE REQUIRED BECAUSE THESE STATISTICS CANNOT BE CHANGED AT ANY TIME 

        Call_Changed.Call_Type = Screen_Detail.CallInfo.Call_Type
        Call_Changed.Dispatched_By = Call_Taken
        Call_Changed.Dispatched_By_Length = Screen_Detail.CallInfo.Dispatched_By_Length
        ' A scheduled call has not been dispatched, so its Scheduled_Date stays as read from the
        ' screen. Otherwise it is pinned to the original dispatch date.
        If Schedule_Call Then
            ' -Call not dispatched yet
        Else
            Call_Changed.Scheduled_Date = Screen_Detail.CallInfo.StatusDate.Dispatched
        End If
        Call_Changed.Call_ID = Screen_Detail.CallInfo.Call_ID

        'NOTE: THESE ARE ALTERNATIVE, WONT DELETE IF CONDITION STATUS IS CHANGED
        If Schedule_Call Then
            ' Status 20 marks a scheduled call and 21 a call-required call. Any other call keeps
            ' its original status.
            Call_Changed.Status = 20
        ElseIf Call_Required Then 'Tech not here-has to be wired off to supervisor
            Call_Changed.Status = 21
        Else
            Call_Changed.Status = Screen_Detail.CallInfo.Status
        End If
        Call_Changed.Tech_Direct = Screen_Detail.CallInfo.Tech_Direct


        ' The flag is set ahead of Close so it is already true while the form's closing logic
        ' runs.
        Let_This_Close = True

        Call_Changed = Nothing
        Me.Close()
    End Sub

#End Region

#Region " ? - Calls - Change Status"


    Private Sub buttChangeStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Chosen_Status As Byte
        ' The status list starts with two line breaks so it sits below the "Status List" heading
        ' in the message box.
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
        MsgBox("Status List" & CSO, MsgBoxStyle.OkOnly, "New Status")

        ' 12) Courtesy Callback
        'Request 20 Auto Q
        'STATUS 21 is called required and automatically gets turned back to Active on Complete

        Dim Entered_Status As Double = Val(InputBox("Enter the status number that you want to change this call to." & vbCrLf &
                                    "*Leave Blank to cancel change*", "New Status"))
        ' Val of a blank or non-numeric reply is 0, which passes this test but is rejected by the
        ' range check below. The 255.5 bound keeps the rounding conversion to Byte from
        ' overflowing.
        If Entered_Status < 0 OrElse Entered_Status >= 255.5 Then Exit Sub
        ' Assigning a Double to a Byte rounds half to even: "4.6" becomes 5, and "4.5" becomes 4.
        Chosen_Status = Entered_Status

        ' Accepts 4 to 12 and also 40. Both 12 and 40 are accepted though neither appears in the
        ' list shown to the user.
        If (Chosen_Status < 4 Or Chosen_Status > 12) And Chosen_Status <> 40 Then
            Exit Sub
        End If
        ' GetStatus supplies the readable name of the chosen code for the confirmation question.
        If MsgBox("Are you sure you want to change this call's Status to " & GetStatus(Chosen_Status) & "?",
                  MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        MsgBox("Status Changed", MsgBoxStyle.OkOnly, "Change Status")

    End Sub

#End Region

#Region "Check Login Name"


    ''' <summary>
    ''' Compares the form's Login_Name with every Personnel login name from index 1, ignoring case,
    ''' and returns True at the first match.
    ''' </summary>
    Private Function Name_Check() As Boolean
        Dim Per_Count As Integer
        For Per_Count = 1 To Personnel.GetUpperBound(0)
            If Personnel(Per_Count).Login_Name.ToUpper() = Login_Name.ToUpper() Then Return True
        Next
        Return False
    End Function

    Private Sub buttAddCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddCall.Click

        ' The add button passes False to the shared add routine.
        Add_Call(False)

    End Sub

#End Region

End Class
