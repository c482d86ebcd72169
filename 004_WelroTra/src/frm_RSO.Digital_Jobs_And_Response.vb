' Turns incoming job headers into digital job entries on the RSO form, and handles the replies the
' form gets from the WCF engine. New_Digital__From_Import, New_Digital and New_Approved_Digital
' each read a "p{b_"-delimited header in the same field order and fill a Digital__Detail. Each
' then hands it to Main_List__Add, and only when that returns True does the user get a grid row, a
' sound and a floater title. Connection__Response drops replies meant for other pages and marshals
' the rest onto the UI thread. Connection__Response__Action then dispatches them by section and
' numeric header code to grid, account and dialog updates.
Imports System.Data.SqlClient
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Digital

Partial Public Class frm_RSO
    Inherits System.Windows.Forms.Form

#Region "   Tasks"

#Region "       Center Location"
#End Region
#End Region

#Region "   Processes"

    ''' <summary>
    ''' Passed as the file tag to every Logger.Record call here, so log entries can be traced to
    ''' this form.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_RSO"


    ''' <summary>
    ''' Builds a digital entry from an imported account, using the account's location.
    ''' Header_Goodies is read field by field. Stored Source_Type is 110 when v2 is "2" and 100
    ''' otherwise; the header's own Source_Type field only feeds the response-time sum. The
    ''' isAcceptable argument is not read, because acceptability also comes from v2.
    ''' </summary>
    Private Sub New_Digital__From_Import(Account As Accountsx.Account__Detail, Header_Goodies As String, isAcceptable As Boolean)

        ' With no known location there is nothing to file the entry under, so the import is
        ' dropped silently.
        Dim loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(Account.Loc_ID)
        If IsNothing(loc) Then Return
        ' An empty Center_Location_Filter means no filtering; otherwise only locations in the
        ' filter are accepted.
        If Center_Location_Filter.Count > 0 AndAlso Not Center_Location_Filter.Contains(loc.Loc_ID) Then Return


        Dim Digital As New Digital__Detail
        Dim Start_Date As Date
        Dim Due_Date As Date
        Dim jobid As String = ""
        Dim v2 As String = ""
        Dim Client_ID As String = ""
        Dim Source_Type As Integer
        Dim Account_Club_Loc_ID As String = ""
        Dim Customer_Name_and_Address As String = ""
        Dim Response_ID As String = ""
        Dim Response_Time As Integer
        Dim NewAccount As String

        ' Successive Cut calls on the header yield its fields in a fixed order: start, due, source
        ' type, job id, v2, customer, client id, club loc id, response id, an unused field,
        ' account, status. Reordering these lines would shift every value.
        Start_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Due_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Source_Type = sInt(Cut(Header_Goodies, "p{b_"))

        jobid = Cut(Header_Goodies, "p{b_")
        v2 = Cut(Header_Goodies, "p{b_")
        Customer_Name_and_Address = Cut(Header_Goodies, "p{b_")
        Client_ID = Cut(Header_Goodies, "p{b_")
        Account_Club_Loc_ID = Cut(Header_Goodies, "p{b_")
        Response_ID = Cut(Header_Goodies, "p{b_")
        ' Reads and discards a field so that the next Cut returns the account.
        Cut(Header_Goodies, "p{b_")
        NewAccount = Cut(Header_Goodies, "p{b_")
        sInt(Cut(Header_Goodies, "p{b_"))
        ' Seconds left to respond is Source_Type minus the start-to-due gap plus two. Example:
        ' Source_Type 600 with start 10:00:00 and due 10:05:00 gives 600 - (1 + 300) - 1 = 298.
        Response_Time = Source_Type - (1 + DateDiff(DateInterval.Second, Start_Date, Due_Date)) - 1

        Dim local_Account As Accountsx.Account__Detail = Nothing
        Dim Digital_Account As New IDSS.Digital.Account__Detail
        Digital_Account.Account = NewAccount
        Digital_Account.Account_UID = Account.Group_UID

        ' The entry's UID comes from the club loc id text rather than from a separate field, so
        ' two imports with the same club loc id get the same Digital_UID.
        Digital.Digital_UID = sGuid(Account_Club_Loc_ID)
        Digital.Account = NewAccount
        Digital.Digital_Account = Digital_Account
        Digital.AutoNum = Misc.Get_Special_ID
        Digital.Client_ID = Client_ID
        Digital.Club_Loc_ID = Account_Club_Loc_ID
        Digital.Contractor_ID = ""
        Digital.Created_On = Now
        Digital.Customer_Name_and_Address = Customer_Name_and_Address
        Digital.Local_Account = local_Account
        Digital.Data = ""
        Digital.Fax_URL = ""
        Digital.Followup = False
        Digital.Handled_By = ""
        ' ID is the importing account's Group_UID, the same value used as the Digital_Account's
        ' Account_UID above.
        Digital.ID = Account.Group_UID.ToString
        Digital.JobID = jobid
        Digital.Location = loc.Loc_Name__Full
        Digital.Location_Old_DB = loc.Loc_Name
        Digital.Loc_ID = loc.Loc_ID
        Digital.Loc_ID_OLD = loc.ID_String
        Digital.Locked_Location = loc.Setting_Read(IDSS.Location.Loc_Settings.Digital_Location_Lock)
        Digital.PO = ""
        Digital.v2 = v2
        Digital.Response_ID = Response_ID
        Digital.Seconds_to_Respond = Response_Time
        ' Placeholder only; the v2 check below decides the final value.
        Digital.Source_Type = 100
        Digital.Time_Adj = 0
        Digital.UT_Stamp = Now.ToUniversalTime

        If v2 = "2" Then
            Digital.isAcceptable = True
            Digital.Source_Type = 110
        Else
            Digital.isAcceptable = False
            Digital.Source_Type = 100
        End If


        Digital.Is_Hidden = False

        ' Setting Available_After one second in the past makes the entry available at once, unlike
        ' hidden secondary-location entries.
        Digital.Available_After = Now.AddSeconds(-1)

        ' Alerting happens only when Main_List__Add reports the entry was added, so a rejected
        ' entry makes no row, sound or floater title.
        If Main_List__Add(Digital) Then Alert_Digital(Digital)
    End Sub

    ''' <summary>
    ''' Creates an entry for a job that arrives for a known digital account. Fields are read in the
    ''' same order as the import path, but stored Source_Type is the header's last field
    ''' (Status_Update). Whether it is acceptable depends on the account type. Entries at secondary
    ''' locations are added hidden and without an alert.
    ''' </summary>
    Private Sub New_Digital(Vendor_ID As String, Digital_UID As Guid, ByRef loc As IDSS.Location.Location__Detail, Header_Goodies As String, Digital_Account As IDSS.Digital.Account__Detail)
        Dim Start_Date As Date
        Dim Due_Date As Date
        Dim jobid As String = ""
        Dim v2 As String = ""
        Dim Client_ID As String = ""
        Dim Source_Type As Integer
        Dim Account_Club_Loc_ID As String = ""
        Dim Customer_Name_and_Address As String = ""
        Dim Response_ID As String = ""
        Dim Response_Time As Integer

        ' An empty header has no fields to read, so no entry is created.
        If String.IsNullOrEmpty(Header_Goodies) Then Return

        Start_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Due_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Source_Type = sInt(Cut(Header_Goodies, "p{b_"))

        jobid = Cut(Header_Goodies, "p{b_")
        v2 = Cut(Header_Goodies, "p{b_")
        Customer_Name_and_Address = Cut(Header_Goodies, "p{b_")
        Client_ID = Cut(Header_Goodies, "p{b_")
        Account_Club_Loc_ID = Cut(Header_Goodies, "p{b_")
        Response_ID = Cut(Header_Goodies, "p{b_")
        Cut(Header_Goodies, "p{b_")

        Dim newAccount As String = Cut(Header_Goodies, "p{b_")
        ' The last header field sets the stored Source_Type further down.
        Dim Status_Update As Integer = sInt(Cut(Header_Goodies, "p{b_"))

        Response_Time = Source_Type - (1 + DateDiff(DateInterval.Second, Start_Date, Due_Date)) - 1

        Dim Digital As New IDSS.Digital.Digital__Detail
        Digital.Digital_UID = Digital_UID

        ' For this one account name, the entry takes the account carried in the header instead of
        ' the account record's own name.
        If Digital_Account.Account = "Tow Magic" Then
            Digital.Account = newAccount
        Else
            Digital.Account = Digital_Account.Account
        End If


        ' When Digital_Account.is_Swoop is set, the Client_ID field is read as a boolean flag for
        ' acceptability, and the account name is shown as the vendor. Every other account's
        ' entries are acceptable.
        If Digital_Account.is_Swoop Then
            Digital.Vendor_ID_Display = Digital_Account.Account
            Digital.isAcceptable = sBool(Client_ID)
        Else
            Digital.isAcceptable = True
        End If
        ' Non-acceptable UIDs are queued in PADD_Fetched. Once the queue goes past 1000 the oldest
        ' is dropped, so it stays at 1000 at most.
        If Digital.isAcceptable = False Then
            PADD_Fetched.Enqueue(Digital.Digital_UID)
            If PADD_Fetched.Count > 1000 Then PADD_Fetched.Dequeue()
        End If

        Digital.Digital_Account = Digital_Account
        Digital.AutoNum = Misc.Get_Special_ID
        Digital.Client_ID = Client_ID
        Digital.Club_Loc_ID = Account_Club_Loc_ID
        Digital.Contractor_ID = Vendor_ID
        Digital.Created_On = Now
        Digital.Customer_Name_and_Address = Customer_Name_and_Address
        Digital.Data = ""
        Digital.Fax_URL = ""
        Digital.Followup = False
        Digital.Handled_By = ""
        Digital.ID = Digital_UID.ToString
        Digital.JobID = jobid
        Digital.Location = loc.Loc_Name__Full
        ' The old-DB location name comes from the account record here, while the import path uses
        ' the location's Loc_Name.
        Digital.Location_Old_DB = Digital_Account.Loc_Name
        Digital.Loc_ID = loc.Loc_ID
        Digital.Loc_ID_OLD = loc.ID_String
        Digital.Locked_Location = loc.Setting_Read(IDSS.Location.Loc_Settings.Digital_Location_Lock)
        Digital.PO = ""
        Digital.v2 = v2
        Digital.Response_ID = Response_ID
        Digital.Seconds_to_Respond = Response_Time
        Digital.Source_Type = Status_Update
        Digital.Time_Adj = 0
        Digital.UT_Stamp = Now.ToUniversalTime
        ' At secondary locations the entry is hidden and becomes available 20 seconds later. It is
        ' added without Alert_Digital and the method returns, so no row, sound or title is made
        ' now.
        If Secondary_Locations.Contains(Digital.Loc_ID) Then
            Digital.Available_After = Now.AddSeconds(20)
            Digital.Is_Hidden = True
            Main_List__Add(Digital)
            Return
        End If
        Digital.Is_Hidden = False
        Digital.Available_After = Now.AddSeconds(-1)

        If Main_List__Add(Digital) Then Alert_Digital(Digital)
    End Sub

    ''' <summary>
    ''' Shows a newly added entry. It records its AutoNum in Digital_List__AutoNums, adds its grid
    ''' row and resizes the columns, plays the alert sound unless No_Sound is set, and adds a title
    ''' to RSO.Title_List when the floater is active.
    ''' </summary>
    Private Sub Alert_Digital(x As Digital__Detail)
        Digital_List__AutoNums.Add(x.AutoNum)


        tmrCheck__Add_Grid_Item(x)
        gxHeadsup.AutoSizeColumns()

        If No_Sound = False Then alert_player.Play()


        If RSO.Floater_Active Then
            RSO.Title_List.Add(New Title__Detail With {.Digital_UID = x.Digital_UID, .Title = x.Customer_Name_and_Address, .Account = x.Account, .Location = x.Location_Old_DB})
        End If
    End Sub

    ''' <summary>
    ''' Creates an entry for an approved job. The header's last two fields are the PO and the
    ''' account, and the respond time is fixed at 600 seconds. The alert steps are done inline, but
    ''' AutoNum is not added to Digital_List__AutoNums and the floater title's Account is Vendor_ID.
    ''' </summary>
    Private Sub New_Approved_Digital(Vendor_ID As String, Digital_UID As Guid, ByRef loc As IDSS.Location.Location__Detail, Header_Goodies As String)
        Dim Start_Date As Date
        Dim Due_Date As Date
        Dim jobid As String = ""
        Dim v2 As String = ""
        Dim Client_ID As String = ""
        Dim Source_Type As Integer
        Dim Account_Club_Loc_ID As String = ""
        Dim Customer_Name_and_Address As String = ""
        Dim Response_ID As String = ""
        Dim PO As String = ""
        Dim Account As String = ""

        Dim Response_Time As Integer

        If String.IsNullOrEmpty(Header_Goodies) Then Return

        Start_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Due_Date = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
        Source_Type = sInt(Cut(Header_Goodies, "p{b_"))

        jobid = Cut(Header_Goodies, "p{b_")
        v2 = Cut(Header_Goodies, "p{b_")
        Customer_Name_and_Address = Cut(Header_Goodies, "p{b_")
        Client_ID = Cut(Header_Goodies, "p{b_")
        Account_Club_Loc_ID = Cut(Header_Goodies, "p{b_")
        Response_ID = Cut(Header_Goodies, "p{b_")
        ' The field that the other paths skip holds the PO here, and the next holds the account
        ' name.
        PO = Cut(Header_Goodies, "p{b_")
        Account = Cut(Header_Goodies, "p{b_")

        Response_Time = Source_Type - (1 + DateDiff(DateInterval.Second, Start_Date, Due_Date)) - 1


        Dim Digital As New IDSS.Digital.Digital__Detail
        Digital.Digital_UID = Digital_UID


        Digital.Account = Account
        Digital.AutoNum = Misc.Get_Special_ID
        Digital.Client_ID = Client_ID
        Digital.Club_Loc_ID = Account_Club_Loc_ID
        Digital.Contractor_ID = Vendor_ID
        Digital.Created_On = Now
        Digital.Customer_Name_and_Address = Customer_Name_and_Address
        Digital.Data = ""
        Digital.Fax_URL = ""
        Digital.Followup = False
        Digital.Handled_By = ""
        Digital.ID = Digital_UID.ToString
        Digital.JobID = jobid
        Digital.Location = loc.Loc_Name__Full
        Digital.Loc_ID = loc.Loc_ID
        Digital.Loc_ID_OLD = loc.ID_String
        Digital.Locked_Location = loc.Setting_Read(IDSS.Location.Loc_Settings.Digital_Location_Lock)
        Digital.PO = PO
        Digital.v2 = v2
        Digital.Response_ID = Response_ID
        Digital.Seconds_to_Respond = 600
        Digital.Source_Type = 100
        Digital.Time_Adj = 0
        Digital.UT_Stamp = Now.ToUniversalTime

        ' Only an entry that Main_List__Add accepted gets a grid row, sound and floater title.
        If Main_List__Add(Digital) Then
            tmrCheck__Add_Grid_Item(Digital)
            gxHeadsup.AutoSizeColumns()

            If No_Sound = False Then alert_player.Play()

            If RSO.Floater_Active Then
                RSO.Title_List.Add(New Title__Detail With {.Digital_UID = Digital_UID, .Title = Customer_Name_and_Address, .Account = Vendor_ID, .Location = loc.Loc_Name})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called from the WCF engine, possibly off the UI thread. Replies for other page IDs are
    ''' ignored, and the rest are marshalled to Connection__Response__Action through Me.Invoke,
    ''' which waits until the handler ends. Exceptions from either step are logged and swallowed.
    ''' </summary>
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> My_Page_ID Then Return

            If r.Section = IDSS.WCF_Engine.Sections.Active_Jobs Then
                Dim Temp As Integer = r.header
            End If
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Connection__Response", FILE_TAG, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread and dispatches by section and r.header. Active_Jobs codes cover calls,
    ''' entries, history, fetches and logs. Location_Settings codes cover hosts and digital account
    ''' changes, and each account case finds its row in gxDA by the "UID" cell. Any exception is
    ''' logged, not rethrown.
    ''' </summary>
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Try

            If r.Section = IDSS.WCF_Engine.Sections.Active_Jobs Then
                Select Case r.header
                    Case 150 'Return Call
                        If Not String.IsNullOrEmpty(r.Results) Then
                            Dim call_temp As New Calls.Call__Detail
                            call_temp.DeCompile_5(r.Results.ToString)
                            If call_temp.Loc_ID = 0 Then
                                MessageBox.Show("Call has not been sent out yet")
                                Return
                            End If

                            Dim popup As New frm_CallScreen_New(call_temp, frm_CallScreen_New.CallTypes.RSO, Nothing)
                            popup.Visible = True
                        Else
                            MessageBox.Show("Call not found")
                        End If


                    Case 6200 'digital entries
                        ' The two entry codes share Refresh__Entries and differ only by the
                        ' boolean passed in.
                        Refresh__Entries(r.Results, False)
                    Case 6201
                        Refresh__Entries(r.Results, True)
                    Case 6210, 6214
                        Refresh__History(r.Results)
                        ' History arrives in two halves. When the third reply string is "1", a
                        ' 6214 request follows, sent with marker "2" for noon to 23:59:59.998 of
                        ' the picked day, local time turned into UTC. Any other value ends the
                        ' pull and re-enables the button and date picker.
                        If r.s(2) = "1" Then
                            Dim End_tIme As Date = (New Date(dtpHistory.Value.Year, dtpHistory.Value.Month, dtpHistory.Value.Day, 23, 59, 59, 998)).ToUniversalTime
                            Dim Now_Time As Date = (New Date(dtpHistory.Value.Year, dtpHistory.Value.Month, dtpHistory.Value.Day, 12, 0, 0, 0)).ToUniversalTime

                            IDSS.WCF_Engine.Send_Data__Phaseout(6214, 0, IDSS.WCF_Engine.Sections.Active_Jobs, My_Page_ID, {Date_TS.get_SDT(Now_Time), Date_TS.get_SDT(End_tIme), "2", History__Selected_Account, History__Selected_Vendor_ID}, IDSS.Digital.RSO.Locations_Allowed.ToArray, Nothing)
                        Else
                            buttPull_History.Enabled = True
                            dtpHistory.Enabled = True
                        End If
                    Case 6212
                        Refresh__History(r.Results)
                        ' Each 6212 reply is shown and then the next history pull is started.
                        Pull_History__Next()

                    Case 6220
                        ' The entries grid is re-enabled on this failure reply; PO_Arrived does
                        ' the same on success.
                        gxEntries.Enabled = True
                        MessageBox.Show("Failed to get PO")

                    Case 6510, 6518 '<---------Digital Details
                        ' Results longer than 51 characters are treated as the fetched payload,
                        ' and empty means failure. Any other short text is the name of whoever
                        ' already fetched the job, e.g. "Already fetched by Desk2".
                        If r.Results.Length > 51 Then
                            Dim dig As Digital__Detail = get_Digital_Detail(r.g(0))
                            If Not IsNothing(dig) Then Open_Fetched(dig, r.Results, False) Else IDSS.Loggingx.Logger.Record("Failed to fetch digital", "Connection Response", FILE_TAG, False, "")
                        ElseIf String.IsNullOrEmpty(r.Results) Then
                            IDSS.Loggingx.Logger.Record("Failed to fetch", "Connection Response", FILE_TAG, False, "")

                        Else
                            MessageBox.Show("Already fetched by " & r.Results)
                        End If

                    Case 6511 '<---- Confirm Auto Decline
                        If r.Result_to_Boolean Then
                            ' The matching item is declined only when the server confirms, and
                            ' removed from Auto_Decline_List either way. Returning right after
                            ' Remove ends the loop at once, so the enumeration is not advanced
                            ' over the changed list.
                            For Each item In Auto_Decline_List
                                If item.Digital_UID = r.g(0) Then
                                    Decline_This(item)
                                    Auto_Decline_List.Remove(item)
                                    Return
                                End If
                            Next
                        Else
                            For Each item In Auto_Decline_List
                                If item.Digital_UID = r.g(0) Then
                                    Auto_Decline_List.Remove(item)
                                    Return
                                End If
                            Next
                        End If
                    Case 6512
                        ' Same length rules as 6510, but each outcome writes a PADD log. When the
                        ' entry is unknown, r.l(2), r.l(0) and r.l(1) fill the PADD_ID, Loc_ID and
                        ' MA_ID slots that dig supplies in the found case.
                        If r.Results.Length > 51 Then
                            Dim dig As Digital__Detail = get_Digital_Detail(r.g(0))
                            If Not IsNothing(dig) Then

                                PADD.Logs.Record(dig.Customer_Name_and_Address, "RSO", "Request Arrived, Starting Breakdown", dig.PADD_ID, 0, dig.Loc_ID, dig.MA_ID, dig.Digital_UID)
                                ' Passing True here separates this request path from the plain
                                ' fetch in 6510/6518, which passes False.
                                Open_Fetched(dig, r.Results, True)
                            Else
                                PADD.Logs.Record(r.s(1), "RSO", "Request Arrived, Failed to Locate Account", r.l(2), 0, r.l(0), r.l(1), r.g(0))
                            End If
                        ElseIf String.IsNullOrEmpty(r.Results) Then
                            PADD.Logs.Record(r.s(1), "RSO", "Request Failed with No Result", r.l(2), 0, r.l(0), r.l(1), r.g(0))
                        Else
                            PADD.Logs.Record(r.s(1), "RSO", "Request Failed with Error Result", r.l(2), 0, r.l(0), r.l(1), r.g(0))
                        End If

                    Case 6516 'jumpstart

                        ' Uses the Open_Fetched overload that takes the raw results and the UID
                        ' instead of a looked-up entry.
                        Open_Fetched(r.Results, r.g(0))

                    Case 6650

                        ' The refresh menu item is re-enabled once the logs have arrived.
                        RefreshToolStripMenuItem.Enabled = True
                        Show_Logs(r.Results)

                End Select
            ElseIf r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
                Select Case r.header

                    Case 15000 ' PADD hosts
                        PADD.Mgr.Hosts__Decompile(r.Results)
                        cmbPADD_Short_ID.Items.Clear()
                        For Each h In PADD.Mgr.Hosts
                            cmbPADD_Short_ID.Items.Add(h.Pseudo_Name)
                        Next

                    Case 6600
                        ' A result of 800 means success. The cached account is marked Online with
                        ' a UTC time and its gxDA row is updated; any other code is shown to the
                        ' user.
                        If r.Result_to_Long = 800 Then

                            Dim foundit As IDSS.Digital.Account__Detail = RSO.get_Digital_Account(r.g(0))
                            If IsNothing(foundit) Then Return
                            foundit.Status = "Online"
                            foundit.Status_Updated = Now.ToUniversalTime
                            update_Status(foundit.Account_UID, foundit.Status)
                        Else
                            MessageBox.Show("Failed to Log Account in, Code: " & r.Results, "Login Swoop")
                        End If
                    Case 6610
                        ' Same as 6600 but marks the account Offline.
                        If r.Result_to_Long = 800 Then

                            Dim foundit As IDSS.Digital.Account__Detail = RSO.get_Digital_Account(r.g(0))
                            If IsNothing(foundit) Then Return
                            foundit.Status = "Offline"
                            foundit.Status_Updated = Now.ToUniversalTime
                            update_Status(foundit.Account_UID, foundit.Status)
                        Else
                            MessageBox.Show("Failed to Log Account off, Code: " & r.Results, "Logoff Swoop")
                        End If
                    Case 6620, 6621
                        MessageBox.Show(r.Results, "Inspect Token")
                    Case 6625, 6626
                        MessageBox.Show(r.Results, "Inspect Token")
                    Case 6630, 6632
                        ' A space is appended because Clipboard.SetText throws on an empty string,
                        ' so an empty result can still be copied.
                        Clipboard.SetText(r.Results & " ")
                        MessageBox.Show("Clipbarded" & vbNewLine & r.Results)

                    Case 6631
                        ' An empty result means no subscriptions. Otherwise the result is sent
                        ' back as a 6535 request carrying the same UID, and the 6535 reply
                        ' finishes the cleanup.
                        If r.Result_Is_Empty Then MessageBox.Show("No Subs Found") : Return

                        IDSS.WCF_Engine.SendData(6535, IDSS.WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {r.Results}, Nothing, {r.g(0)})

                    Case 6535
                        swoop__Cleanup_Subs__Step2(r.Results, r.s(0), r.g(0))


                    Case 6700
                        Refresh_List__Finished(r.Results)

                    Case 6710
                        ' r.s(0) selects the change: "1" option1 (the "Token" column), "2"
                        ' disable, "3" delete, "4" club loc id, "5" status, with r.s(1) as the new
                        ' value. Case "3" leaves the cached account untouched and only deletes the
                        ' grid row.
                        If r.Result_to_Boolean Then
                            Dim Found As IDSS.Digital.Account__Detail = RSO.get_Digital_Account(r.g(0))
                            If Not IsNothing(Found) Then
                                Select Case r.s(0)
                                    Case "1"
                                        Found.Option1 = r.s(1)
                                    Case "2"
                                        Found.Status = "Disabled"
                                    Case "3"
                                    Case "4"
                                        Found.Club_Loc_ID = r.s(1)
                                    Case "5"
                                        Found.Status = r.s(1)
                                End Select
                            End If

                            ' Only the first row whose UID matches is changed, then the loop
                            ' exits.
                            For Each row As Janus.Windows.GridEX.GridEXRow In gxDA.GetRows
                                If CType(row.Cells("UID").Value, Guid) = r.g(0) Then
                                    Select Case r.s(0)
                                        Case "1"
                                            'op1
                                            row.BeginEdit()
                                            row.Cells("Token").Value = r.s(1)
                                            row.EndEdit()
                                        Case "2"
                                            'disable
                                            row.BeginEdit()
                                            row.Cells("Status").Value = "Disabled"
                                            row.EndEdit()
                                        Case "3"
                                            'delete
                                            row.Delete()
                                        Case "4"
                                            row.BeginEdit()
                                            row.Cells("Club Loc ID").Value = r.s(1)
                                            row.EndEdit()
                                        Case "5"
                                            row.BeginEdit()
                                            row.Cells("Status").Value = r.s(1)
                                            row.EndEdit()

                                    End Select
                                    Exit For
                                End If
                            Next

                        Else
                            MessageBox.Show("Failed to update")
                        End If

                    Case 6720
                        If r.Result_to_Boolean Then
                            Dim X As IDSS.Digital.Account__Detail = RSO.get_Digital_Account(r.g(0))
                            If IsNothing(X) Then Return
                            ' The first reply string is read as a boolean for the status text, and
                            ' the second is the new Client ID. The cached account and its grid row
                            ' get the same values.
                            X.Status = IIf(sBool(r.s(0)), "Online", "Offline")
                            X.Client_ID = r.s(1)
                            For Each row As Janus.Windows.GridEX.GridEXRow In gxDA.GetRows
                                If CType(row.Cells("UID").Value, Guid) = r.g(0) Then
                                    row.BeginEdit()
                                    row.Cells("Status").Value = IIf(sBool(r.s(0)), "Online", "Offline")
                                    row.Cells("Client ID").Value = r.s(1)
                                    row.EndEdit()
                                    Exit For
                                End If
                            Next
                        Else
                            MessageBox.Show("Failed to update record")
                        End If


                    Case 6800 'Option2 Result
                        ' A failed Option2 update gives no message; only success updates the
                        ' account and its row.
                        If r.Result_to_Boolean Then
                            Dim X As IDSS.Digital.Account__Detail = RSO.get_Digital_Account(r.g(0))
                            If IsNothing(X) Then Return
                            X.Option2 = r.s(0)
                            For Each row As Janus.Windows.GridEX.GridEXRow In gxDA.GetRows
                                If CType(row.Cells("UID").Value, Guid) = r.g(0) Then
                                    row.BeginEdit()
                                    row.Cells("Option2").Value = r.s(0)
                                    row.EndEdit()
                                    Exit For
                                End If
                            Next
                        End If
                End Select
            End If


        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Connection__Response__Action", FILE_TAG, True)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the Status cell of the first gxDA row whose UID equals auid. It only touches the grid;
    ''' callers update the cached account object themselves.
    ''' </summary>
    Private Sub update_Status(auid As Guid, Status As String)
        For Each row As Janus.Windows.GridEX.GridEXRow In gxDA.GetRows
            If CType(row.Cells("UID").Value, Guid) = auid Then

                row.BeginEdit()
                row.Cells("Status").Value = Status
                row.EndEdit()
                Exit For
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Re-enables the entries grid, puts the PO on the clipboard and tells the user.
    ''' </summary>
    Private Sub PO_Arrived(PO As String)
        gxEntries.Enabled = True
        Clipboard.SetText(PO)
        MessageBox.Show("PO " & PO & " has been placed on your clipboard.", "Get PO")
    End Sub
End Class
