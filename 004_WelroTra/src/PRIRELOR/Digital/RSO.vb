' Keeps an in-memory, lock-guarded list of digital vendor accounts for the locations this desktop
' may see, and answers lookups on it by name, location, vendor ID or account GUID. Setup must run
' first: it takes the page ID, builds the allowed location IDs from the user's dispatch center,
' hooks the WCF response and sync events, and, when popups are on, asks the server for the
' accounts. Connection__Response decodes each returned account, fills in its location name and
' appends it unless its GUID is already held. Sync notices of fetched jobs move matching titles
' from Title_List into the fetch floater window. Play_Alert sounds the alert chosen by
' Setup__Sound.
Imports WelroTra.Dispatch_Centers
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.WCF_Engine

Namespace PRIRELOR.Digital
    ''' <summary>
    ''' All members are Shared, so there is one account list, location filter and alert player per
    ''' process.
    ''' </summary>
    Public Class RSO

        Public Shared GreenScreen_Enabled As Boolean
        Public Shared Popup_Enabled As Boolean
        ''' <summary>
        ''' Holds Loc_ID and MA_ID values, filled by Setup without duplicates; the list is sent with
        ''' each account request.
        ''' </summary>
        Friend Shared Locations_Allowed As List(Of Long)

        ''' <summary>
        ''' Guards _Digital_Accounts; each member that reads or changes that list takes this lock,
        ''' and callers get new lists or single items back rather than the list itself.
        ''' </summary>
        Private Shared Digital_Lock As New Object
        Private Shared _Digital_Accounts As List(Of Account__Detail)
        ''' <summary>
        ''' Set to True only once a response leaves at least one account in the list; until then
        ''' Setup__Fetch_Accounts sends its requests again each time it is called.
        ''' </summary>
        Private Shared Is_Loaded As Boolean = False
        ''' <summary>
        ''' Sent as the page ID of each request; Connection__Response ignores any response that
        ''' carries a different page ID.
        ''' </summary>
        Private Shared My_ID As Long

        Private Const FILE_TAG As String = "RSO"
        Private Shared alert_player As Media.SoundPlayer
        ''' <summary>
        ''' True only when the Digital_Alert setting is "X"; Play_Alert then does nothing.
        ''' </summary>
        Private Shared alert_disabled As Boolean = False
#Region "Title_List"
        ''' <summary>
        ''' Holds titles waiting for a job fetch; Connection__New_Data removes a title when its
        ''' Digital_UID arrives and shows it in the floater. This list is not guarded by
        ''' Digital_Lock.
        ''' </summary>
        Friend Shared Title_List As List(Of Title__Detail)
        Friend Shared Fetch_Floater As frm_Fetch_Floater = Nothing
        ''' <summary>
        ''' Set by Fetch_Floater__Open; while it is False, fetched-job notices are ignored.
        ''' </summary>
        Friend Shared Floater_Active As Boolean
#End Region

#Region "VIEWS"

#Region "CLICK"

#End Region


#End Region

#Region "ACCOUNT BS"
        'SUB TITLE = SYBEVIA-SWOOP
        '             Name, Upload Method OAuth, etc.

        '1 sub title for Our Sybevia Swoop account,
        ' OR multiple if the user needs to distinguish between vendors?
        ' I guess just 1 for now.

        'TITLEs are "device-account", which is what we can monitor to get our data from.
        'So the Sub Title will be Sybevia-Swoop... just 1 account.

        '-----------------------------------------------------------
        Friend Shared Function get_Digital_Accounts__List() As List(Of Account__Detail)
            ' Returns a new list holding the current accounts, so the caller can enumerate it
            ' while other threads add or remove accounts.
            SyncLock Digital_Lock
                Dim _list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    _list.Add(acc)
                Next

                Return _list
            End SyncLock
        End Function

        ''' <summary>
        ''' Uses an exact, case-sensitive match on the account name; unlike the Torsarix and
        ''' SELVATIA filters, the vendor ID is not checked.
        ''' </summary>
        Friend Shared Function get_Digital_Accounts__Swoops() As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account = "Sybevia-Swoop" Then
                        list.Add(acc)
                    End If
                Next
                Return list
            End SyncLock
        End Function
        Friend Shared Function get_Digital_Accounts__Sybevia() As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account = "Sybevia" Then
                        list.Add(acc)
                    End If
                Next
                Return list
            End SyncLock
        End Function
        ''' <summary>
        ''' Keeps an account only if it has a vendor ID, its Loc_ID is not the single value excluded
        ''' here, and its name is exactly "Torsarix".
        ''' </summary>
        Friend Shared Function get_Digital_Accounts__Torsarix() As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If Not String.IsNullOrEmpty(acc.Vendor_ID) Then
                        If acc.Loc_ID <> 201002101605558713 Then ' what the fuck
                            'So there IS an ISC and SELVATIA Account. If THOSE have no vendor id..
                            If acc.Account = "Torsarix" Then
                                list.Add(acc)
                            End If
                        End If
                    End If
                Next
                Return list
            End SyncLock
        End Function
        ''' <summary>
        ''' Applies the same vendor ID and location tests as the Torsarix filter, but the name may
        ''' be either "ISC" or "SELVATIA".
        ''' </summary>
        Friend Shared Function get_Digital_Accounts__SELVATIA() As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If Not String.IsNullOrEmpty(acc.Vendor_ID) Then
                        If acc.Loc_ID <> 201002101605558713 Then ' what the fuck
                            'So there IS an ISC and SELVATIA Account. If THOSE have no vendor id..
                            If acc.Account = "ISC" Or acc.Account = "SELVATIA" Then
                                list.Add(acc)
                            End If
                        End If
                    End If
                Next
                Return list
            End SyncLock
        End Function
        ''' <summary>
        ''' Returns every account at one location, in list order; the list is empty if there are
        ''' none.
        ''' </summary>
        Friend Shared Function get_Digital_Accounts(Loc_ID As Long) As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Loc_ID = Loc_ID Then
                        list.Add(acc)
                    End If
                Next
                Return list
            End SyncLock
        End Function
        ''' <summary>
        ''' Both the name and the location must match; several accounts may share them, so a list is
        ''' returned.
        ''' </summary>
        Friend Shared Function get_Digital_Accounts(Account_Name As String, Loc_ID As Long) As List(Of Account__Detail)
            SyncLock Digital_Lock
                Dim list As New List(Of Account__Detail)
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account = Account_Name AndAlso acc.Loc_ID = Loc_ID Then
                        list.Add(acc)
                    End If
                Next
                Return list
            End SyncLock
        End Function

        Friend Shared Sub add_Digital_Account(d As Account__Detail)
            SyncLock Digital_Lock
                _Digital_Accounts.Add(d)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Decodes the string into a new detail. If an account with the same Account_UID is held,
        ''' that account's fields are overwritten from the decoded one's encoded form; otherwise the
        ''' decoded one is appended.
        ''' </summary>
        Friend Shared Sub update_Digital_Account(s As String)
            SyncLock Digital_Lock
                Dim d As New Account__Detail
                d.DeCompile_v2(s)

                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account_UID = d.Account_UID Then
                        acc.DeCompile_v2(d.Compile_v2)
                        ' Leaving at once also keeps the decoded copy from being appended as a
                        ' duplicate.
                        Exit Sub
                    End If
                Next

                _Digital_Accounts.Add(d)

            End SyncLock
        End Sub

        ''' <summary>
        ''' Removes only the first account with this GUID; nothing happens if none matches.
        ''' </summary>
        Friend Shared Sub remove_Digital_Account(u As Guid)
            SyncLock Digital_Lock
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account_UID = u Then
                        _Digital_Accounts.Remove(acc)
                        ' Leaves right after Remove, so the enumeration does not advance over the
                        ' changed list, which would throw.
                        Exit Sub
                    End If
                Next
            End SyncLock
        End Sub

#Region "Random"

        ''' <summary>
        ''' Maps a task description to a service name, testing in order: locksmith tasks first, then
        ''' the substrings "CDU", "JS" or "Jump", "Gas" and "Tire". The Contains tests are
        ''' case-sensitive. For tasks that are not locksmith tasks, "JS Battery" gives "Jump", "Flat
        ''' Tire" gives "Tire", and "Tow 10mi" falls through and is returned unchanged.
        ''' </summary>
        Public Shared Function get_SELVATIA_Service(task As String) As String
            If mod_General.Task_Is_Locksmith(task) Then
                Return "Locksmith"
            ElseIf task.Contains("CDU") Then
                Return "LockOut"
            ElseIf task.Contains("JS") Or task.Contains("Jump") Then
                Return "Jump"
            ElseIf task.Contains("Gas") Then
                Return "Gas"
            ElseIf task.Contains("Tire") Then
                Return "Tire"
            Else
                Return task 'Tows are just tows.
            End If
        End Function

#End Region


#End Region

#Region "App Functionality"
        ''' <summary>
        ''' Makes a new floater when none exists or the old one was disposed, restores it from
        ''' minimized, shows it on top, and marks it active so fetched-job notices are delivered to
        ''' it.
        ''' </summary>
        Friend Shared Sub Fetch_Floater__Open()
            If IsNothing(Fetch_Floater) Then Fetch_Floater = New frm_Fetch_Floater Else If Fetch_Floater.IsDisposed Then Fetch_Floater = New frm_Fetch_Floater

            If Fetch_Floater.WindowState = FormWindowState.Minimized Then Fetch_Floater.WindowState = FormWindowState.Normal
            Fetch_Floater.Show()
            Fetch_Floater.BringToFront()

            Floater_Active = True

        End Sub


#Region "Big Account Slop"
        ''' <summary>
        ''' Both title checks delegate to the SELVATIA and Torsarix classes.
        ''' </summary>
        Public Shared Function Is_SELVATIA_bytitle(the_account As String) As Boolean
            Return SELVATIA.is_SELVATIA(the_account)

        End Function

        Public Shared Function Is_Torsarix_bytitle(the_account As String) As Boolean
            Return Torsarix.Is_Torsarix_bytitle(the_account)
        End Function
#End Region 'BIG ACCOUNT STUFF



        ''' <summary>
        ''' Call order matters here. My_ID and the lists must exist before the handlers are hooked,
        ''' and Locations_Allowed must be filled before the account request sends it.
        ''' </summary>
        Public Shared Sub Setup()
            My_ID = Misc.Get_Special_ID

            Locations_Allowed = New List(Of Long)
            _Digital_Accounts = New List(Of Account__Detail)
            Title_List = New List(Of Title__Detail)

            'First, Try to get My dispatch center here.
            'if found, load those instead of theise gay ones.

            'Doing it this way will guarantee that IF we mess with the locations in the dispatch center, then use the details there.
            'But also allow for custom locations not in the option just in case there IS an issue uprising, or someone wants to be able to access the information there from another desktop without disrupting this.

            Dim my_centers As String = ""
            For Each c In Dispatch_Centers.Main_List
                If c.Center_Name = mod_Local.My_Settings.MeMe.Dispatch_Center Then
                    ' Only the first center whose name equals the user's Dispatch_Center setting
                    ' is used.
                    my_centers = c.Digital_Locations
                    Exit For
                End If
            Next

            ' When the center lists no digital locations, every location's Loc_ID and MA_ID is
            ' allowed, disabled ones included. The next loop then adds nothing, because its match
            ' needs a listed ID.
            If Not String.IsNullOrEmpty(my_centers) Then
            Else
                For Each l In WelroTra.PRIRELOR.Location.Locations.Loc_List
                    If Not Locations_Allowed.Contains(l.Loc_ID) Then Locations_Allowed.Add(l.Loc_ID)
                    If Not Locations_Allowed.Contains(l.MA_ID) Then Locations_Allowed.Add(l.MA_ID)
                Next
            End If

            For Each l In WelroTra.PRIRELOR.Location.Locations.Loc_List
                If l.Disabled Then Continue For
                ' Digital_Locations is read as asterisk-separated IDs, and the leading "*" lets
                ' the first one match. For "12*34*", IDs 12 and 34 match but 3 does not; an entry
                ' with no trailing "*" never matches.
                If ("*" & my_centers).Contains("*" & l.ID_String & "*") Then
                    If Not Locations_Allowed.Contains(l.Loc_ID) Then Locations_Allowed.Add(l.Loc_ID)
                    If Not Locations_Allowed.Contains(l.MA_ID) Then Locations_Allowed.Add(l.MA_ID)
                End If
            Next

            AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
            AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

            ' Popup_Enabled must be set before Setup runs; otherwise accounts are fetched only
            ' when Check_Loaded is called.
            If RSO.Popup_Enabled Then Setup__Fetch_Accounts()

            Setup__Sound

        End Sub

        ''' <summary>
        ''' Any failure while unhooking ends the call silently.
        ''' </summary>
        Public Shared Sub Cleanup()
            Try
                RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
                RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
            Catch ex As Exception
                Exit Sub
            End Try

        End Sub

        Private Shared Sub Connection__New_Data(e As New_Data__Details)
            ' Reacts only to job-fetched notices, and only while the floater is active.
            If e.header = Sync.Header_Types.Digital__Job_Fetched AndAlso Floater_Active Then 'Fetch__Update_Status
                Try
                    For Each d In Title_List
                        ' Compares e.g(0) with each title's Digital_UID and removes only the first
                        ' match, so a repeated notice inserts nothing more.
                        If e.g(0) = d.Digital_UID Then
                            Title_List.Remove(d)
                            ' Invoke runs Insert on the floater's UI thread with e.s1 and the
                            ' title's text, account and location. The title is removed before this
                            ' call, so it is gone even if the insert throws and the notice is
                            ' dropped.
                            Fetch_Floater.Invoke(New frm_Fetch_Floater.InsertDel(AddressOf Fetch_Floater.Insert), New Object() {e.s1, d.Title, d.Account, d.Location})
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        End Sub


#Region "ALERTING"
        Friend Shared Sub Setup__Sound()
            Try
                ' Reset first, so that picking a sound after "X" turns alerts back on.
                alert_disabled = False
                Dim s As String = My.Settings.Digital_Alert

                ' Values "1" to "11" pick a built-in sound, "X" turns alerts off and leaves any
                ' earlier player in place, and any other value falls back to the first alert
                ' sound.
                Select Case s
                    Case "1"
                        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_1)
                    Case "2"
                        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_2)
                    Case "3"
                        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_3)
                    Case "4"
                        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_4)
                    Case "5"
                        alert_player = New Media.SoundPlayer(My.Resources.bell_ringing_01)
                    Case "6"
                        alert_player = New Media.SoundPlayer(My.Resources.bell_ringing_02)
                    Case "7"
                        alert_player = New Media.SoundPlayer(My.Resources.bulb_horn_01)
                    Case "8"
                        alert_player = New Media.SoundPlayer(My.Resources.clong_1)
                    Case "9"
                        alert_player = New Media.SoundPlayer(My.Resources.magic_chime_01)
                    Case "10"
                        alert_player = New Media.SoundPlayer(My.Resources.squeeze_toy_1)
                    Case "11"
                        alert_player = New Media.SoundPlayer(My.Resources.whistle_flute)
                    Case "X"
                        alert_disabled = True
                    Case Else
                        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_1)
                End Select
            Catch ex As Exception
                Logger.Record(ex, "Setup__Sound", FILE_TAG, True)
            End Try
        End Sub

        ''' <summary>
        ''' SoundPlayer.Play returns at once and plays the sound on its own thread. If no player was
        ''' ever made, the resulting error is logged instead.
        ''' </summary>
        Friend Shared Sub Play_Alert()
            If alert_disabled = False Then
                Try
                    alert_player.Play()
                Catch ex As Exception
                    Logger.Record(ex, "Play_Alert", FILE_TAG, True)
                End Try
            End If
        End Sub

#End Region


        ''' <summary>
        ''' Asks the server for accounts again unless a response has already filled the list.
        ''' </summary>
        Public Shared Sub Check_Loaded()
            Setup__Fetch_Accounts()
        End Sub

        Private Shared Sub Connection__Response(r As Request_Details)
            Try
                ' Handles only responses to requests sent with My_ID.
                If r.Page_ID <> My_ID Then Exit Sub

                If r.Section = Sections.Location_Settings Then
                    Select Case r.header
                        Case 6500 'Display_Vendor_Information
                            Dim this_account As String = r.Results
                            While Not String.IsNullOrEmpty(this_account)
                                Dim d As New Account__Detail
                                d.DeCompile_v2(this_account)
                                Dim l As Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location(d.Loc_ID)
                                If Not IsNothing(l) Then
                                    d.Loc_Name = l.Loc_Name
                                End If
                                ' RSO.Setup and Check_Loaded both ask when the toasters are on; an account held already is not added again.
                                If IsNothing(get_Digital_Account(d.Account_UID)) Then add_Digital_Account(d)
                            End While
                            ' An empty result leaves Is_Loaded False, so the next Check_Loaded
                            ' asks again.
                            If get_Digital_Accounts_Count() > 0 Then Is_Loaded = True


                    End Select
                End If
            Catch ex As Exception
                Logger.Record(ex, "Connection Response", FILE_TAG, True)
            End Try
        End Sub

#Region "Helpers"
        ''' <summary>
        ''' Counted under the lock, so the value matches the list at one moment, though it may
        ''' change as soon as the lock is released.
        ''' </summary>
        Friend Shared Function get_Digital_Accounts_Count() As Integer
            SyncLock Digital_Lock
                Return _Digital_Accounts.Count
            End SyncLock
        End Function

        Private Shared Sub Setup__Fetch_Accounts()
            ' Both requests are answered under header 6500, and Connection__Response appends the
            ' accounts from each that it does not hold yet.
            If Is_Loaded Then Exit Sub
            ' Each request carries My_ID, so its response passes the page filter in
            ' Connection__Response; it also carries the allowed location IDs.
            Send_Data__Phaseout(6500, 0, Sections.Location_Settings, My_ID, {"500"}, Locations_Allowed.ToArray, Nothing)
            Send_Data__Phaseout(6500, 0, Sections.Location_Settings, My_ID, {"501"}, Locations_Allowed.ToArray, Nothing)

        End Sub

        ''' <summary>
        ''' Returns the first account that matches both the location and the exact name, or Nothing.
        ''' </summary>
        Friend Shared Function get_Digital_Account__byName(accountName As String, locid As Long) As Account__Detail
            SyncLock Digital_Lock
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Loc_ID = locid AndAlso acc.Account = accountName Then
                        Return acc
                    End If
                Next
                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Text that contains a dash is first tried as an Account_UID GUID. If it does not parse or
        ''' no account has that GUID, the text is compared with each vendor ID, joined as
        ''' Vendor_ID:Club_Loc_ID when the account has a club location. For Vendor_ID "123" and
        ''' Club_Loc_ID "A7" the match is "123:A7"; with no club location it is "123".
        ''' </summary>
        Friend Shared Function get_Digital_Account(FULL_vendor_id As String) As Account__Detail
            If String.IsNullOrEmpty(FULL_vendor_id) Then
                Return Nothing
            End If
            SyncLock Digital_Lock
                'Since some guids could have 0 in them.. we have to do it this way:
                If FULL_vendor_id.Contains("-") Then
                    Try
                        Dim guid As Guid = Guid.Empty
                        If Guid.TryParse(FULL_vendor_id, guid) Then
                            For Each acc As Account__Detail In _Digital_Accounts
                                If acc.Account_UID = guid Then
                                    Return acc
                                End If
                            Next
                        End If
                    Catch ex As Exception

                    End Try
                End If

                For Each acc As Account__Detail In _Digital_Accounts
                    If String.IsNullOrEmpty(acc.Club_Loc_ID) Then
                        If acc.Vendor_ID = FULL_vendor_id Then
                            Return acc
                        End If
                    Else
                        If acc.Vendor_ID & ":" & acc.Club_Loc_ID = FULL_vendor_id Then
                            Return acc
                        End If

                    End If
                Next
                Return Nothing
            End SyncLock
        End Function
        ''' <summary>
        ''' Returns the first account at the location with that exact, case-sensitive vendor ID.
        ''' This overload is chosen over the String, String one by the Long second argument.
        ''' </summary>
        Friend Shared Function get_Digital_Account(vendor_id As String, locid As Long) As Account__Detail
            SyncLock Digital_Lock
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Loc_ID = locid AndAlso acc.Vendor_ID = vendor_id Then
                        Return acc
                    End If
                Next
                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Overwrites the held account that has the same Account_UID from d's encoded form. Unlike
        ''' update_Digital_Account, it adds nothing when no account matches.
        ''' </summary>
        Friend Shared Sub set_Digital_Account(d As Account__Detail)
            SyncLock Digital_Lock
                For Each acc As Account__Detail In _Digital_Accounts
                    If d.Account_UID = acc.Account_UID Then
                        acc.DeCompile_v2(d.Compile_v2)
                        Exit Sub
                    End If
                Next
            End SyncLock
        End Sub
        ''' <summary>
        ''' Skips disabled accounts and compares vendor and club location IDs ignoring case. Any
        ''' exception, such as an account with no ID to upper-case, ends the search with Nothing.
        ''' </summary>
        Friend Shared Function get_Digital_Account(vendor_id As String, club_loc_id As String) As Account__Detail
            SyncLock Digital_Lock
                Try
                    Dim ln As Long = sLong(vendor_id)
                    For Each acc As Account__Detail In _Digital_Accounts
                        If acc.Status = "Disabled" Then Continue For

                        If acc.Vendor_ID.ToUpper = vendor_id.ToUpper AndAlso acc.Club_Loc_ID.ToUpper = club_loc_id.ToUpper Then
                            Return acc
                        End If
                    Next
                Catch ex As Exception
                End Try

                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Works like the lookup above but considers only TowMagic accounts that are not disabled;
        ''' any exception also yields Nothing.
        ''' </summary>
        Friend Shared Function get_Digital_Account_TowMagic(vendor_id As String, club_loc_id As String) As Account__Detail
            SyncLock Digital_Lock
                Try
                    Dim ln As Long = sLong(vendor_id)
                    For Each acc As Account__Detail In _Digital_Accounts
                        If acc.is_TowMagic AndAlso acc.Status <> "Disabled" Then
                            'Club_Loc_ID means nothing here,. just using for compare
                            If acc.Vendor_ID.ToUpper = vendor_id.ToUpper AndAlso acc.Club_Loc_ID.ToUpper = club_loc_id.ToUpper Then
                                Return acc
                            End If
                        End If

                    Next
                Catch ex As Exception
                End Try

                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Exact GUID lookup that returns Nothing if no account has the GUID. Connection__Response
        ''' uses it to avoid adding an account twice.
        ''' </summary>
        Friend Shared Function get_Digital_Account(uid As Guid) As Account__Detail
            SyncLock Digital_Lock
                For Each acc As Account__Detail In _Digital_Accounts
                    If acc.Account_UID = uid Then
                        Return acc
                    End If
                Next
                Return Nothing
            End SyncLock
        End Function

#End Region

#End Region

    End Class


End Namespace
