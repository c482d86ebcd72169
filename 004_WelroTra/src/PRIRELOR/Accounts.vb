' Holds the shared in-memory account list, fills it from a local cache file and a remote sync
' service on a background thread, and writes it back to the cache. Sync__Start clears the list and
' starts Sync__Thread, which loads the cache through Sync__Load_Data to get the last sync stamp
' and waits for master accounts to load. It then requests changes since that stamp page by page;
' Sync__Thread__Process merges each page by Acc_ID and says whether more pages remain.
' Sync__DL__Finished sorts the list, sets Accounts_Loaded and rewrites the cache. The Get_Account
' lookups, Add_Update and Delete lock Acc_List because the sync thread edits it at the same time,
' and Add_Update and Delete also keep acc.Accounts in step.
Imports System.IO
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Accountsx

Namespace PRIRELOR
Public Class Accounts
    ''' <summary>
    ''' Used as the source tag in every log record here and as the owner argument of the progress
    ''' events.
    ''' </summary>
    Public Const FILE_TAG As String = "Accounts"
    ''' <summary>
    ''' Filled only by Setup_Acccounts and read by get_Account_Group, which maps an account's
    ''' Group_UID to a title.
    ''' </summary>
    Private Shared Account_Groups As New List(Of Account_Group__Detail)
    ''' <summary>
    ''' Many members lock on this list object itself, because the sync thread removes and adds
    ''' entries while other callers read it.
    ''' </summary>
    Public Shared Acc_List As New List(Of Account__Detail)
    ''' <summary>
    ''' Account_Type values (as mod_Accounts.Account_Types): User accounts are no commercial
    ''' accounts and stay out of the title lists; User_National are the national accounts.
    ''' </summary>
    Public Enum Account__Types
        User = 1
        User_Local = 2
        User_Common = 3
        User_National = 4
    End Enum
    ''' <summary>
    ''' Set False by Sync__Start and True in Sync__DL__Finished right after sorting, before its
    ''' early exits, so it turns True even when the sync brought no changes or no records.
    ''' </summary>
    Public Shared Accounts_Loaded As Boolean = False
    Public Shared Acc_Titles_All As String()
    Public Shared Acc_Titles_Nat As String()
    ''' <summary>
    ''' Filled by Setup_Accounts__Thread with AddRange, which appends to whatever the collection
    ''' already holds.
    ''' </summary>
    Public Shared Acc_Titles_All__Source As New AutoCompleteStringCollection()

    ''' <summary>
    ''' Single shared form instance; both Open_Accounts overloads create a new one when it is
    ''' Nothing or has been disposed.
    ''' </summary>
    Friend Shared Accounts_Form As frm_Accounts = Nothing

#Region "Events"
    ''' <summary>
    ''' PB_Setup carries the record count from a reply header, PB_Tick the number of records merged
    ''' from one page, and PB_Finished fires only after the cache file has been rewritten.
    ''' </summary>
    Public Shared Event PB_Tick(v As Integer, owner As String)
    Public Shared Event PB_Setup(v As Integer, owner As String)
    Public Shared Event PB_Finished()
#End Region

    ''' <summary>
    ''' Pairs a group Guid with its display title.
    ''' </summary>
    Public Class Account_Group__Detail
        Public UID As Guid
        Public Title As String
        Public Sub New()

        End Sub
        Public Sub New(UID_ As Guid, Title_ As String)
            Me.UID = UID_
            Me.Title = Title_
        End Sub
    End Class

    Public Class Admin
        ''' <summary>
        ''' Runs the same paged pull as Sync__Thread, but with the Create_Set function, no cache
        ''' file and no master account list, then writes per-location files. Each request sends the
        ''' stamp and the list flag joined by "*"; the flag is "TRUE" on the first request and
        ''' "FALSE" after every page that reports more to come.
        ''' </summary>
        Public Shared Sub Create_Set()
            Dim Send_List As String = "TRUE"
            Dim Sync_Attempts As Integer = 0
            Dim Changes_Made As Boolean = False
            Dim Last_Good_Date As New DateTime(1980, 1, 1)
            ' The earliest stamp asks the server for everything; Sync__Thread__Process moves sNext
            ' forward as pages arrive.
            Dim sNext As String = Date_TS.get_SDT(Last_Good_Date)

            ' Cleared first because Sync__Thread__Process merges every page into Acc_List.
            Accounts.Acc_List.Clear()
            Do
                ' Checked on each pass, so a shutdown leaves without writing any location files.
                If WCF_Engine.Shut_Down Then Exit Sub
                Dim sData As String = WCF_Engine.Send_Data__Direct__PHASOUT(WCF_Helper.WCF_Functions.Sync__Accounts__Create_Set, sNext & "*" & Send_List, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
                If String.IsNullOrEmpty(sData) Then
                    Sync_Attempts += 1
                    ' Only empty replies count, and the count is never reset: empty replies 1 to 4
                    ' each sleep one second and retry, and the fifth ends the loop.
                    If Sync_Attempts > 4 Then 'Try 4 Times MAX then move on
                        Loggingx.Logger.Record("Failed to sync locations after 4 attempts", "Accounts Sync", FILE_TAG, True, "")
                        Changes_Made = False
                        Exit Do
                    End If
                    Threading.Thread.Sleep(1000)
                Else
                    ' True means the last page was merged; False sends another request with the
                    ' flag set to "FALSE".
                    If Accounts.Sync__Thread__Process(sData, sNext, Changes_Made, Last_Good_Date) Then
                        Exit Do
                    Else
                        Send_List = "FALSE"
                    End If
                End If
            Loop

            Sync__Create_Locations()
        End Sub

        ''' <summary>
        ''' Empties the LData folder under Paths.Root and opens it in the shell. It writes an LDate
        ''' file, then one file per location named "L" plus its Loc_ID, holding the v5 text of every
        ''' account whose Loc_ID equals that location, one account per line.
        ''' </summary>
        Public Shared Sub Sync__Create_Locations()
            Dim sFolder As String = Paths.Root & "LData\"
            If Not Directory.Exists(sFolder) Then
                Directory.CreateDirectory(sFolder)
            End If
            Process.Start(sFolder)

            Dim sFile, sData As String
            ' Every file in the folder is deleted, so a location no longer in Loc_List leaves no
            ' file behind; subfolders are not touched.
            For Each f In Directory.GetFiles(sFolder)
                IO.File.Delete(f)
            Next

            ' Same header shape as the first line of the cache written by Sync__DL__Finished: a
            ' stamp followed by "*", here the current UTC time.
            IO.File.WriteAllText(sFolder & "LDate", Date_TS.get_SDT(Now.ToUniversalTime) & "*")

            For Each loc As IDSS.Location.Location__Detail In Location.Locations.Loc_List()
                sFile = sFolder & "L" & loc.Loc_ID.ToString
                sData = ""
                For Each a In Accounts.Acc_List
                    ' Matching is on the account's own Loc_ID, not is_In_Loc, so an account shared
                    ' to other locations lands only in its own location's file.
                    If a.Loc_ID = loc.Loc_ID Then
                        sData = sData & a.Compile_v5 & vbCrLf
                    End If
                Next
                ' A location with no matching accounts still gets a file, and it is empty.
                IO.File.WriteAllText(sFile, sData)
            Next

            MessageBox.Show("Done")
        End Sub
    End Class

    Friend Shared Sub Open_Accounts()
        If IsNothing(Accounts_Form) Then
            Accounts_Form = New frm_Accounts

        ElseIf Accounts_Form.IsDisposed Then
            Accounts_Form = New frm_Accounts

        End If

        If Accounts_Form.WindowState = FormWindowState.Minimized Then
            Accounts_Form.WindowState = FormWindowState.Normal

        End If
        Accounts_Form.Show()
        Accounts_Form.BringToFront()
    End Sub

    ''' <summary>
    ''' Same reuse logic as the overload above, then asks the form to open the given account at the
    ''' given location once it is shown.
    ''' </summary>
    Friend Shared Sub Open_Accounts(targetAccount As String, targetLoc As Long)
        If IsNothing(Accounts_Form) Then
            Accounts_Form = New frm_Accounts

        ElseIf Accounts_Form.IsDisposed Then
            Accounts_Form = New frm_Accounts

        End If

        If Accounts_Form.WindowState = FormWindowState.Minimized Then
            Accounts_Form.WindowState = FormWindowState.Normal

        End If
        Accounts_Form.Show()
        Accounts_Form.BringToFront()
        Accounts_Form.Open_Account(targetAccount, targetLoc)
    End Sub


    ''' <summary>
    ''' Adds the group entry on every call. It then builds the title arrays on a new thread from
    ''' whatever Acc_List holds when that thread runs, without waiting for Accounts_Loaded.
    ''' </summary>
    Friend Shared Sub Setup_Acccounts()
        'Setup Groups
        Account_Groups.Add(New Account_Group__Detail(Account__Groups.Account_Group__LanneRo, "LanneRo"))

        Dim n As New System.Threading.Thread(AddressOf Setup_Accounts__Thread)
        n.Start()
    End Sub
    ''' <summary>
    ''' Builds distinct name lists, skipping User accounts. Example: "Alpha" as User_Local, "Alpha"
    ''' as User_National and "Beta" as User give All = {"Alpha"} and Nat = {"Alpha"}. List.Contains
    ''' compares names case-sensitively. Acc_List is walked without its lock.
    ''' </summary>
    Private Shared Sub Setup_Accounts__Thread()
        Dim lstTitles As New List(Of String)
        Dim lstTitlesNat As New List(Of String)
        For Each a In Acc_List
            If a.Account_Type <> Account__Types.User Then
                If Not lstTitles.Contains(a.Account_Name) Then
                    lstTitles.Add(a.Account_Name)
                End If

                If a.Account_Type = Account__Types.User_National AndAlso Not lstTitlesNat.Contains(a.Account_Name) Then
                    lstTitlesNat.Add(a.Account_Name)
                End If
            End If
        Next

        Acc_Titles_All = lstTitles.ToArray
        Acc_Titles_Nat = lstTitlesNat.ToArray
        Acc_Titles_All__Source.AddRange(lstTitles.ToArray)
    End Sub


    ''' <summary>
    ''' Compares the edited account with the original field by field and joins one Title_This
    ''' fragment per difference; an empty string comes back when nothing differs. Some fields, such
    ''' as Auth_Adj, Locs_Vis, Req_Images, Logins and Pay__Notes, only report that they changed, not
    ''' their new value. Group_UID and Account_Notes are each compared twice, so a change to either
    ''' appears twice in the result.
    ''' </summary>
    Friend Shared Function Get_Changes(ByRef a1 As Account__Detail, ByRef aOrg As Account__Detail) As String
        'Checks for changes, returns a string that contains a list of items that changed, good for logging
        Dim s As String = ""
        ' IIf turns the flag into readable text instead of logging a raw Boolean; the same is done
        ' for EcommDiscount_Hidden below.
        If a1.Non_Billable_Account <> aOrg.Non_Billable_Account Then s &= Loggingx.Logger.Title_This("Billable Account", IIf(a1.Non_Billable_Account, "Not Billable", "Billable"))
        If a1.Account_Active <> aOrg.Account_Active Then s &= Loggingx.Logger.Title_This("Account Activated", a1.Account_Active)
        If a1.Account_Name <> aOrg.Account_Name Then s &= Loggingx.Logger.Title_This("Account Name", a1.Account_Name)
        If a1.Digital_Visibility <> aOrg.Digital_Visibility Then s &= Loggingx.Logger.Title_This("Digital Visibility", a1.Digital_Visibility.ToString)
        If a1.Account_Type <> aOrg.Account_Type Then s &= Loggingx.Logger.Title_This("Account Type", a1.Account_Type)
        If a1.Account_Notes <> aOrg.Account_Notes Then s &= Loggingx.Logger.Title_This("Notes", a1.Account_Notes)
        If a1.Init <> aOrg.Init Then s &= Loggingx.Logger.Title_This("Initials", a1.Init)
        If a1.Contact_Name <> aOrg.Contact_Name Then s &= Loggingx.Logger.Title_This("Contact Name", a1.Contact_Name)
        If a1.Contact_Number <> aOrg.Contact_Number Then s &= Loggingx.Logger.Title_This("Contact Number", a1.Contact_Number)
        If a1.Address <> aOrg.Address Then s &= Loggingx.Logger.Title_This("Contact Address", a1.Address)
        If a1.Business <> aOrg.Business Then s &= Loggingx.Logger.Title_This("Contact Business", a1.Business)
        If a1.Business_CB <> aOrg.Business_CB Then s &= Loggingx.Logger.Title_This("Contact Business Callback", a1.Business_CB)
        If a1.Charge_Going_Rate <> aOrg.Charge_Going_Rate Then s &= Loggingx.Logger.Title_This("Charge Going Rate", a1.Charge_Going_Rate)
        If a1.Shopper_Calls <> aOrg.Shopper_Calls Then s &= Loggingx.Logger.Title_This("Shopper Calls", a1.Shopper_Calls)
        If a1.Accept_LS <> aOrg.Accept_LS Then s &= Loggingx.Logger.Title_This("Accept Locksmith", a1.Accept_LS)
        If a1.Accept_Pick <> aOrg.Accept_Pick Then s &= Loggingx.Logger.Title_This("Accept Pick", a1.Accept_Pick)
        If a1.COD <> aOrg.COD Then s &= Loggingx.Logger.Title_This("COD", a1.COD)
        If a1.IsRC <> aOrg.IsRC Then s &= Loggingx.Logger.Title_This("Disable closeout with price", a1.IsRC)
        If a1.Gas_Delivery <> aOrg.Gas_Delivery Then s &= Loggingx.Logger.Title_This("Gas Delivery Option", a1.Gas_Delivery)
        If a1.Gas_Collect <> aOrg.Gas_Collect Then s &= Loggingx.Logger.Title_This("Gas Delivery Covered For", a1.Gas_Collect)
        If a1.Charge_Air <> aOrg.Charge_Air Then s &= Loggingx.Logger.Title_This("Service Price Air", a1.Charge_Air)
        If a1.Charge_Battery <> aOrg.Charge_Battery Then s &= Loggingx.Logger.Title_This("Service Price Battery", a1.Charge_Battery)
        If a1.Charge_CDU <> aOrg.Charge_CDU Then s &= Loggingx.Logger.Title_This("Service Price CDU", a1.Charge_CDU)
        If a1.Charge_Gas <> aOrg.Charge_Gas Then s &= Loggingx.Logger.Title_This("Service Price Gas", a1.Charge_Gas)
        If a1.Charge_JS <> aOrg.Charge_JS Then s &= Loggingx.Logger.Title_This("Service Price Jump Start", a1.Charge_JS)
        If a1.Charge_LockPick <> aOrg.Charge_LockPick Then s &= Loggingx.Logger.Title_This("Service Price Lockpick", a1.Charge_LockPick)
        If a1.Charge_Tire <> aOrg.Charge_Tire Then s &= Loggingx.Logger.Title_This("Service Price Tire", a1.Charge_Tire)
        If a1.Charge_GOA <> aOrg.Charge_GOA Then s &= Loggingx.Logger.Title_This("Service Price GOA", a1.Charge_GOA)
        If a1.Charge_Discount <> aOrg.Charge_Discount Then s &= Loggingx.Logger.Title_This("Service Price Discount", a1.Charge_Discount)

        If a1.ETA_TC1 <> aOrg.ETA_TC1 Then s &= Loggingx.Logger.Title_This("ETA TC1", a1.ETA_TC1)
        If a1.ETA_TC2 <> aOrg.ETA_TC2 Then s &= Loggingx.Logger.Title_This("ETA TC2", a1.ETA_TC2)
        If a1.ETA_TC3 <> aOrg.ETA_TC3 Then s &= Loggingx.Logger.Title_This("ETA TC3", a1.ETA_TC3)
        If a1.ETA_TC4 <> aOrg.ETA_TC4 Then s &= Loggingx.Logger.Title_This("ETA TC4", a1.ETA_TC4)
        If a1.ETA_TC5 <> aOrg.ETA_TC5 Then s &= Loggingx.Logger.Title_This("ETA TC5", a1.ETA_TC5)


        If a1.EcommDiscount <> aOrg.EcommDiscount Then s &= Loggingx.Logger.Title_This("Ecomm Price Adj", a1.EcommDiscount)
        If a1.EcommDiscount_Hidden <> aOrg.EcommDiscount_Hidden Then s &= Loggingx.Logger.Title_This("Ecomm Price Adj Hidden", IIf(a1.EcommDiscount_Hidden, "Hidden", "Not Hidden"))
        If a1.EcommDiscount_Reason <> aOrg.EcommDiscount_Reason Then s &= Loggingx.Logger.Title_This("Ecomm Price Adj Lineitem", a1.EcommDiscount_Reason)

        If a1.Auth_Adj <> aOrg.Auth_Adj Then s &= Loggingx.Logger.Title_This("Authorized Adjustments")

        If a1.Requirements <> aOrg.Requirements Then s &= Loggingx.Logger.Title_This("Requirements", a1.Requirements)
        If a1.Locs_Vis <> aOrg.Locs_Vis Then s &= Loggingx.Logger.Title_This("Shared To Locations")
        If a1.Sites__Dispatch_Allowed <> aOrg.Sites__Dispatch_Allowed Then s &= Loggingx.Logger.Title_This("Dispatch Allowed to Add Sites", a1.Sites__Dispatch_Allowed)
        If a1.Req_Images <> aOrg.Req_Images Then s &= Loggingx.Logger.Title_This("Image Requests")
        If a1.Group_UID <> aOrg.Group_UID Then s &= Loggingx.Logger.Title_This("Group Link")

        If a1.Pay__Options <> aOrg.Pay__Options Then s &= Loggingx.Logger.Title_This("Pay Collections:  Changed who pays", a1.getPay_Option)
        If a1.Charged__LineItem <> aOrg.Charged__LineItem Then s &= Loggingx.Logger.Title_This("Pay Collections:  Pay Lineitem", a1.Charged__LineItem)
        If a1.Pay__Dispatcher_Decides <> aOrg.Pay__Dispatcher_Decides Then s &= Loggingx.Logger.Title_This("Pay Collections: Disaptcher decides who pays", a1.Pay__Dispatcher_Decides)
        If a1.Pay__Tech_Confirm <> aOrg.Pay__Tech_Confirm Then s &= Loggingx.Logger.Title_This("Pay Collections: Tech Confirms", a1.Pay__Tech_Confirm)
        If a1.Pay__Notes <> aOrg.Pay__Notes Then s &= Loggingx.Logger.Title_This("Pay Collections:  Notes")

        If a1.Group_UID <> aOrg.Group_UID Then s &= Loggingx.Logger.Title_This("Group Link")
        If a1.Auto_Populate_Billing_Email <> aOrg.Auto_Populate_Billing_Email Then s &= Loggingx.Logger.Title_This("Auto Populte Billing Email", a1.Auto_Populate_Billing_Email)
        If a1.Billing__Email_Address <> aOrg.Billing__Email_Address Then s &= Loggingx.Logger.Title_This("Billing Email Address", a1.Billing__Email_Address)
        If a1.Send_Price <> aOrg.Send_Price Then s &= Loggingx.Logger.Title_This("Send Out Price", a1.Send_Price)

        If a1.Logins <> aOrg.Logins Then s &= Loggingx.Logger.Title_This("Login Accounts")

        If a1.Account_Notes <> aOrg.Account_Notes Then s &= Loggingx.Logger.Title_This("Account Notes") '- Saved for each version of older systems
        Return s.Trim
    End Function
    ''' <summary>
    ''' Uses is_In_Loc, so accounts shared to the location are included. The returned list is new,
    ''' but it holds the same account objects, and Acc_List is read without its lock.
    ''' </summary>
    Friend Shared Function get_Account_List(loc_ID As Long) As List(Of Account__Detail)
        Dim lst As New List(Of Account__Detail)
        For Each item In Accounts.Acc_List
            If item.is_In_Loc(loc_ID) Then lst.Add(item)
        Next
        Return lst
    End Function

#Region "Sync"
    ''' <summary>
    ''' Clearing here means readers see an empty list, with Accounts_Loaded False, until the cache
    ''' and server pages have been merged back in.
    ''' </summary>
    Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
        Accounts_Loaded = False

        Acc_List.Clear()
        Dim p As New System.Threading.Thread(AddressOf Sync__Thread)
        p.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
        ' da5.dat is the cache that Sync__Load_Data reads and Sync__DL__Finished rewrites.
        Dim f As String = Paths.User & "da5.dat"
        Dim fOrg As String = Paths.User & "da_x.dat"

        ' An existing cache is kept unless Ignore_Load is set, in which case it is deleted and
        ' downloaded fresh; a missing cache is always downloaded.
        If IO.File.Exists(f) Then
            If h.Ignore_Load Then
                Try
                    IO.File.Delete(f)
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Sync__Thread - delete old", FILE_TAG, True)
                End Try
                Cloud_Storage.Download_File(f)
            End If
        Else
            Cloud_Storage.Download_File(f)
        End If

        'Setup Last Sync Date - Earliest Possible or Orginal Date Set
        Dim sNext As String = Date_TS.get_SDT(New DateTime(1980, 1, 1))
        If IO.File.Exists(fOrg) Then
            If String.IsNullOrEmpty(IO.File.ReadAllText(fOrg)) Then Date_TS.get_SDT(New DateTime(1980, 1, 1))
        Else
            Date_TS.get_SDT(New DateTime(1980, 1, 1))
        End If

        'Get Last Sync From File
        If IO.File.Exists(f) Then sNext = Sync__Load_Data(f)

        Dim sData As String = ""

        'Wait for Master Accounts to finish loading
        Do Until Master_Account.MA_Mgr.Master_Accounts_Loaded
            DoEvents()
            Threading.Thread.Sleep(100)
        Loop

        'Get Changes
        Dim Send_List As String = "TRUE"
        Dim Sync_Attempts As Integer = 0
        Dim Changes_Made As Boolean = False
        Dim Last_Good_Date As DateTime = Date_TS.set_SDT(sNext)

        Dim Master_Accounts As New List(Of Long)
        For Each MA In Master_Account.MA_Mgr.Master_Accounts
            Master_Accounts.Add(MA.AutoNum)
        Next

        ' Same retry and paging rules as Admin.Create_Set: the fifth empty reply ends the loop,
        ' and each page that signals more flips the flag to "FALSE".
        Do
            If WCF_Engine.Shut_Down Then Exit Sub
            sData = WCF_Engine.SendData__Direct(WCF_Helper.WCF_Functions.Sync__Accounts, WCF_Engine.Sections.Location_Settings, 0, {sNext & "*" & Send_List}, Master_Accounts.ToArray, Nothing)
            If String.IsNullOrEmpty(sData) Then
                Sync_Attempts += 1
                If Sync_Attempts > 4 Then 'Try 4 Times MAX then move on
                    Loggingx.Logger.Record("Failed to sync locations after 4 attempts", "Accounts Sync", FILE_TAG, True, "")
                    Changes_Made = False
                    Exit Do
                End If
                Threading.Thread.Sleep(1000)
            Else
                If Sync__Thread__Process(sData, sNext, Changes_Made, Last_Good_Date) Then
                    Exit Do
                Else
                    Send_List = "FALSE"
                End If
            End If
        Loop

        Sync__DL__Finished(f, Paths.User, sNext, Changes_Made)
    End Sub
    ''' <summary>
    ''' Reads three "*"-separated header fields from the reply: the page size, the total record
    ''' count and a server stamp. Then it decodes records until the data is used up. It returns True
    ''' when there is nothing more to fetch and False when another page should be requested.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As DateTime) As Boolean
        Dim Repeat As Integer = mod_General.sInt(mod_General.Cut(data, "*"))
        Dim Count As Long = mod_General.Cut(data, "*")
        Dim n As String = mod_General.Cut(data, "*")
        Dim nGDate = Date_TS.set_SDT(n)
        ' The stamp only moves forward; an older server stamp leaves both sNext and Last_Good_Date
        ' as they were.
        If nGDate >= Last_Good_Date Then
            Last_Good_Date = nGDate
            sNext = n
        End If

        If Count > 0 Then RaiseEvent PB_Setup(Count, FILE_TAG)

        ' A reply with only a header means no changes: True ends the paging loop and Changes_Made
        ' is left untouched.
        If String.IsNullOrEmpty(data) Then
            RaiseEvent PB_Tick(0, FILE_TAG)
            Return True
        Else
            'Process Data
            Changes_Made = True
            Dim Tick As Integer = 0
            ' Each pass decodes one record from the front of data, replaces any entry with the
            ' same Acc_ID, and re-adds it unless its notes read "DELETED", so a deleted record
            ' just drops out. Exit For follows the Remove, so enumeration does not go on over the
            ' changed list.
            Do Until String.IsNullOrEmpty(data)
                Dim nData As New Account__Detail

                nData.DeCompile_v5(data)
                SyncLock Acc_List
                    For Each item In Acc_List
                        If item.Acc_ID = nData.Acc_ID Then
                            Acc_List.Remove(item)
                            Exit For
                        End If
                    Next

                    If nData.Account_Notes <> "DELETED" Then Acc_List.Add(nData)
                End SyncLock
                Tick += 1
            Loop

            RaiseEvent PB_Tick(Tick, FILE_TAG) 'Tick

            ' A short page is the last one. Example: with Repeat 500, a page of 500 records
            ' returns False and another request follows; a page of 120 returns True.
            If Tick < Repeat Then 'Check for End
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Resets the account manager, sorts Acc_List by Account_Name and marks the accounts as loaded.
    ''' The cache is rewritten only when the sync brought changes and the list is not empty. The
    ''' cache header is the last stamp plus "*", followed by one v5 record per line.
    ''' </summary>
    Private Shared Sub Sync__DL__Finished(sFile As String, sFolder As String, sLast As String, Changes_Made As Boolean)
        acc = New Account_Manager 'Reset Acc Manager

        SyncLock Acc_List
            Acc_List.Sort(Function(x, y) x.Account_Name.CompareTo(y.Account_Name))
        End SyncLock
        Accounts_Loaded = True

        If Not Changes_Made Then
            Loggingx.Logger.Record("Location Up to date - No Changes: " & Acc_List.Count.ToString, "Accounts Sync", FILE_TAG, True, "")
            Exit Sub
        End If

        If Acc_List.Count = 0 Then
            Loggingx.Logger.Record("Location Sync Fail, no records", "Accounts Sync", FILE_TAG, True, "")
            Exit Sub
        End If

        ' The old cache is deleted first, and any failure to delete is ignored; StreamWriter would
        ' overwrite it anyway.
        Try
            If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
        Catch ex As Exception
        End Try

        DoEvents()
        System.Threading.Thread.Sleep(2000)
        DoEvents()

        Try
            If Not Directory.Exists(sFolder) Then
                Directory.CreateDirectory(sFolder)
            End If

            Using sw As StreamWriter = New StreamWriter(sFile)
                sw.WriteLine(sLast & "*")

                ' Acc_List is read without its lock while writing.
                For Each acct In Acc_List
                    sw.WriteLine(acct.Compile_v5)
                Next

                sw.Close()
            End Using
        Catch ex As Exception
            Loggingx.Logger.Record(ex.Message, "Accounts Sync", FILE_TAG, True, "")
        End Try

        Loggingx.Logger.Record("Accounts Sync Completed: " & Acc_List.Count.ToString, "Accounts Sync", FILE_TAG, True, "")
        ' Reached only on the full path; the no-change and empty-list exits above return without
        ' raising it.
        RaiseEvent PB_Finished() 'Finished
    End Sub
    ''' <summary>
    ''' Reads the cache header, returns "" without loading anything when the header stamp is earlier
    ''' than 1950, and otherwise returns that stamp.
    ''' </summary>
    Private Shared Function Sync__Load_Data(sFile As String) As String
        'Here we load the initial file. Once completed, the file is deleted and the data stored in memory will refill the file
        Using sr As StreamReader = New StreamReader(sFile)
            Dim d = sr.ReadLine
            Dim sNext As String = Cut(d, "*")
            If Date_TS.set_SDT(sNext).Year < 1950 Then Return ""

            Do Until sr.EndOfStream
                ' Lines are joined with no separator, so a record may span lines. Records are
                ' pulled off the buffer while it still contains the marker string, and any left
                ' after the last line are drained below. Records with an empty Account_Name are
                ' dropped.
                d &= sr.ReadLine
                Do While d.Contains("juAfj4")
                    Dim Acc_ As New Account__Detail
                    Acc_.DeCompile_v5(d)
                    SyncLock Acc_List
                        If Not String.IsNullOrEmpty(Acc_.Account_Name) Then Acc_List.Add(Acc_)
                    End SyncLock
                Loop
            Loop

            Do While d.Contains("juAfj4")
                Dim Acc_ As New Account__Detail
                Acc_.DeCompile_v5(d)
                SyncLock Acc_List
                    If Not String.IsNullOrEmpty(Acc_.Account_Name) Then Acc_List.Add(Acc_)
                End SyncLock
            Loop
            sr.Close()

            Return sNext
        End Using
    End Function
#End Region


    ''' <summary>
    ''' Name match is case-insensitive through ToUpper and must also pass is_In_Loc; the first hit
    ''' in list order wins. Returning inside SyncLock still releases the lock.
    ''' </summary>
    Friend Shared Function Get_Account(loc_ID As Long, rCName As String) As Account__Detail
        SyncLock Acc_List
            rCName = rCName.ToUpper
            For Each item In Acc_List
                If item.Account_Name.ToUpper = rCName AndAlso item.is_In_Loc(loc_ID) Then
                    Return item
                End If
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' First entry with this Acc_ID, or Nothing.
    ''' </summary>
    Friend Shared Function Get_Account(acc_id As Long) As Account__Detail
        SyncLock Acc_List
            For Each item In Acc_List
                If item.Acc_ID = acc_id Then
                    Return item
                End If
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' An empty Guid returns "" at once; an unknown group also gives "". Account_Groups is read
    ''' without a lock.
    ''' </summary>
    Friend Shared Function get_Account_Group(group_UID As Guid) As String
        If group_UID = Nothing Then Return ""
        For Each g In Account_Groups
            If g.UID = group_UID Then Return g.Title
        Next
        Return ""
    End Function
    ''' <summary>
    ''' First account visible in the location whose Group_UID matches; an empty Guid returns
    ''' Nothing.
    ''' </summary>
    Friend Shared Function get_Account_By_Group(groupUID As Guid, Loc_ID As Long) As Account__Detail
        If groupUID = Nothing Then Return Nothing
        SyncLock Acc_List
            For Each item In Acc_List
                If item.is_In_Loc(Loc_ID) AndAlso item.Group_UID = groupUID Then Return item
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' Lookup by UID, the key Add_Update matches on; an empty Guid returns Nothing.
    ''' </summary>
    Friend Shared Function Get_Account(acc_uid As Guid) As Account__Detail
        If acc_uid = Nothing Then Return Nothing
        SyncLock Acc_List
            For Each item In Acc_List
                If item.UID = acc_uid Then Return item
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' Matches Group_UID across all locations and returns the first account found.
    ''' </summary>
    Friend Shared Function get_Account__byGroup_UID(acc_uid As Guid) As Account__Detail
        If acc_uid = Nothing Then Return Nothing
        SyncLock Acc_List
            For Each item In Acc_List
                If item.Group_UID = acc_uid Then Return item
            Next
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes the first entry with this Acc_ID from Acc_List under its lock, then from
    ''' acc.Accounts without a lock. The cache file keeps the account until it is next rewritten.
    ''' </summary>
    Friend Shared Sub Delete(acc_id As Long)
        SyncLock Acc_List
            For Each item In Acc_List
                If item.Acc_ID = acc_id Then
                    Acc_List.Remove(item)
                    Exit For
                End If
            Next
        End SyncLock
        For Each item In mod_Accounts.Acc.Accounts
            If item.Acc_ID = acc_id Then
                mod_Accounts.Acc.Accounts.Remove(item)
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' Parses s1 as JSON or v5 text, then updates or adds in Acc_List by UID, while acc.Accounts
    ''' below is matched by Acc_ID. A non-empty Group_UID is passed to check_Account_Groups in both
    ''' cases. The Acc_List entry is returned.
    ''' </summary>
    Friend Shared Function Add_Update(s1 As String, isJSON As Boolean) As Account__Detail
        Dim dest As New Account__Detail
        If isJSON Then
            dest = JsonConvert.DeserializeObject(Of Account__Detail)(s1)
        Else
            dest.DeCompile_v5(s1.ToString)
        End If

        Dim n2 As Account__Detail = Nothing
        SyncLock Acc_List
            For Each p In Acc_List
                If p.UID = dest.UID Then
                    ' For JSON the entry is replaced at its index by a newly parsed object; for v5
                    ' the existing object is decoded over in place, so references held elsewhere
                    ' see the new values. GoTo then leaves the loop before it can walk on over the
                    ' changed list.
                    Dim pos As Integer = Acc_List.IndexOf(p)
                    If isJSON Then
                        p = JsonConvert.DeserializeObject(Of Account__Detail)(s1)
                        Acc_List(pos) = p
                    Else
                        p.DeCompile_v5(s1.ToString)
                    End If

                    n2 = p
                    If n2.Group_UID <> Nothing Then Location.Locations.check_Account_Groups(n2.Group_UID)
                    GoTo SkipAdd
                End If
            Next
            Acc_List.Add(dest)
            n2 = dest

            If n2.Group_UID <> Nothing Then Location.Locations.check_Account_Groups(n2.Group_UID)
SkipAdd:
        End SyncLock

        ' The second list is matched by Acc_ID. Its entry is read from v5 text: s1, or n2's v5
        ' text when JSON came in (a new entry there is always built from n2's v5 text).
        For Each n In acc.Accounts
            If n.Acc_ID = dest.Acc_ID Then
                n.DeCompile_v5(If(isJSON, n2.Compile_v5, s1.ToString))
                Return n2
            End If
        Next

        Dim s As New strucAccounts
        s.DeCompile_v5(n2.Compile_v5)
        acc.Accounts.Add(s)
        Return n2
    End Function


End Class
End Namespace
