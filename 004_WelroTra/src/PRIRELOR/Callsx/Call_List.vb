Imports WelroTra.PRIRELOR.Digital
Imports WelroTra.PRIRELOR.Master_Account

Namespace PRIRELOR.Callsx
''' <summary>
''' Builds and shows a right-click menu for one dispatched call, then carries out the chosen action
''' on that call. Every handler reads the call from the shared menu__Selected_Call field, so a
''' handler always acts on the call whose menu was opened last. Most actions end in a WCF_Engine
''' packet scoped to the call's location and the Active_Jobs section. Calls whose RCName is
''' "Sybevia-Swoop" also get a matching Swoop status update or driver change.
''' </summary>
Public Class Call_List
    ''' <summary>
    ''' Menu position used by CM.Show. Only the three-argument menu__Setup sets it, so the
    ''' two-argument overload shows the menu wherever the previous call left it.
    ''' </summary>
    Public Shared pLocation As Point
    ''' <summary>
    ''' Passed as the sender ID to the ETA update and cancel-reason forms and in the 1500 ETA
    ''' packet. Status and close packets use My_Settings.MeMe.ID instead.
    ''' </summary>
    Public Shared my_ID As Long

    ''' <summary>
    ''' Source tag passed to Logger.Record, so logged failures from this class can be traced here.
    ''' </summary>
    Private Const FILE_TAG As String = "Call_List"

    ''' <summary>
    ''' Holds the call the menu was built for. It is overwritten on every menu__Setup, and every
    ''' private handler below dereferences it without a null check.
    ''' </summary>
    Private Shared menu__Selected_Call As Calls.Call__Detail = Nothing
    ''' <summary>
    ''' Stores the screen point first, so that the shared overload below shows the menu at this
    ''' position.
    ''' </summary>
    Public Shared Sub menu__Setup(ByRef c As Calls.Call__Detail, ByRef owner As Object, ByVal pLoc As Point)
        pLocation = pLoc
        Call menu__Setup(c, owner)
    End Sub

    ''' <summary>
    ''' Builds a fresh ContextMenu on every call. Items are enabled or replaced by disabled
    ''' explanatory captions based on the assigned tech, the location, the current user's job title,
    ''' whether the call is a shopper call, the schedule data and the RCName account type. The first
    ''' two items are disabled headers showing the customer name and address.
    ''' </summary>
    Public Shared Sub menu__Setup(ByRef c As Calls.Call__Detail, ByRef owner As Object)
        menu__Selected_Call = c

        Dim CM As New ContextMenu

        ' T stays Nothing both when no tech is directed and when the ID is unknown. Later items
        ' use this to choose between "no tech" captions and live actions.
        Dim T As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)
        Dim isShopper = menu__Selected_Call.is_Shopper

        CM.MenuItems.Add(c.Cus_Name).Enabled = False
        CM.MenuItems.Add(c.Address).Enabled = False
        CM.MenuItems.Add("-")

        ' An unknown tech ID adds no name line at all, while an empty Tech_Direct adds the
        ' explicit "No Tech Assigned" caption.
        If Not String.IsNullOrEmpty(menu__Selected_Call.Tech_Direct) Then
            If Not IsNothing(T) Then
                CM.MenuItems.Add(T.Get_Name).Enabled = False
                If Not String.IsNullOrEmpty(T.Contact_Work) Then CM.MenuItems.Add("W: " & T.Contact_Work).Enabled = False
            End If
        Else
            CM.MenuItems.Add("No Tech Assigned").Enabled = False
        End If

        CM.MenuItems.Add("-")

        ' Without a location, the Direct Tech and Contact Tech entries appear only as disabled
        ' placeholders, because their submenus live on the location object.
        Dim L As IDSS.Location.Location__Detail = Locations.Get_Location(c.Loc_ID)
        If IsNothing(L) Then
            CM.MenuItems.Add("Direct Tech").Enabled = False
            CM.MenuItems.Add("Contact Tech").Enabled = False
        Else
            ' The Direct Tech and Contact Tech submenus are cached on the location and rebuilt
            ' only when the Direct Tech one is empty. If no master account is found, both submenus
            ' stay empty, so the next menu opening retries the build.
            If L.floater_menu__Direct_Tech.MenuItems.Count = 0 Then Call menu__Direct_Tech_Setup__ThisLoc(L)
            CM.MenuItems.Add(L.floater_menu__Direct_Tech)
            CM.MenuItems.Add(L.floater_menu__Contact_Tech)
        End If

        ' The Lanmenix direct entry is offered only when the location carries a Lanmenix ID.
        If Not IsNothing(L) AndAlso Not String.IsNullOrEmpty(L.Lanmenix_ID) Then
            CM.MenuItems.Add("-")
            CM.MenuItems.Add("Direct Lanmenix", AddressOf menu__Direct_Lanmenix_Direct)
        End If
        CM.MenuItems.Add("-")

        ' Only Tech, Locksmith and Field_Manager users see an Accept entry. It is disabled when
        ' they are already the directed tech and the call is already Accepted. Otherwise its Tag
        ' carries Call_Status.Accepted for menu__Accept_Status.
        If My_Settings.MeMe.JobTitle = Personnel.Mgr.Job_Titles.Tech Or My_Settings.MeMe.JobTitle = Personnel.Mgr.Job_Titles.Locksmith Or My_Settings.MeMe.JobTitle = Personnel.Mgr.Job_Titles.Field_Manager Then
            If menu__Selected_Call.Tech_Direct = My_Settings.MeMe.ID AndAlso menu__Selected_Call.Status = Call_Status.Accepted Then
                CM.MenuItems.Add("Accept (already on job)").Enabled = False
            Else
                CM.MenuItems.Add("Accept", AddressOf menu__Accept_Status).Tag = Call_Status.Accepted
            End If
        End If

        ' Shopper calls get only Release Tech here. Non-shopper calls get Release, En-Route and
        ' OnSite when a tech is directed; the last two pass their target status through Tag to
        ' menu__Update_Status.
        If isShopper Then
            CM.MenuItems.Add("Release Tech", AddressOf menu__Release_Tech)
        Else
            If Not String.IsNullOrEmpty(menu__Selected_Call.Tech_Direct) Then
                CM.MenuItems.Add("Release Tech", AddressOf menu__Release_Tech)
                CM.MenuItems.Add("En-Route", AddressOf menu__Update_Status).Tag = Call_Status.Enroute
                CM.MenuItems.Add("OnSite", AddressOf menu__Update_Status).Tag = Call_Status.On_Site
            End If

            ' The Change Status captions must match the list checked in menu__Change_Status,
            ' because that handler uses the clicked caption text as the new status line.
            If Not String.IsNullOrEmpty(menu__Selected_Call.Schedule_Details) Then
                Dim scheduleMenuItem = New MenuItem("Change Status")
                scheduleMenuItem.MenuItems.Add("Scheduled", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Pending", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Waiting on Parts", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Waiting to Schedule", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Waiting on Customer CB", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Customer needs Contacted", AddressOf menu__Change_Status)
                scheduleMenuItem.MenuItems.Add("Site Visit Required", AddressOf menu__Change_Status)
                CM.MenuItems.Add(scheduleMenuItem)
            Else
                CM.MenuItems.Add("Change Status (not scheduled)").Enabled = False
            End If

            ' Call_Req calls show a disabled slot entry. Calls with schedule data get slots 1 to
            ' 10, with the current slot's caption suffixed " (Selected)", for example "4
            ' (Selected)" when SD.Slot is 4. Unscheduled locksmith calls get a disabled entry, and
            ' other calls get no slot entry at all.
            If menu__Selected_Call.Status = Call_Status.Call_Req Then
                CM.MenuItems.Add("Change Slot (not scheduled)").Enabled = False
            ElseIf Not String.IsNullOrEmpty(menu__Selected_Call.Schedule_Details) Then
                Dim SD As New Calls.Scheduled__Detail
                SD.DeCompile(menu__Selected_Call.Schedule_Details.ToString)

                Dim Slot_Menu = CM.MenuItems.Add("Change Slot").MenuItems
                Slot_Menu.Add("1" & IIf(SD.Slot = 1, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("2" & IIf(SD.Slot = 2, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("3" & IIf(SD.Slot = 3, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("4" & IIf(SD.Slot = 4, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("5" & IIf(SD.Slot = 5, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("6" & IIf(SD.Slot = 6, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("7" & IIf(SD.Slot = 7, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("8" & IIf(SD.Slot = 8, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("9" & IIf(SD.Slot = 9, " (Selected)", ""), AddressOf menu__Change_Slot)
                Slot_Menu.Add("10" & IIf(SD.Slot = 10, " (Selected)", ""), AddressOf menu__Change_Slot)
            ElseIf menu__Selected_Call.Is_Locksmith Then
                CM.MenuItems.Add("Change Slot (not scheduled)").Enabled = False
            End If
        End If


        CM.MenuItems.Add("-")

        ' Resend to one tech needs a directed tech and shows the tech's displayed ID. Resend to
        ' everyone is always offered.
        If String.IsNullOrEmpty(menu__Selected_Call.Tech_Direct) Then
            CM.MenuItems.Add("Resend Call").Enabled = False
        Else
            CM.MenuItems.Add("Resend To " & menu__Selected_Call.Tech_Displayed_ID, AddressOf menu__Resend_Call)
        End If
        CM.MenuItems.Add("Resend To Everyone", AddressOf menu__Resend_Call__ToEveryone)

        ' Shopper calls get the three shopper-close actions in place of cancel, close and quote.
        ' Void and Update ETA follow for every call.
        If isShopper Then
            CM.MenuItems.Add("-")
            CM.MenuItems.Add("Shopper Success", AddressOf menu__Close_Shopper__Success)
            CM.MenuItems.Add("Shopper Not Interested", AddressOf menu__Close_Shopper__Not_Interested)
            CM.MenuItems.Add("Shopper Bad Callback", AddressOf menu__Close_Shopper__Bad_CallBack)
        Else
            CM.MenuItems.Add("Mark Cancelled", AddressOf menu__Mark_Cancelled)
            CM.MenuItems.Add("Complete/Cancel/GOA Call", AddressOf menu__Close_Job)
            CM.MenuItems.Add("Close as Quote", AddressOf menu__Close_Job__Quote)
        End If

        CM.MenuItems.Add("Void Call", AddressOf menu__Close_Job__Void)
        CM.MenuItems.Add("Update ETA", AddressOf menu__Change_ETA)

        ' Request GOA is live for Torsarix or SELVATIA calls only when they carry an
        ' Account__Tracking_ID. Swoop calls get an entry that only shows a message, and all other
        ' accounts get a disabled caption.
        If Digital.RSO.Is_Torsarix_bytitle(menu__Selected_Call.RCName) Or Digital.SELVATIA.is_SELVATIA(menu__Selected_Call.RCName) Then
            If String.IsNullOrEmpty(menu__Selected_Call.Account__Tracking_ID) Then
                CM.MenuItems.Add("Request GOA (Not from Digital)").Enabled = False
            Else
                CM.MenuItems.Add("Request GOA", AddressOf menu__Request_GOA)
            End If
        ElseIf menu__Selected_Call.RCName = "Sybevia-Swoop" Then
            CM.MenuItems.Add("Request GOA", AddressOf menu__Request_GOA_Swoop)
        Else
            CM.MenuItems.Add("Request GOA (Torsarix/Obnolio/Road America Only)").Enabled = False
        End If

        CM.MenuItems.Add("-")

        ' Get ETA needs a resolved tech and the Enroute status. Any other status shows the
        ' disabled "not enroute" caption.
        If IsNothing(T) Then
            CM.MenuItems.Add("Get ETA (noone assigned)").Enabled = False

        Else
            If menu__Selected_Call.Status = Call_Status.Enroute Then
                CM.MenuItems.Add("Get ETA", AddressOf menu_ETA_Get)
            Else
                CM.MenuItems.Add("Get ETA (not enroute)").Enabled = False
            End If

        End If

        CM.MenuItems.Add("ETA Sendout via New Call", AddressOf menu_ETA_Sendout)
        ' hasApp is True only when the tech has both App_Status and App_Version. It gates both ETA
        ' Request and Message Tech, so a directed but unknown tech shows "outdated app" for
        ' messaging.
        Dim hasApp = False
        If Not IsNothing(T) Then
            If Not IsNothing(T.App_Status) AndAlso Not IsNothing(T.App_Status.App_Version) Then hasApp = True Else hasApp = False
            If hasApp Then CM.MenuItems.Add("ETA Request", AddressOf menu__ETA_Request) Else CM.MenuItems.Add("ETA Request (outdated app)").Enabled = False
        Else
            CM.MenuItems.Add("ETA Request (no tech)").Enabled = False
        End If
        CM.MenuItems.Add("Log Note", AddressOf menu__Log_Note)
        If Not String.IsNullOrEmpty(c.Tech_Direct) Then
            CM.MenuItems.Add("Email (only) Tech", AddressOf menu__Email_Tech)

            If hasApp Then CM.MenuItems.Add("Message Tech", AddressOf menu__Message_Tech__New) Else CM.MenuItems.Add("Message Tech (outdated app)").Enabled = False
        Else
            CM.MenuItems.Add("Message Tech").Enabled = False
        End If
        CM.MenuItems.Add("-")

        CM.MenuItems.Add("Message Location", AddressOf menu__Message_Location)
        ' owner must be a control that ContextMenu.Show accepts; the point is read from the shared
        ' pLocation field.
        CM.Show(owner, pLocation)
    End Sub

    ''' <summary>
    ''' Shows the raw text returned by Swoop.get_Job_v2 for the call's tracking ID, using the call's
    ''' test flag.
    ''' </summary>
    Private Shared Sub menu__Query_Job(sender As Object, e As EventArgs)
        MessageBox.Show(Digital.Swoop.get_Job_v2(menu__Selected_Call.Account__Tracking_ID, menu__Selected_Call.is_Swoop_Test))
    End Sub

    ''' <summary>
    ''' Re-resolves the tech at click time instead of reusing the T captured when the menu was
    ''' built, and opens a non-modal lookup window for that tech and call.
    ''' </summary>
    Private Shared Sub menu_ETA_Get(ByVal sender As Object, ByVal e As EventArgs)
        Dim T As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)
        If IsNothing(T) Then MessageBox.Show("Unknown Tech", "Get ETA") : Exit Sub

        With New frm_ETA_Lookup(menu__Selected_Call, T)
            .Visible = True
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Fetches the assigned dispatch for the call, then sends a hand-built dispatch status JSON
    ''' string. Times use the round-trip "o" format in UTC, and the GPS update time is set five
    ''' seconds before the event time.
    ''' </summary>
    Private Shared Sub Admin_Run(ByVal sender As Object, ByVal e As EventArgs)
        SELVATIA.get_Dispatch_Assigned(menu__Selected_Call)

        Dim s As String = "{  " & vbCrLf &
            """ClientID"": ""EVTATRO""," & vbCrLf &
            """ContractorID"": ""EVTATRO54321""," & vbCrLf &
            """DispatchID"": ""454891""," & vbCrLf &
            """EventTimeUTC"": """ & Now.ToUniversalTime.ToString("o") & """," & vbCrLf &
            """SentTimeUTC"": """ & Now.ToUniversalTime.ToString("o") & """," & vbCrLf &
            """Source"": ""Manual""," & vbCrLf &
            """StatusType"":""DriverAssigned""," & vbCrLf &
            """Latitude"": 30.100000," & vbCrLf &
            """Longitude"": -92.100000," & vbCrLf &
            """GPSLastUpdateTimeUTC"": """ & Now.AddSeconds(-5).ToUniversalTime.ToString("o") & """," & vbCrLf &
            """Driver"": ""driver1""," & vbCrLf &
            """DriverCellPhone"": ""5550100123"" }"

        SELVATIA.send_DispatchStatus(s)
    End Sub

    Private Shared Sub menu__Request_Additional_Service(ByVal sender As Object, ByVal e As EventArgs)
        With New frm_Request_Additional_Service(menu__Selected_Call)
            .Visible = True
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Appending "" turns a Nothing tracking ID into an empty string, so Contains can run. The
    ''' form's second argument is True only when the ID contains "*TM*".
    ''' </summary>
    Private Shared Sub menu__Request_GOA(ByVal sender As Object, ByVal e As EventArgs)
        With New frm_Request_GOA(menu__Selected_Call, (menu__Selected_Call.Account__Tracking_ID & "").Contains("*TM*"))
            .Visible = True
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Swoop calls cannot request a GOA from here; the handler only tells the operator to contact
    ''' Swoop.
    ''' </summary>
    Private Shared Sub menu__Request_GOA_Swoop(ByVal sender As Object, ByVal e As EventArgs)
        System.Windows.Forms.MessageBox.Show("You must contact Swoop at 855-828-7822 to report a GOA.", "Request GOA")
    End Sub

    ''' <summary>
    ''' Torsarix and SELVATIA calls use the modal ETA update form. Every other account uses two
    ''' input boxes whose minutes are added on top of the current highest ETA.
    ''' </summary>
    Private Shared Sub menu__Change_ETA(ByVal sender As MenuItem, ByVal e As EventArgs)
        If RSO.Is_Torsarix_bytitle(menu__Selected_Call.RCName) Or RSO.Is_SELVATIA_bytitle(menu__Selected_Call.RCName) Then

            Dim F As New frm_ETA_Update
            F.Setup(menu__Selected_Call, my_ID)
            F.ShowDialog()

        Else

            Dim NewETA As Integer = sInt(InputBox("Please enter the additional mins you want to add on top of the current ETA." & vbCrLf & "*only numbers allowed" & vbCrLf & vbCrLf & "Current ETA: " & menu__Selected_Call.ETA_to_Int__Highest.ToString, "Update ETA").Trim)
            ' A zero result converts to False and ends the update without asking for a reason. For
            ' example, a current highest ETA of 30 plus an entry of 15 sends ETA 45 along with the
            ' added 15.
            If NewETA Then
                Dim NoteX As String = InputBox("Enter reason for extending the ETA", "Update ETA").Trim
                Dim ETA As Integer = NewETA + menu__Selected_Call.ETA_to_Int__Highest
                WCF_Engine.Send_Data__Phaseout(1500, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, my_ID,
                                               {NoteX, My_Settings.MeMe.Display_Name},
                                               {ETA, menu__Selected_Call.Get__Account_TID, menu__Selected_Call.Call_ID, NewETA},
                                               {menu__Selected_Call.Call_UID})


            End If
        End If
    End Sub

    ''' <summary>
    ''' Voiding uses close status 7 and requires a non-empty reason. A missing location or a master
    ''' account ID of 0 is logged and stops the void before anything is sent.
    ''' </summary>
    Private Shared Sub menu__Close_Job__Void(ByVal sender As Object, ByVal e As EventArgs)
        Dim CP As New Call_Close__Packet
        CP.Close_Status = 7
        CP.Closed_By = My_Settings.MeMe.ID

        CP.Close_Reason = InputBox("Enter reason for voiding", "Void Job: " & menu__Selected_Call.Cus_Name).Trim
        If String.IsNullOrEmpty(CP.Close_Reason) Then MessageBox.Show("Void Cancelled") : Exit Sub

        Dim L As IDSS.Location.Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        If IsNothing(L) Then Dim ex As New Exception("Invalid Master Account") : Logger.Record(ex, "Void Entry", FILE_TAG) : Exit Sub

        CP.MA_ID = MA_Mgr.getMA_ID__By_Loc_ID(L.Loc_ID)

        If CP.MA_ID = 0 Then Dim ex As New Exception("Invalid Master Account") : Logger.Record(ex, "Void Entry", FILE_TAG) : Exit Sub

        ' Calls without a Call_UID go out as packet 5000 with an empty UID string. Calls with one
        ' go out as 5001 carrying the UID, and the rest of the arguments are identical.
        If menu__Selected_Call.Call_UID = Guid.Empty Then
            WCF_Engine.Send_Data__Phaseout(5000, CP.Compile, "", menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, menu__Selected_Call.Loc_ID,
                                           0, WCF_Engine.Sections.Active_Jobs, 0)
        Else

            WCF_Engine.Send_Data__Phaseout(5001, CP.Compile, menu__Selected_Call.Call_UID.ToString, menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, menu__Selected_Call.Loc_ID,
                                           0, WCF_Engine.Sections.Active_Jobs, 0)

        End If

        ' For Swoop calls with a tracking ID, the void is also reported to Swoop as "Completed".
        If menu__Selected_Call.RCName = "Sybevia-Swoop" Then
            If Not String.IsNullOrEmpty(menu__Selected_Call.Account__Tracking_ID) Then Swoop.set_Status(menu__Selected_Call.Account__Tracking_ID, "Completed", menu__Selected_Call, Locations.Get_Location(menu__Selected_Call.Loc_ID), menu__Selected_Call.is_Swoop_Test)
        End If


    End Sub

    ''' <summary>
    ''' Collects a cancel reason, records status 5 for the call and notifies the tech, the location
    ''' or Lanmenix depending on who is involved.
    ''' </summary>
    Private Shared Sub menu__Mark_Cancelled(ByVal sender As Object, ByVal e As EventArgs)
        Dim reason As String

        Dim extraRCmsg As String = ""

        Dim p As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)

        ' Torsarix and SELVATIA calls take their reason from the cancel-reason dialog, and
        ' anything but OK aborts the cancel.
        If RSO.Is_Torsarix_bytitle(menu__Selected_Call.RCName) Or SELVATIA.is_SELVATIA(menu__Selected_Call.RCName) Then

            With New frm_Cancel_Reason
                .Setup(menu__Selected_Call, my_ID)
                If .ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                reason = .reason_Description
            End With

        Else


            ' On the manual path, the location notice starts with this prefix. When no tech is
            ' assigned, the reason is appended and the whole notice is capped at 50 characters.
            ' For example, address "12 Main St" gives a 22-character prefix, so the prompt shows a
            ' 28 character limit.
            extraRCmsg = "CANCELLED " & menu__Selected_Call.Address & ": "
            If IsNothing(p) Then
                reason = InputBox("Enter reason why this call is to be cancelled." & vbCrLf & (50 - extraRCmsg.Length) & " character limit" & vbCrLf & vbCrLf & "Address: " & menu__Selected_Call.Address & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name, "Mark Cancelled").Trim
                extraRCmsg += reason
                ' An over-long notice is cut to its first 50 characters and trimmed, and it is
                ' sent only if the operator answers Yes to the preview.
                If extraRCmsg.Length > 50 Then
                    extraRCmsg = extraRCmsg.Substring(0, 50).Trim

                    If MessageBox.Show("Your message is too long.  Send anyway?" & vbCrLf & vbCrLf & """" & extraRCmsg & """",
                                       "Mark Cancel", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
            Else
                reason = InputBox("Enter reason why this call is to be cancelled." & vbCrLf & vbCrLf & "Address: " & menu__Selected_Call.Address & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name, "Mark Cancelled").Trim
            End If

        End If

        ' An empty reason cancels here, before anything is sent, whichever path produced it.
        If String.IsNullOrEmpty(reason) Then Exit Sub
        Dim NewData As String = ""
        ' Packed status record: eight fields, each followed by this delimiter. The fields are
        ' tech, location ID, tech ID, status, timestamp, account tracking ID, acting user and a
        ' final note. Here the first field is empty and the cancel reason fills the final note
        ' field.
        Dim del_char As String = "l}^w"

        NewData &= del_char
        NewData &= menu__Selected_Call.Loc_ID.ToString & del_char

        If IsNothing(p) Then
            NewData &= del_char
        Else
            NewData &= p.ID & del_char
        End If

        NewData &= CByte(5) & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= menu__Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= reason & del_char

        ' The status 5 appears both in the packed record and in the integer array, and the two
        ' must agree.
        WCF_Engine.Send_Data__Phaseout(2101, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {menu__Selected_Call.Call_ID, 5}, {menu__Selected_Call.Call_UID})

        ' Calls sent directly to or from Lanmenix also send the reason with the location's
        ' Lanmenix ID, keyed by the call UID.
        If menu__Selected_Call.is_Lanmenix_Direct OrElse menu__Selected_Call.is_Lanmenix_From Then
            Dim l = Locations.Get_Location(menu__Selected_Call.Loc_ID)
            If Not IsNothing(l) Then WCF_Engine.SendData(3810, WCF_Engine.Sections.Active_Jobs, 0, frm_CallList_v6.My_ID, {reason, l.Lanmenix_ID},,
                                                         {menu__Selected_Call.Call_UID})
        End If

        ' extraRCmsg holds what was built above: the prefix plus the reason when no tech is
        ' assigned on the manual path, the prefix alone when a tech is assigned on the manual
        ' path, and empty on the dialog path. A location notice goes out when no tech is assigned,
        ' or when the location accepts resendouts.
        If IsNothing(p) Then
            WCF_Engine.Fire(2310, extraRCmsg, "", 0, 0, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0)
        Else
            Dim l = Locations.Get_Location(menu__Selected_Call.Loc_ID)
            If Not IsNothing(l) Then

                If l.Accept_Resendouts Then
                    WCF_Engine.Fire(2310, extraRCmsg, "", 0, 0, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0)

                End If

            End If
            ' The assigned tech also gets a chat message containing the reason.
            menu__Start_Chat("Cancelled Job: " & reason)
        End If

    End Sub

    ''' <summary>
    ''' Sender must be a menu item whose Tag holds the target Call_Status, as set for En-Route and
    ''' OnSite. The tech is re-resolved, and nothing is sent if the tech cannot be found.
    ''' </summary>
    Private Shared Sub menu__Update_Status(ByVal sender As Object, ByVal e As EventArgs)
        Dim P As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)
        If IsNothing(P) Then Exit Sub
        Dim NewData As String = ""
        Dim del_char As String = "l}^w"

        ' The first field joins the tech ID and displayed ID with the "(}F0" separator, and the
        ' final note field is left empty.
        NewData &= P.ID & "(}F0" & P.Displayed_ID & del_char
        NewData &= menu__Selected_Call.Loc_ID.ToString & del_char
        NewData &= P.ID & del_char
        NewData &= sender.Tag & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= menu__Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= del_char

        WCF_Engine.Send_Data__Phaseout(2101, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {menu__Selected_Call.Call_ID, sender.Tag}, {menu__Selected_Call.Call_UID})

        ' For Swoop calls with a tracking ID, Enroute and On_Site are mirrored to Swoop as
        ' "EnRoute" and "OnSite". Other statuses are not mirrored.
        If menu__Selected_Call.RCName = "Sybevia-Swoop" Then
            If Not String.IsNullOrEmpty(menu__Selected_Call.Account__Tracking_ID) Then
                Dim arr As String = menu__Selected_Call.Account__Tracking_ID
                Dim jobReqID As String = Cut(arr, "*")
                Dim locID As String = Cut(arr, "*")
                Dim VehicleID As String = Cut(arr, "*")

                If sender.Tag = Call_Status.Enroute Then
                    Swoop.set_Status(menu__Selected_Call.Account__Tracking_ID, "EnRoute", menu__Selected_Call, Locations.Get_Location(menu__Selected_Call.Loc_ID), menu__Selected_Call.is_Swoop_Test)
                ElseIf sender.Tag = Call_Status.On_Site Then
                    Swoop.set_Status(menu__Selected_Call.Account__Tracking_ID, "OnSite", menu__Selected_Call, Locations.Get_Location(menu__Selected_Call.Loc_ID), menu__Selected_Call.is_Swoop_Test)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends a free-text email to each of the tech's four outbound slots that is in use and holds
    ''' an email address, then logs the message against the call with packet 4010.
    ''' </summary>
    Private Shared Sub menu__Email_Tech(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim P As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)
            If IsNothing(P) Then Exit Sub

            ' The loop exits on the first usable slot. The warning fires only when slot 4 is
            ' reached without one, because a usable slot 4 exits before the x = 4 check.
            For x = 1 To 4
                If P.OutBound_Used(x) AndAlso Misc.is_Email(P.OutBound(x)) Then Exit For
                If x = 4 Then MessageBox.Show("No active email addresses were found on this tech.") : Exit Sub
            Next

            Dim msg As String = InputBox("Send message to " & P.Get_Name, "Message Out", "").Trim
            If String.IsNullOrEmpty(msg) Then Exit Sub

            ' The job summary is appended under the operator's text, and line breaks become
            ' "</br>" for the HTML body.
            Dim job_msg = "Cus: " & menu__Selected_Call.Cus_Name & vbCrLf &
            "Address: " & menu__Selected_Call.Address & vbCrLf &
            "Call Back: " & menu__Selected_Call.Phone_CallBack & vbCrLf &
            "Task: " & menu__Selected_Call.Task & vbCrLf &
            "JobID: " & menu__Selected_Call.Call_ID & vbCrLf

            job_msg &= "*You can not reply to this message*" & vbCrLf

            job_msg = msg & vbCrLf & vbCrLf & "Job Info" & vbCrLf & job_msg

            job_msg = job_msg.Replace(vbCrLf, "</br>")

            For x = 1 To 4
                If P.OutBound_Used(x) AndAlso Misc.is_Email(P.OutBound(x)) Then
                    Email.Send_Email(P.OutBound(x), "Message", job_msg, "Dispatch", True)
                End If
            Next

            ' The log entry's first field joins the sender ID and the tech ID with "*". Any
            ' failure in the sequence is logged under the menu__Message_Tech label.
            WCF_Engine.Send_Data__Phaseout(4010, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                           {My_Settings.MeMe.ID & "*" & menu__Selected_Call.Tech_Direct, msg},
                                           {menu__Selected_Call.Call_ID}, {menu__Selected_Call.Call_UID})
        Catch ex As Exception
            Call Logger.Record(ex, "menu__Message_Tech", FILE_TAG)
        End Try
    End Sub


    ''' <summary>
    ''' Sends packet 97002 with the current user's UID and the call UID without confirmation, then
    ''' opens the shopper-callback call screen with a settings entry of header 500.
    ''' </summary>
    Private Shared Sub menu__Close_Shopper__Success(ByVal sender As Object, ByVal e As EventArgs)

        WCF_Engine.Send_Data__Phaseout(97002, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, , , {My_Settings.MeMe.UID, menu__Selected_Call.Call_UID})

        Dim CS As New frm_CallScreen_New(menu__Selected_Call, frm_CallScreen_New.CallTypes.Shopper_Callback, {New Calls.Mgr.Call__Settings With {.Header = 500, .Data = ""}})
        CS.Visible = True

    End Sub

    ''' <summary>
    ''' Closes a shopper with close status 8 and the Call_Type tag "Shopper:Bad Callback". A master
    ''' account ID of 0 is logged, and only a Yes answer sends packet 5020.
    ''' </summary>
    Private Shared Sub menu__Close_Shopper__Bad_CallBack(ByVal sender As Object, ByVal e As EventArgs)
        Dim CP As New Call_Close__Packet
        CP.Close_Status = 8
        CP.Closed_By = My_Settings.MeMe.ID
        CP.Call_Type = "Shopper:Bad Callback"

        CP.MA_ID = MA_Mgr.getMA_ID__By_Loc_ID(menu__Selected_Call.Loc_ID)
        If CP.MA_ID = 0 Then Dim ex As New Exception("Invalid Master Account") : Logger.Record(ex, "Quote Entry", FILE_TAG) : Exit Sub

        If MessageBox.Show("Confirm Close Shopper as Bad Callback" & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name,
                           "Close Shopper as Bad Callback", MessageBoxButtons.YesNoCancel) = System.Windows.Forms.DialogResult.Yes Then

            WCF_Engine.SendData(5020, WCF_Engine.Sections.Active_Jobs, menu__Selected_Call.Loc_ID, 0, {CP.Compile, My_Settings.MeMe.ID, My_Settings.MeMe.Dispatch_Center},,
                                           {menu__Selected_Call.Call_UID})


        End If

    End Sub

    ''' <summary>
    ''' Same flow as the bad-callback close; only the Call_Type tag differs, "Shopper:Not
    ''' Interested".
    ''' </summary>
    Private Shared Sub menu__Close_Shopper__Not_Interested(ByVal sender As Object, ByVal e As EventArgs)
        Dim CP As New Call_Close__Packet
        CP.Close_Status = 8
        CP.Closed_By = My_Settings.MeMe.ID
        CP.Call_Type = "Shopper:Not Interested"

        CP.MA_ID = MA_Mgr.getMA_ID__By_Loc_ID(menu__Selected_Call.Loc_ID)
        If CP.MA_ID = 0 Then Dim ex As New Exception("Invalid Master Account") : Logger.Record(ex, "Quote Entry", FILE_TAG) : Exit Sub

        If MessageBox.Show("Confirm Close Shopper as Not Interested" & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name,
                           "Close Shopper as Not Interested", MessageBoxButtons.YesNoCancel) = System.Windows.Forms.DialogResult.Yes Then

            WCF_Engine.SendData(5020, WCF_Engine.Sections.Active_Jobs, menu__Selected_Call.Loc_ID, 0, {CP.Compile, My_Settings.MeMe.ID, My_Settings.MeMe.Dispatch_Center},,
                                           {menu__Selected_Call.Call_UID})


        End If


    End Sub

    ''' <summary>
    ''' Quote close uses status 8 with no Call_Type. After a Yes answer, it chooses packet 5000 or
    ''' 5001 by Call_UID in the same way as voiding.
    ''' </summary>
    Private Shared Sub menu__Close_Job__Quote(ByVal sender As Object, ByVal e As EventArgs)
        Dim CP As New Call_Close__Packet
        CP.Close_Status = 8
        CP.Closed_By = My_Settings.MeMe.ID

        CP.MA_ID = MA_Mgr.getMA_ID__By_Loc_ID(menu__Selected_Call.Loc_ID)
        If CP.MA_ID = 0 Then Dim ex As New Exception("Invalid Master Account") : Logger.Record(ex, "Quote Entry", FILE_TAG) : Exit Sub

        If MessageBox.Show("Confirm Close as Quote" & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name,
                           "Close as Quote", MessageBoxButtons.YesNoCancel) = System.Windows.Forms.DialogResult.Yes Then

            If menu__Selected_Call.Call_UID = Guid.Empty Then
                WCF_Engine.Send_Data__Phaseout(5000, CP.Compile, "", menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, menu__Selected_Call.Loc_ID,
                                          0, WCF_Engine.Sections.Active_Jobs, 0)
            Else

                WCF_Engine.Send_Data__Phaseout(5001, CP.Compile, menu__Selected_Call.Call_UID.ToString, menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, menu__Selected_Call.Loc_ID,
                                               0, WCF_Engine.Sections.Active_Jobs, 0)

            End If

            ' Swoop calls with a tracking ID are also marked "Completed" on Swoop after the quote
            ' close is sent.
            If menu__Selected_Call.RCName = "Sybevia-Swoop" Then
                If Not String.IsNullOrEmpty(menu__Selected_Call.Account__Tracking_ID) Then Swoop.set_Status(menu__Selected_Call.Account__Tracking_ID, "Completed", menu__Selected_Call, Locations.Get_Location(menu__Selected_Call.Loc_ID), menu__Selected_Call.is_Swoop_Test)
            End If

        End If

    End Sub

    ''' <summary>
    ''' An empty or whitespace-only note sends nothing. Otherwise the note and the user's ID are
    ''' logged as packet 4009.
    ''' </summary>
    Private Shared Sub menu__Log_Note(ByVal sender As Object, ByVal e As EventArgs)
        Dim note As String = InputBox("Enter note?", "Log Note").Trim
        If String.IsNullOrEmpty(note) Then
            Exit Sub
        Else
            WCF_Engine.Send_Data__Phaseout(4009, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, {note, My_Settings.MeMe.ID}, {menu__Selected_Call.Call_ID}, {menu__Selected_Call.Call_UID})

        End If

    End Sub

    ''' <summary>
    ''' The address plus ": " is prefixed to the operator's text, and the 50-character cap counts
    ''' the whole result. For example, a 10-character address leaves the 40 shown in the prompt,
    ''' although the two-character separator also counts toward the cap.
    ''' </summary>
    Private Shared Sub menu__Message_Location(ByVal sender As Object, ByVal e As EventArgs)
        Dim MSG As String = InputBox("Enter your message (" & (50 - menu__Selected_Call.Address.Length) & " character limit)", "Message " & menu__Selected_Call.Loc_FullName).Trim
        If String.IsNullOrEmpty(MSG) Then Exit Sub
        MSG = menu__Selected_Call.Address & ": " & MSG

        If MSG.Length > 50 Then
            MSG = MSG.Substring(0, 50).Trim

            If MessageBox.Show("Your message is too long.  Send anyway?" & vbCrLf & vbCrLf & """" & MSG & """",
                               "Message Location", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        End If

        WCF_Engine.Fire(2310, MSG, "", 0, 0, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0)

    End Sub

    ''' <summary>
    ''' Sender's Tag carries the status chosen in menu__Setup, Accepted for the Accept entry.
    ''' </summary>
    Private Shared Sub menu__Accept_Status(ByVal sender As Object, ByVal e As EventArgs)
        Status__You_Update(menu__Selected_Call, sender.Tag)

    End Sub

    ''' <summary>
    ''' Records a status change with the current user as the tech. It uses the same eight-field
    ''' record as menu__Update_Status, and nothing is sent when My_Settings.MeMe is Nothing.
    ''' </summary>
    Friend Shared Sub Status__You_Update(ByRef Selected_Call As Calls.Call__Detail, ByVal Status_ID As Call_Status)
        Dim P As Personnel.Personnel__Detail = My_Settings.MeMe
        If IsNothing(P) Then Exit Sub
        Dim NewData As String = ""
        Dim del_char As String = "l}^w"

        NewData &= P.ID & "(}F0" & P.Displayed_ID & del_char
        NewData &= Selected_Call.Loc_ID.ToString & del_char
        NewData &= P.ID & del_char
        NewData &= Status_ID & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= del_char

        WCF_Engine.Send_Data__Phaseout(2101, Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {Selected_Call.Call_ID, Status_ID}, {Selected_Call.Call_UID})
    End Sub

    ''' <summary>
    ''' Rewrites the first line of the schedule notes with the clicked caption, stores the
    ''' recompiled schedule on the call, then sends the whole call encrypted as packet 210. A
    ''' caption of "Custom" asks for free text instead.
    ''' </summary>
    Private Shared Sub menu__Change_Status(ByVal sender As MenuItem, ByVal e As EventArgs)

        Dim SD As New Calls.Scheduled__Detail
        SD.DeCompile(menu__Selected_Call.Schedule_Details.ToString)

        Dim status = sender.Text

        If status = "Custom" Then status = InputBox("Enter Status")

        Dim cStatus = SD.get_Status.Trim
        ' The existing first line is removed only when it is one of the known statuses, so a
        ' free-form first note is kept and pushed down.
        If cStatus = "Scheduled" _
            Or cStatus = "Pending" _
            Or cStatus = "Waiting on Parts" _
            Or cStatus = "Waiting to Schedule" _
            Or cStatus = "Waiting on Customer CB" _
            Or cStatus = "Customer needs Contacted" _
            Or cStatus = "Site Visit Required" Then Cut(SD.Notes, vbLf)

        SD.Notes = status & vbCrLf & SD.Notes
        menu__Selected_Call.Schedule_Details = SD.Compile

        ' Key and IV are placeholders
        Dim TripleDes As New cls_TripleDes(My.Settings.TripleDES_Key)

        ' Compile_5 is the serialized call after the schedule change, so the schedule update
        ' travels with the full call record.
        Dim Message As String = menu__Selected_Call.Compile_5
        Dim Encrypted As String = TripleDes.Encrypt_B64(Message)

        WCF_Engine.Send_Data__Phaseout(210, Encrypted, My_Settings.MeMe.ID, 0, 0, menu__Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)

    End Sub

    ''' <summary>
    ''' The slot number is read from the clicked caption, the recompiled schedule is stored on the
    ''' call, and the call is sent the same way as a status change.
    ''' </summary>
    Private Shared Sub menu__Change_Slot(ByVal sender As MenuItem, ByVal e As EventArgs)
        Dim SD As New Calls.Scheduled__Detail
        SD.DeCompile(menu__Selected_Call.Schedule_Details.ToString)

        SD.Slot = sInt(sender.Text)
        menu__Selected_Call.Schedule_Details = SD.Compile

        ' Key and IV are placeholders
        Dim TripleDes As New cls_TripleDes(My.Settings.TripleDES_Key)

        Dim Message As String = menu__Selected_Call.Compile_5
        Dim Encrypted As String = TripleDes.Encrypt_B64(Message)
        WCF_Engine.Send_Data__Phaseout(210, Encrypted, My_Settings.MeMe.ID, 0, 0, menu__Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)

    End Sub

    ''' <summary>
    ''' Opens the non-modal close form. If the call's account carries Complete_Restriction, the form
    ''' is flagged with Acc_Close_Restriction, and the form is themed and labelled from the call's
    ''' location.
    ''' </summary>
    Private Shared Sub menu__Close_Job(ByVal sender As Object, ByVal e As EventArgs)
        Dim F As New frm_CloseCall

        F.Acc_Close_Restriction = False
        If Not String.IsNullOrEmpty(menu__Selected_Call.RCName) Then
            Dim a = Accounts.Get_Account(menu__Selected_Call.Loc_ID, menu__Selected_Call.RCName)
            If Not IsNothing(a) AndAlso a.Complete_Restriction Then F.Acc_Close_Restriction = True
        End If
        Dim L As IDSS.Location.Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        With F
            .Setup(menu__Selected_Call)
            .cForeColor = L.Color_Fore
            .cBackColor = L.Color_Back
            .lblTitle.Text = L.Loc_Name
            .Loc_ID__OLD = L.ID_Num
            .Loc_ID = L.Loc_ID

            .cmbTech.Items.Clear()
            ' Fills the tech list with the location's personnel. When the assigned tech is found,
            ' it is preselected and that tech's last invoice is copied into the form.
            Dim L_List = PRIRELOR.Personnel.Mgr.Build_List(L.ID_String, True)
            For Each p In L_List
                .cmbTech.Items.Add(p.Get_Name)
                If p.ID = menu__Selected_Call.Tech_Direct Then .txtLastInvoice.Text = p.LastInvoice : .cmbTech.Text = p.Get_Name
            Next
        End With

        F.Visible = True
        F.BringToFront()

    End Sub

    Private Shared Sub menu__Release_Tech(ByVal sender As Object, ByVal e As EventArgs)
        Release_Tech(menu__Selected_Call)
    End Sub

    ''' <summary>
    ''' Releases the directed tech by recording status 0 with an empty first field. The current
    ''' Tech_Direct stays in the tech ID field.
    ''' </summary>
    Friend Shared Sub Release_Tech(ByRef Selected_Call As Calls.Call__Detail)

        Dim NewData As String = ""
        Dim del_char As String = "l}^w"

        NewData &= del_char
        NewData &= Selected_Call.Loc_ID.ToString & del_char
        NewData &= Selected_Call.Tech_Direct & del_char
        NewData &= CByte(0) & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= del_char

        WCF_Engine.Send_Data__Phaseout(2101, Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {Selected_Call.Call_ID, 0}, {Selected_Call.Call_UID})


        ' For Swoop calls, the three values passed to remove_Driver come from successive "*" Cut
        ' calls on a copy of the tracking ID.
        If Selected_Call.RCName = "Sybevia-Swoop" Then
            If Not String.IsNullOrEmpty(Selected_Call.Account__Tracking_ID) Then
                Dim arr As String = Selected_Call.Account__Tracking_ID
                Dim jobReqID As String = Cut(arr, "*")
                Dim locID As String = Cut(arr, "*")
                Dim VehicleID As String = Cut(arr, "*")
                Swoop.remove_Driver(locID, VehicleID, jobReqID, Selected_Call.is_Swoop_Test)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Packet 2200 targets the directed tech and packet 2201 targets everyone. Both carry the call
    ''' UID as text, and both confirm with a message box as soon as the send call returns.
    ''' </summary>
    Private Shared Sub menu__Resend_Call(ByVal sender As Object, ByVal e As EventArgs)
        WCF_Engine.Fire(2200, menu__Selected_Call.Tech_Direct, menu__Selected_Call.Call_UID.ToString, menu__Selected_Call.Loc_ID, menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0)
        MessageBox.Show("Call Resent")

    End Sub

    Private Shared Sub menu__Resend_Call__ToEveryone(ByVal sender As Object, ByVal e As EventArgs)
        WCF_Engine.Send_Data__Phaseout(2201, "", menu__Selected_Call.Call_UID.ToString, menu__Selected_Call.Loc_ID, menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
        MessageBox.Show("Call Resent to Everyone")

    End Sub

    Private Shared Sub menu__Message_Tech__New(ByVal sender As Object, ByVal e As EventArgs)
        Dim Msg As String = InputBox("Message for tech" & vbCrLf & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name & vbCrLf & "Address: " & menu__Selected_Call.Address, "Message").Trim
        If Not String.IsNullOrEmpty(Msg) Then menu__Start_Chat(Msg)
    End Sub

    Private Shared Sub menu__ETA_Request(ByVal sender As Object, ByVal e As EventArgs)
        Dim Msg As String = InputBox("Question for tech" & vbCrLf & vbCrLf & "Customer: " & menu__Selected_Call.Cus_Name & vbCrLf & "Address: " & menu__Selected_Call.Address, "ETA Req", "Customer on the line, need an ETA plz").Trim
        If Not String.IsNullOrEmpty(Msg) Then menu__Start_Chat(Msg)
    End Sub

    ''' <summary>
    ''' Does nothing when the directed tech cannot be resolved. Otherwise it builds a chat message
    ''' tied to the call UID, with Room_ID and AutoNum left at 0, addresses it to the tech as a user
    ''' participant at the tech's master location, and sends it as packet 20001.
    ''' </summary>
    Private Shared Sub menu__Start_Chat(msg As String)
        Dim T As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(menu__Selected_Call.Tech_Direct)
        If Not IsNothing(T) Then
            Dim M As New Chat.Msg__Detail
            With M
                .Created_On = Now.ToUniversalTime
                .Created_By = My_Settings.MeMe.Emp_ID
                .Created_By__Per_ID = My_Settings.MeMe.ID
                .Call1_UID = menu__Selected_Call.Call_UID
                .Msg_Body = msg
                .Created_By__Name = My_Settings.MeMe.Get_Name__First
                Call Chat.Scan_For_WWW(.Msg_Body)
                .Room_ID = 0
                .AutoNum = 0
            End With
            Dim CP As New Chat.Participant__Detail
            With CP
                .ID = T.Emp_ID
                .Type_Of = Chat.Participant__Detail.Participant_Types.User
                .Loc_ID = T.Master_Location_New

            End With
            WCF_Engine.Send_Data__Phaseout(20001, menu__Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, {M.Compile, CP.Compile, My_Settings.MeMe.ID, T.ID, menu__Selected_Call.Cus_Name & " at " & menu__Selected_Call.Address}, {menu__Selected_Call.Call_ID, menu__Selected_Call.Loc_ID}, {menu__Selected_Call.Call_UID})
        End If
    End Sub

    Private Shared Sub menu_ETA_Sendout(ByVal sender As Object, ByVal e As EventArgs)
        Dim loc As IDSS.Location.Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        If Not IsNothing(loc) Then
            Dim tmpCall As New Calls.Call__Detail
            tmpCall.DeCompile_5(menu__Selected_Call.Compile_5)

            tmpCall.Cus_Name = ("ETA Req " & tmpCall.Cus_Name).Trim
            tmpCall.Address = ("ETA Req " & tmpCall.Address).Trim

            With tmpCall
                .StatusGMTDate.Dispatched = Now.ToUniversalTime
                .StatusGMTDate.Arrived = Now.ToUniversalTime
                .StatusGMTDate.CompleteJob = Now.ToUniversalTime
                .StatusGMTDate.Enroute = Now.ToUniversalTime
                .StatusGMTDate.JobAccepted = Now.ToUniversalTime
                .Tech_Displayed_ID = ""
                .Dispatched_By_Length = 0
                .Dispatched_Center = ""
                .Tech_Direct = ""
                .Dispatched_By = My_Settings.MeMe.ID
                .Call_Type = "Standard"
                .Status = Call_Status.Dispatched
                .Dispatched_Center = My_Settings.MeMe.Dispatch_Center
                .Loc = menu__Selected_Call.Loc
                .Loc_ID = menu__Selected_Call.Loc_ID
                .Call_ID = Misc.Get_Special_ID
                .Call_ID_Tracker__PHASEOUT = .Call_ID
                .Call_UID = Guid.NewGuid
            End With

            Dim number As String = InputBox("Customers contact number", "ETA Req", tmpCall.Phone_CallBack).Trim
            ' A changed number is stored as "NEW " plus the number, and an unchanged one gets the
            ' "ETA Req " prefix. For example, keeping 5551234 gives "ETA Req 5551234".
            If number <> tmpCall.Phone_CallBack.Trim Then
                tmpCall.Phone_CallBack = ("NEW " & number).Trim
            Else
                tmpCall.Phone_CallBack = ("ETA Req " & tmpCall.Phone_CallBack).Trim
            End If

            tmpCall.Task = "ETA.Req"
            Dim note = InputBox("Notes for the tech", "ETA Req").Trim
            If note <> "" Then tmpCall.Extra_Notes = (note & " " & tmpCall.Extra_Notes).Trim

            If MessageBox.Show("Continue with the ETA Req?" & vbCrLf & vbCrLf & tmpCall.Cus_Name & vbCrLf & tmpCall.Address & vbCrLf & note & vbCrLf, "ETA Req", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                ' Key and IV are placeholders
                Dim cU As New cls_TripleDes(My.Settings.TripleDES_Key)

                ' Only a Yes answer sends the encrypted copy as packet 202, with the location's
                ' time adjustment as its third argument.
                Dim T_Enc As String = cU.Encrypt_B64(tmpCall.Compile_5)
                WCF_Engine.Send_Data__Phaseout(202, T_Enc, "", sInt(CStr(loc.TimeAdj)), 0, loc.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
                MessageBox.Show("ETA Request Sent", "ETA Request")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the location's cached Direct Tech and Contact Tech submenus from its master
    ''' account's personnel. When no master account is found, both submenus keep their current
    ''' items.
    ''' </summary>
    Public Shared Sub menu__Direct_Tech_Setup__ThisLoc(ByRef l As IDSS.Location.Location__Detail)

        Dim MA = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(l.Loc_ID)

        If Not IsNothing(MA) Then
            Dim lst__Lanmenix As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List__Lanmenix(l.ID_String, MA)
            Dim lst__Tech As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List__Operations(20, l.ID_String, MA)
            Dim lst__Locksmith As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List__Operations(21, l.ID_String, MA)
            Dim lst__Manager As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List__Operations(30, l.ID_String, MA)
            Dim lst__Team As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List__Operations(90, l.ID_String, MA)

            ' Each non-empty group gets a disabled header, plural when there are several members,
            ' then its people sorted by name with Emp_ID in Tag, and a separator. Lanmenix techs
            ' route to the Lanmenix handler, and the other groups route to menu__Direct_Tech.
            With l.floater_menu__Direct_Tech.MenuItems
                .Clear()

                If lst__Lanmenix.Count > 0 Then
                    lst__Lanmenix.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Lanmenix Tech" & IIf(lst__Lanmenix.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Lanmenix
                        .Add(p.Get_Name, AddressOf menu__Direct_Lanmenix_Tech).Tag = p.Emp_ID
                    Next
                    .Add("-")
                End If


                If lst__Tech.Count > 0 Then
                    lst__Tech.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Tech" & IIf(lst__Tech.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Tech
                        .Add(p.Get_Name, AddressOf menu__Direct_Tech).Tag = p.Emp_ID
                    Next
                    .Add("-")
                End If


                If lst__Locksmith.Count > 0 Then
                    lst__Locksmith.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Locksmith" & IIf(lst__Locksmith.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Locksmith
                        .Add(p.Get_Name, AddressOf menu__Direct_Tech).Tag = p.Emp_ID
                    Next
                    .Add("-")
                End If


                If lst__Manager.Count > 0 Then
                    lst__Manager.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Field Manager" & IIf(lst__Manager.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Manager
                        .Add(p.Get_Name, AddressOf menu__Direct_Tech).Tag = p.Emp_ID
                    Next
                    .Add("-")
                End If


                If lst__Team.Count > 0 Then
                    lst__Team.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Owner" & IIf(lst__Team.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Team
                        .Add(p.Get_Name, AddressOf menu__Direct_Tech).Tag = p.Emp_ID
                    Next
                    .Add("-")
                End If
            End With


            ' The contact menu skips the Lanmenix group. People without Contact_Work appear as "No
            ' Info" entries without a click handler, and each list is cleared once its group is
            ' written.
            With l.floater_menu__Contact_Tech.MenuItems
                .Clear()

                If lst__Tech.Count > 0 Then
                    lst__Tech.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Tech" & IIf(lst__Tech.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Tech
                        If String.IsNullOrEmpty(p.Contact_Work) Then
                            .Add(p.Get_Name & ": No Info").Tag = p.Emp_ID
                        Else
                            .Add(p.Get_Name & ": " & p.Contact_Work, AddressOf menu__Contact_Tech).Tag = p.Emp_ID
                        End If
                    Next
                    .Add("-")
                    lst__Tech.Clear()
                End If


                If lst__Locksmith.Count > 0 Then
                    lst__Locksmith.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Locksmith" & IIf(lst__Locksmith.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Locksmith
                        If String.IsNullOrEmpty(p.Contact_Work) Then
                            .Add(p.Get_Name & ": No Info").Tag = p.Emp_ID
                        Else
                            .Add(p.Get_Name & ": " & p.Contact_Work, AddressOf menu__Contact_Tech).Tag = p.Emp_ID
                        End If
                    Next
                    .Add("-")
                    lst__Locksmith.Clear()
                End If


                If lst__Manager.Count > 0 Then
                    lst__Manager.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Field Manager" & IIf(lst__Manager.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Manager
                        If String.IsNullOrEmpty(p.Contact_Work) Then
                            .Add(p.Get_Name & ": No Info").Tag = p.Emp_ID
                        Else
                            .Add(p.Get_Name & ": " & p.Contact_Work, AddressOf menu__Contact_Tech).Tag = p.Emp_ID
                        End If
                    Next
                    .Add("-")
                    lst__Manager.Clear()
                End If


                If lst__Team.Count > 0 Then
                    lst__Team.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))

                    .Add("Owner" & IIf(lst__Team.Count > 1, "s", "")).Enabled = False
                    For Each p In lst__Team
                        If String.IsNullOrEmpty(p.Contact_Work) Then
                            .Add(p.Get_Name & ": No Info").Tag = p.Emp_ID
                        Else
                            .Add(p.Get_Name & " : " & p.Contact_Work, AddressOf menu__Contact_Tech).Tag = p.Emp_ID
                        End If
                    Next
                    .Add("-")
                    lst__Team.Clear()
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The clicked caption already holds the name and work contact, so it is shown as is.
    ''' </summary>
    Private Shared Sub menu__Contact_Tech(ByVal sender As Object, ByVal e As EventArgs)
        MessageBox.Show(CType(sender, MenuItem).Text)
    End Sub

    ''' <summary>
    ''' Resolves the person from the clicked item's Tag and directs them to the selected call. An
    ''' unknown ID does nothing.
    ''' </summary>
    Private Shared Sub menu__Direct_Tech(ByVal sender As Object, ByVal e As EventArgs)
        Dim P As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(CLng(sender.Tag))
        If IsNothing(P) Then Exit Sub
        Call Direct_Tech(P, menu__Selected_Call)
    End Sub

    ''' <summary>
    ''' Uses the Lanmenix ID of the tech's own master location, not the call's location. The local
    ''' direct is recorded only when the Lanmenix call returns True.
    ''' </summary>
    Private Shared Sub menu__Direct_Lanmenix_Tech(ByVal sender As Object, ByVal e As EventArgs)
        Dim p As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(CLng(sender.Tag))

        If IsNothing(p) Then Exit Sub

        Dim l As IDSS.Location.Location__Detail = Locations.Get_Location(p.Master_Location_New)

        If IsNothing(l) Then Exit Sub
        If Extern.Lanmenix.direct_Tech(l.Lanmenix_ID, p.LANMENIX_ID, menu__Selected_Call, p) Then Call Direct_Tech(p, menu__Selected_Call)
    End Sub

    Private Shared Sub menu__Direct_Lanmenix_Direct(ByVal sender As Object, ByVal e As EventArgs)
        Dim l As IDSS.Location.Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        If IsNothing(l) Then Exit Sub

        ' Sends the fixed tech ID string "27382" to Lanmenix for the call's location, and records
        ' the Lanmenix direct only when that call returns True.
        If Extern.Lanmenix.direct_Tech(l.Lanmenix_ID, "27382", menu__Selected_Call) Then Call Direct_Tech_Lanmenix(menu__Selected_Call)
    End Sub

    ''' <summary>
    ''' Records status 18 for the given person, both in the packed record and in the integer array.
    ''' Swoop calls with a tracking ID and a known location also have the tech's display name sent
    ''' to Swoop.
    ''' </summary>
    Friend Shared Sub Direct_Tech(ByRef p As Personnel.Personnel__Detail, ByRef Selected_Call As Calls.Call__Detail)

        Dim NewData As String = ""
        Dim del_char As String = "l}^w"

        NewData &= p.ID & "(}F0" & p.Displayed_ID & del_char
        NewData &= Selected_Call.Loc_ID.ToString & del_char
        NewData &= p.ID & del_char
        NewData &= CByte(18) & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= del_char
        WCF_Engine.Send_Data__Phaseout(2101, Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {Selected_Call.Call_ID, 18}, {Selected_Call.Call_UID})

        If Selected_Call.RCName = "Sybevia-Swoop" Then
            If Not String.IsNullOrEmpty(Selected_Call.Account__Tracking_ID) Then
                Dim L = Locations.Get_Location(Selected_Call.Loc_ID)
                If Not IsNothing(L) Then Call Digital.Swoop.direct_Tech(Selected_Call.Account__Tracking_ID, p.Display_Name, L, Selected_Call.Call_UID, Selected_Call.is_Swoop_Test)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same record as Direct_Tech, but the literal "Lanmenix" fills the tech fields in place of a
    ''' real person.
    ''' </summary>
    Friend Shared Sub Direct_Tech_Lanmenix(ByRef Selected_Call As Calls.Call__Detail)

        Dim NewData As String = ""
        Dim del_char As String = "l}^w"

        NewData &= "Lanmenix" & "(}F0" & "Lanmenix" & del_char
        NewData &= Selected_Call.Loc_ID.ToString & del_char
        NewData &= "Lanmenix" & del_char
        NewData &= CByte(18) & del_char
        NewData &= Date_TS.get_SDT(Now) & del_char
        NewData &= Selected_Call.Get__Account_TID & del_char
        NewData &= My_Settings.MeMe.ID & del_char
        NewData &= del_char
        WCF_Engine.Send_Data__Phaseout(2101, Selected_Call.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0,
                                       {NewData}, {Selected_Call.Call_ID, 18}, {Selected_Call.Call_UID})

    End Sub

End Class
End Namespace
