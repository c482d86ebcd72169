' Keeps the program's shared in-memory list of location records and syncs it with the server on a
' background thread. Sync__Start clears the list and starts Sync__Thread. That thread refills the
' list from a local cache file, then pages through server responses with Sync__Thread__Process. It
' finishes with Sync__DL__Finished, which sorts the list, rebuilds Locs.Location, Locs.Locations
' and Live_BB, and rewrites the cache. Lookup functions scan the same list while holding a lock on
' it. Get_Changes turns the differences between an edited record and its original into one log
' string, and Open_Locations reuses a single shared form.
Imports WelroTra.PRIRELOR.Accountsx
Namespace PRIRELOR.Location
Public Class Locations
    Public Class Discount__Detail
        Public Title As String
        Public Amount As String
        Public Used As Boolean
    End Class
    ''' <summary>
    ''' Passed as the owner argument of PB_Setup and PB_Tick and as the source tag on every log
    ''' record written here, so listeners can tell this sync's progress apart from others.
    ''' </summary>
    Public Const FILE_TAG As String = "Locations"
    ''' <summary>
    ''' Raised once per processed server batch with the number of records parsed from that batch, or
    ''' 0 when the batch carried no records.
    ''' </summary>
    Public Shared Event PB_Tick(v As Integer, owner As String)
    ''' <summary>
    ''' Raised with the server's reported maximum for the progress bar, and only when that value is
    ''' above zero.
    ''' </summary>
    Public Shared Event PB_Setup(v As Integer, owner As String)
    ''' <summary>
    ''' Single shared form instance; Open_Locations creates it on first use and again only after it
    ''' has been disposed.
    ''' </summary>
    Friend Shared Location_Form As frm_LocationN = Nothing
    Public Const Fantasy_Land_Loc_ID As Long = 201002101605558713
    Public Const SFA_Loc_ID As Long = 201002101611137548


    ''' <summary>
    ''' The lock here covers only fetching the reference. Every method in this class wraps its own
    ''' iteration or change in SyncLock Loc_List(), so other callers should do the same.
    ''' </summary>
    Friend Shared Function Loc_List() As List(Of Location__Detail)
        SyncLock Loc_Listx
            Return Loc_Listx
        End SyncLock
    End Function
    ''' <summary>
    ''' Holds at most one Location__Detail per Loc_ID; every insert first removes any entry with the
    ''' same Loc_ID.
    ''' </summary>
    Private Shared Loc_Listx As New List(Of Location__Detail)
    ''' <summary>
    ''' Distinct Loc_IDs of accounts in the LanneRo group, rebuilt by check_Account_Groups and
    ''' handed out by reference from get__Loc_ID_List_by_Account_Group.
    ''' </summary>
    Private Shared LanneRo_Locations As New List(Of Long)

    Friend Shared Sub Report_to_Old(selected As Location__Detail)

    End Sub
    ''' <summary>
    ''' Set False by Sync__Start when the list is cleared, and True only after Sync__DL__Finished
    ''' has rebuilt the Locs structures, whether or not anything changed.
    ''' </summary>
    Public Shared Location_Loaded As Boolean = False

    ''' <summary>
    ''' Applies one encoded record to three stores that must stay in agreement: the Location__Detail
    ''' found by Loc_ID, then the entry with the same ID_Num in the Locs.Location array and in the
    ''' Locs.Locations list. Empty data or an unknown loc_id changes nothing.
    ''' </summary>
    Friend Shared Sub Update_Location(data As String, loc_id As Long)
        If Not String.IsNullOrEmpty(data) Then
            Dim x As Location__Detail = Get_Location(loc_id)
            If Not IsNothing(x) Then
                x.Decompile_v5(data.ToString)
                ' Slot 0 of Locs.Location is a blank placeholder, but scanning from 0 is harmless
                ' because the match is made on ID_Num.
                For i = 0 To Locs.Location.GetUpperBound(0)
                    If Locs.Location(i).ID_Num = x.ID_Num Then
                        Locs.Location(i).Decompile_v5(data.ToString)
                        Exit For
                    End If
                Next
                For j = 0 To Locs.Locations.Count - 1
                    Dim lc = Locs.Locations(j)
                    If lc.ID_Num = x.ID_Num Then
                        lc.Decompile_v5(data.ToString)
                        ' The decoded copy is assigned back because, if strucLocation is a
                        ' structure, the list indexer returns a copy and decoding lc alone would
                        ' leave the list unchanged.
                        Locs.Locations(j) = lc
                        Exit For
                    End If
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the LanneRo group is tracked; any other Guid leaves the list unchanged. The list is
    ''' rebuilt from scratch and holds each Loc_ID once.
    ''' </summary>
    Friend Shared Sub check_Account_Groups(Group_DI As Guid)
        If Group_DI = Account__Groups.Account_Group__LanneRo Then
            SyncLock LanneRo_Locations
                LanneRo_Locations.Clear()
                ' The Contains check comes first, so a Loc_ID already collected is skipped without
                ' looking at the account's group.
                For Each xi In Accounts.Acc_List
                    If Not LanneRo_Locations.Contains(xi.Loc_ID) Then
                        If xi.Group_UID = Group_DI Then
                            LanneRo_Locations.Add(xi.Loc_ID)
                        End If
                    End If
                Next
            End SyncLock
        End If

    End Sub
    ''' <summary>
    ''' An existing, undisposed form is reused, and a minimized one is restored before Show and
    ''' BringToFront. A loc_id of 0, the default, just brings the form forward without opening a
    ''' record.
    ''' </summary>
    Friend Shared Sub Open_Locations(Optional loc_id As Long = 0)
        If IsNothing(Location_Form) Then
            Location_Form = New frm_LocationN
        ElseIf Location_Form.IsDisposed Then
            Location_Form = New frm_LocationN
        End If
        If Location_Form.WindowState = FormWindowState.Minimized Then
            Location_Form.WindowState = FormWindowState.Normal
        End If

        Location_Form.Show()
        Location_Form.BringToFront()
        If loc_id > 0 Then Location_Form.Open_Location(loc_id)
    End Sub

    ''' <summary>
    ''' Same form handling as the other overload. After the optional record is opened, Select_Tab
    ''' always runs, so the tab is switched even when loc_id is 0.
    ''' </summary>
    Friend Shared Sub Open_Locations(loc_id As Long, Target_Section As Integer)
        If IsNothing(Location_Form) Then
            Location_Form = New frm_LocationN
        ElseIf Location_Form.IsDisposed Then
            Location_Form = New frm_LocationN
        End If
        If Location_Form.WindowState = FormWindowState.Minimized Then
            Location_Form.WindowState = FormWindowState.Normal
        End If

        Location_Form.Show()
        Location_Form.BringToFront()
        If loc_id > 0 Then Location_Form.Open_Location(loc_id)
        Location_Form.Select_Tab(Target_Section)
    End Sub

    ''' <summary>
    ''' Matches on Loc_ID. A Long of 0 returns Nothing without scanning. An Integer argument also
    ''' binds here rather than to the Single overload, since Long widens to Single.
    ''' </summary>
    Friend Shared Function Get_Location(loc_id As Long) As Location__Detail
        If loc_id = 0 Then Return Nothing
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.Loc_ID = loc_id Then Return xi
            Next
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches on ID_Num rather than Loc_ID, and only a Single argument reaches this overload. Zero
    ''' returns Nothing at once.
    ''' </summary>
    Friend Shared Function Get_Location(oldloc_id As Single) As Location__Detail
        If oldloc_id = 0 Then Return Nothing
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.ID_Num = oldloc_id Then Return xi
            Next
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Exact, case-sensitive comparison against Loc_Name__Full; null or empty input returns
    ''' Nothing.
    ''' </summary>
    Friend Shared Function Get_Location__By_FullName(name As String) As Location__Detail
        If String.IsNullOrEmpty(name) Then Return Nothing
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.Loc_Name__Full = name Then Return xi
            Next
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches on Loc_Name, the shorter name, unlike Get_Location__By_FullName. Null or empty input
    ''' returns Nothing.
    ''' </summary>
    Friend Shared Function Get_Location(oldreg_locname As String) As Location__Detail
        If String.IsNullOrEmpty(oldreg_locname) Then Return Nothing
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.Loc_Name = oldreg_locname Then Return xi
            Next
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a fresh array in current list order, which is by full name once Sync__DL__Finished
    ''' has sorted it. Changing the array does not touch the list.
    ''' </summary>
    Friend Shared Function get__Loc_ID_List() As Long()
        Dim n As New List(Of Long)
        SyncLock Loc_List()
            For Each xi In Loc_List()
                n.Add(xi.Loc_ID)
            Next
        End SyncLock
        Return n.ToArray
    End Function

    ''' <summary>
    ''' Translates an ID_Num to its Loc_ID and returns 0 when nothing matches.
    ''' </summary>
    Friend Shared Function Get_Loc_ID(oldid As Single) As Long
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.ID_Num = oldid Then Return xi.Loc_ID
            Next
            Return 0
        End SyncLock
    End Function

    ''' <summary>
    ''' Returns an empty string, not Nothing, when no location has this Loc_ID.
    ''' </summary>
    Friend Shared Function Get__Name_Full(Loc_ID As Long) As String
        SyncLock Loc_List()
            For Each xi In Loc_List()
                If xi.Loc_ID = Loc_ID Then Return xi.Loc_Name__Full
            Next
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Compares the edited record x against the original xOrg field by field and appends one
    ''' Title_This entry per difference, carrying x's new value. Some fields, such as colours,
    ''' Settings, Tax_List and TimeCode_Info, log only their title. A difference in Override is
    ''' broken down by Get_Changed__Overrides. The result is trimmed and is empty when nothing
    ''' differs.
    ''' </summary>
    Friend Shared Function Get_Changes(ByRef x As Location__Detail, ByRef xOrg As Location__Detail) As String
        Dim s As String = ""
        If x.AcceptCash <> xOrg.AcceptCash Then s &= Loggingx.Logger.Title_This("AcceptCash", CStr(x.AcceptCash))
        If x.AcceptChecks <> xOrg.AcceptChecks Then s &= Loggingx.Logger.Title_This("AcceptChecks", CStr(x.AcceptChecks))
        If x.AcceptCredit <> xOrg.AcceptCredit Then s &= Loggingx.Logger.Title_This("AcceptCredit", CStr(x.AcceptCredit))
        If x.Accept_Resendouts <> xOrg.Accept_Resendouts Then s &= Loggingx.Logger.Title_This("Accept Resendouts", CStr(x.Accept_Resendouts))
        If x.Add_Delay_3or4 <> xOrg.Add_Delay_3or4 Then s &= Loggingx.Logger.Title_This("Add Delay 3 or 4", CStr(x.Add_Delay_3or4))
        If x.Add_Delay_5or6 <> xOrg.Add_Delay_5or6 Then s &= Loggingx.Logger.Title_This("Add Delay 5 or 6", CStr(x.Add_Delay_5or6))
        If x.Add_Delay_7or8 <> xOrg.Add_Delay_7or8 Then s &= Loggingx.Logger.Title_This("Add Delay 7 or 8", CStr(x.Add_Delay_7or8))
        If x.Add_Delay_9or10 <> xOrg.Add_Delay_9or10 Then s &= Loggingx.Logger.Title_This("Add Delay 9 or 10", CStr(x.Add_Delay_9or10))
        If x.Add_Delay_11or12 <> xOrg.Add_Delay_11or12 Then s &= Loggingx.Logger.Title_This("Add Delay 11 or 12", CStr(x.Add_Delay_11or12))
        If x.Add_Delay_13UP <> xOrg.Add_Delay_13UP Then s &= Loggingx.Logger.Title_This("Add Delay 13 and UP", CStr(x.Add_Delay_13UP))
        If x.Area_Codes <> xOrg.Area_Codes Then s &= Loggingx.Logger.Title_This("Area Codes", x.Area_Codes)
        If x.Auth_Adj <> xOrg.Auth_Adj Then s &= Loggingx.Logger.Title_This("Auth Adj", x.Auth_Adj)
        If x.Auto_Close_Delay <> xOrg.Auto_Close_Delay Then s &= Loggingx.Logger.Title_This("Auto Close Delay", CStr(x.Auto_Close_Delay))
        If x.BB_Send_Accepted_Close <> xOrg.BB_Send_Accepted_Close Then s &= Loggingx.Logger.Title_This("BB_Send_Accepted_Close", CStr(x.BB_Send_Accepted_Close))
        If x.BB_Send_Assign <> xOrg.BB_Send_Assign Then s &= Loggingx.Logger.Title_This("BB_Send_Assign", CStr(x.BB_Send_Assign))
        If x.BB_Send_Cancel <> xOrg.BB_Send_Cancel Then s &= Loggingx.Logger.Title_This("BB_Send_Cancel", CStr(x.BB_Send_Cancel))
        If x.BB_Tech_Assign <> xOrg.BB_Tech_Assign Then s &= Loggingx.Logger.Title_This("BB_Tech_Assign", CStr(x.BB_Tech_Assign))
        If x.Biggest_City <> xOrg.Biggest_City Then s &= Loggingx.Logger.Title_This("Biggest_City", x.Biggest_City)
        If x.Bing_Center <> xOrg.Bing_Center Then s &= Loggingx.Logger.Title_This("Bing_Center", x.Bing_Center)
        If x.BlockAccepts <> xOrg.BlockAccepts Then s &= Loggingx.Logger.Title_This("BlockAccepts", CStr(x.BlockAccepts))
        If x.Block_ETA_Sendouts <> xOrg.Block_ETA_Sendouts Then s &= Loggingx.Logger.Title_This("Block_ETA_Sendouts", CStr(x.Block_ETA_Sendouts))
        If x.Color_Back <> xOrg.Color_Back Then s &= Loggingx.Logger.Title_This("Color Back")
        If x.Color_Fore <> xOrg.Color_Fore Then s &= Loggingx.Logger.Title_This("Color Fore")
        If x.Complaint_EmailAddresses <> xOrg.Complaint_EmailAddresses Then s &= Loggingx.Logger.Title_This("Complaint_EmailAddresses", x.Complaint_EmailAddresses)
        If x.Country <> xOrg.Country Then s &= Loggingx.Logger.Title_This("Country", x.Country)
        If x.Digital_Accounts <> xOrg.Digital_Accounts Then s &= Loggingx.Logger.Title_This("Digital Access", x.Digital_Accounts)
        If x.Disabled_Message <> xOrg.Disabled_Message Then s &= Loggingx.Logger.Title_This("Disabled_Message", x.Disabled_Message)
        If x.Dispatch_Numbers <> xOrg.Dispatch_Numbers Then s &= Loggingx.Logger.Title_This("Dispatch_Numbers", x.Dispatch_Numbers)
        If x.Email_Alerts <> xOrg.Email_Alerts Then s &= Loggingx.Logger.Title_This("Email_Alerts", x.Email_Alerts)
        If x.ETA_RC <> xOrg.ETA_RC Then s &= Loggingx.Logger.Title_This("ETA_RC", x.ETA_RC)
        If x.FOO_Adjustment <> xOrg.FOO_Adjustment Then s &= Loggingx.Logger.Title_This("FOO_Adjustment", x.FOO_Adjustment)
        If x.Forced_Payments <> xOrg.Forced_Payments Then s &= Loggingx.Logger.Title_This("Forced_Payments", CStr(x.Forced_Payments))
        If x.Fran_ID <> xOrg.Fran_ID Then s &= Loggingx.Logger.Title_This("Fran_ID", x.Fran_ID)
        If x.Holiday_Extra <> xOrg.Holiday_Extra Then s &= Loggingx.Logger.Title_This("Holiday_Extra", x.Holiday_Extra)
        If x.Location_OPS <> xOrg.Location_OPS Then s &= Loggingx.Logger.Title_This("Location_OPS", x.Location_OPS)
        If x.Location_Pointer <> xOrg.Location_Pointer Then s &= Loggingx.Logger.Title_This("Location_Pointer", CStr(x.Location_Pointer))
        If x.Locksmith_Reminder <> xOrg.Locksmith_Reminder Then s &= Loggingx.Logger.Title_This("Locksmith_Reminder", CStr(x.Locksmith_Reminder))
        If x.Loc_Info <> xOrg.Loc_Info Then s &= Loggingx.Logger.Title_This("Loc_Info", x.Loc_Info)
        If x.Loc_Initial <> xOrg.Loc_Initial Then s &= Loggingx.Logger.Title_This("Loc_Initial", x.Loc_Initial)
        If x.LS_Auto_Active <> xOrg.LS_Auto_Active Then s &= Loggingx.Logger.Title_This("LS_Auto_Active", CStr(x.LS_Auto_Active))
        If x.LS_Extras <> xOrg.LS_Extras Then s &= Loggingx.Logger.Title_This("LS_Extras", x.LS_Extras)
        If x.LS_Instructions <> xOrg.LS_Instructions Then s &= Loggingx.Logger.Title_This("LS_Instructions", x.LS_Instructions)
        If x.LS_Pricing_Codes <> xOrg.LS_Pricing_Codes Then s &= Loggingx.Logger.Title_This("LS_Pricing_Codes", x.LS_Pricing_Codes)
        If x.LS_Pricing__Centers <> xOrg.LS_Pricing__Centers Then s &= Loggingx.Logger.Title_This("LS_Pricing__Centers", x.LS_Pricing__Centers)
        If x.LS_Res_Active <> xOrg.LS_Res_Active Then s &= Loggingx.Logger.Title_This("LS_Res_Active", CStr(x.LS_Res_Active))
        If x.LS_Res_Pricing <> xOrg.LS_Res_Pricing Then s &= Loggingx.Logger.Title_This("LS_Res_Pricing", x.LS_Res_Pricing)
        If x.LS_Res_ReKey <> xOrg.LS_Res_ReKey Then s &= Loggingx.Logger.Title_This("LS_Res_ReKey", x.LS_Res_ReKey)
        If x.Map_Overlook <> xOrg.Map_Overlook Then s &= Loggingx.Logger.Title_This("Map_Overlook", x.Map_Overlook)
        If x.Night_Start <> xOrg.Night_Start Then s &= Loggingx.Logger.Title_This("Night_Start", CStr(x.Night_Start))
        If x.Note_CDU <> xOrg.Note_CDU Then s &= Loggingx.Logger.Title_This("Note_CDU", x.Note_CDU)
        If x.Note_Gas <> xOrg.Note_Gas Then s &= Loggingx.Logger.Title_This("Note_Gas", x.Note_Gas)
        If x.Note_JS <> xOrg.Note_JS Then s &= Loggingx.Logger.Title_This("Note_JS", x.Note_JS)
        If x.Note_LS <> xOrg.Note_LS Then s &= Loggingx.Logger.Title_This("Note_LS", x.Note_LS)
        If x.Note_Pick <> xOrg.Note_Pick Then s &= Loggingx.Logger.Title_This("Note_Pick", x.Note_Pick)
        If x.Note_Tire <> xOrg.Note_Tire Then s &= Loggingx.Logger.Title_This("Note_Tire", x.Note_Tire)
        If x.Note_Trunk <> xOrg.Note_Trunk Then s &= Loggingx.Logger.Title_This("Note_Trunk", x.Note_Trunk)
        If x.Office_Fax_Number <> xOrg.Office_Fax_Number Then s &= Loggingx.Logger.Title_This("Office_Fax_Number", x.Office_Fax_Number)
        If x.Office_Number <> xOrg.Office_Number Then s &= Loggingx.Logger.Title_This("Office_Number", x.Office_Number)
        If x.Overall_Price_Increase <> xOrg.Overall_Price_Increase Then s &= Loggingx.Logger.Title_This("Overall_Price_Increase", CStr(x.Overall_Price_Increase))
        ' Override is one packed string, so a change is reported per sub-field rather than as one
        ' raw value.
        If x.Override <> xOrg.Override Then s &= Get_Changed__Overrides(x, xOrg)
        If x.Pal_Check <> xOrg.Pal_Check Then s &= Loggingx.Logger.Title_This("Pal_Check", x.Pal_Check)
        If x.Pay_Adjustments <> xOrg.Pay_Adjustments Then s &= Loggingx.Logger.Title_This("Pay_Adjustments", x.Pay_Adjustments)
        If x.Population <> xOrg.Population Then s &= Loggingx.Logger.Title_This("Population", CStr(x.Population))
        If x.PP <> xOrg.PP Then s &= Loggingx.Logger.Title_This("PP Mode", CStr(x.PP))
        If x.Primary_Center <> xOrg.Primary_Center Then s &= Loggingx.Logger.Title_This("Primary_Center", x.Primary_Center)
        If x.Proper_Title <> xOrg.Proper_Title Then s &= Loggingx.Logger.Title_This("Proper_Title", x.Proper_Title)
        ' Referrals is compared only when x has an array. A missing original or a different upper
        ' bound logs the title at once; otherwise the first differing element logs it, and the
        ' loop stops there so the title appears at most once.
        Dim i As Integer = 0
        If Not IsNothing(x.Referrals) Then
            If IsNothing(xOrg.Referrals) Then
                s &= Loggingx.Logger.Title_This("Referrals")
            ElseIf xOrg.Referrals.GetUpperBound(0) <> x.Referrals.GetUpperBound(0) Then
                s &= Loggingx.Logger.Title_This("Referrals")
            Else
                For i = 0 To x.Referrals.GetUpperBound(0)
                    If x.Referrals(i) <> xOrg.Referrals(i) Then
                        s &= Loggingx.Logger.Title_This("Referrals")
                        Exit For
                    End If
                Next
            End If
        End If
        If x.Req_Zones <> xOrg.Req_Zones Then s &= Loggingx.Logger.Title_This("Req_Zones", CStr(x.Req_Zones))
        If x.Scheduled_Techs <> xOrg.Scheduled_Techs Then s &= Loggingx.Logger.Title_This("Scheduled_Techs", x.Scheduled_Techs)
        If x.Scheduled_Titles <> xOrg.Scheduled_Titles Then s &= Loggingx.Logger.Title_This("Scheduled_Titles", x.Scheduled_Titles)
        If x.Scheduled_Zones <> xOrg.Scheduled_Zones Then s &= Loggingx.Logger.Title_This("Scheduled_Zones", x.Scheduled_Zones)
        If x.Sch_Date <> xOrg.Sch_Date Then s &= Loggingx.Logger.Title_This("Sch_Date", CStr(x.Sch_Date))
        If x.Sch_Name <> xOrg.Sch_Name Then s &= Loggingx.Logger.Title_This("Sch_Name", x.Sch_Name)
        If x.Services_Block <> xOrg.Services_Block Then s &= Loggingx.Logger.Title_This("Services")
        ' This single flag is logged with its own descriptive title and value. Any change to
        ' Settings is also logged below as a bare "Settings" entry.
        If x.Setting_Read(Loc_Settings.Lanmenix__Cancels_Do_Not_Closeout) <> xOrg.Setting_Read(Loc_Settings.Lanmenix__Cancels_Do_Not_Closeout) Then s &= Loggingx.Logger.Title_This("Lanmenix Cancels are Treated as Status Updates", CStr(x.Setting_Read(Loc_Settings.Lanmenix__Cancels_Do_Not_Closeout)))
        If x.Settings <> xOrg.Settings Then s &= Loggingx.Logger.Title_This("Settings")
        If x.Single_Accept <> xOrg.Single_Accept Then s &= Loggingx.Logger.Title_This("Single_Accept", CStr(x.Single_Accept))
        If x.Social_Sites <> xOrg.Social_Sites Then s &= Loggingx.Logger.Title_This("Social_Sites")
        If x.State_Initial <> xOrg.State_Initial Then s &= Loggingx.Logger.Title_This("State_Initial", x.State_Initial)
        If x.Target_SMTP_Server <> xOrg.Target_SMTP_Server Then s &= Loggingx.Logger.Title_This("Target_SMTP_Server", CStr(x.Target_SMTP_Server))
        If x.Tax_List <> xOrg.Tax_List Then s &= Loggingx.Logger.Title_This("Tax_List")
        ' Tax_Style is logged as its numeric value through CInt rather than its name.
        If x.Tax_Style <> xOrg.Tax_Style Then s &= Loggingx.Logger.Title_This("Tax_Style", CStr(CInt(x.Tax_Style)))
        If x.Techs_Can_Cancel <> xOrg.Techs_Can_Cancel Then s &= Loggingx.Logger.Title_This("Techs_Can_Cancel", CStr(x.Techs_Can_Cancel))
        If x.Techs_Can_GOA <> xOrg.Techs_Can_GOA Then s &= Loggingx.Logger.Title_This("Techs_Can_GOA", CStr(x.Techs_Can_GOA))
        If x.Techs_Required_Mileage <> xOrg.Techs_Required_Mileage Then s &= Loggingx.Logger.Title_This("Techs_Required_Mileage", CStr(x.Techs_Required_Mileage))
        If x.Tech_Activation <> xOrg.Tech_Activation Then s &= Loggingx.Logger.Title_This("Tech_Activation", CStr(x.Tech_Activation))
        If x.Tech_Cancel_Alert <> xOrg.Tech_Cancel_Alert Then s &= Loggingx.Logger.Title_This("Tech_Cancel_Alert", x.Tech_Cancel_Alert)
        If x.TimeAdj <> xOrg.TimeAdj Then s &= Loggingx.Logger.Title_This("TimeAdj", CStr(x.TimeAdj))
        If x.TimeCode_Info <> xOrg.TimeCode_Info Then s &= Loggingx.Logger.Title_This("TimeCode Info")
        If x.TimeZone <> xOrg.TimeZone Then s &= Loggingx.Logger.Title_This("TimeZone", x.TimeZone)
        If x.Zone_Details <> xOrg.Zone_Details Then s &= Loggingx.Logger.Title_This("Zone_Details", x.Zone_Details)
        If x.Digital_Invoice_Header <> xOrg.Digital_Invoice_Header Then s &= Loggingx.Logger.Title_This("Digital Invoice Header")
        Return s.Trim
    End Function

    ''' <summary>
    ''' Returns the same list object that check_Account_Groups clears and refills, not a copy. Any
    ''' other group yields Nothing, so callers must check for it.
    ''' </summary>
    Friend Shared Function get__Loc_ID_List_by_Account_Group(filter_Group As Guid) As List(Of Long)
        If filter_Group = Account__Groups.Account_Group__LanneRo Then
            Return LanneRo_Locations
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads the fields of both Override strings in step with repeated Cut calls, so the order of
    ''' blocks here must match the field order of the packed string. Each field that differs is
    ''' logged with x's value.
    ''' </summary>
    Friend Shared Function Get_Changed__Overrides(x As Location__Detail, xOrg As Location__Detail) As String
        Dim s As String = ""
        Dim xo As String = x.Override
        Dim xoOrg As String = xOrg.Override
        Dim v As String = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            s &= Loggingx.Logger.Title_This("Override ETA", v)
        End If
        v = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            s &= Loggingx.Logger.Title_This("Override Msg", v)
        End If
        v = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            ' The price mode is shown as a label. For example, a value of 1 logs "Additional Amt",
            ' and any value other than 0, 1 or 2 is logged as the raw text.
            Select Case sInt(v)
                Case 0
                    v = "No Price Change"
                Case 1
                    v = "Additional Amt"
                Case 2
                    v = "New Price"
            End Select
            s &= Loggingx.Logger.Title_This("Override Price", v)
        End If
        v = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            s &= Loggingx.Logger.Title_This("Override Price Amt", v)
        End If
        v = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            s &= Loggingx.Logger.Title_This("Override Shutdown", v)
        End If
        ' This pair of calls advances both strings past one field that is not reported, keeping
        ' the next read aligned on the date field.
        Cut(xo, "oo45Pf")
        Cut(xoOrg, "oo45Pf")
        v = Cut(xo, "oo45Pf")
        If v <> Cut(xoOrg, "oo45Pf") Then
            ' The stored date text is parsed with set_SDT and shown in x's local time through
            ' Get_Local_Time.
            s &= Loggingx.Logger.Title_This("Override Date", CStr(x.Get_Local_Time(set_SDT(v))))
        End If
        Return s
    End Function

    ''' <summary>
    ''' Clears the list and the loaded flag on the calling thread before the worker starts, so
    ''' readers see an empty list until the sync finishes. Only Ignore_Load from the header is read
    ''' by Sync__Thread.
    ''' </summary>
    Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
        Location_Loaded = False
        Loc_List.Clear()
        Dim T As New Threading.Thread(AddressOf Sync__Thread)
        T.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
        ' The cache file lives in a per-user folder under the data path, named by the current
        ' user's ID.
        Dim sFolder = Paths.Data & My_Settings.MeMe.ID & "\"
        Dim sFile As String = sFolder & "dl4.dat"
        Try

            ' Without a usable cache the request starts from 1 January 1980, so the server is
            ' asked for everything.
            Dim sLast As String = get_SDT(New Date(1980, 1, 1))
            If Not h.Ignore_Load AndAlso IO.File.Exists(sFile) Then
                ' Fills Loc_List from the cache and returns the saved sync date, so only later
                ' changes are requested. Ignore_Load skips the cache and forces a full download.
                sLast = Sync__Load_Data(sFile)
            End If

            Dim iresponse As String = ""
            Dim sSent As String = "TRUE"
            Dim iFails = 0
            Dim Changes_Made As Boolean = False
            ' Last_Good_Date only moves forward as batches report dates. Last_ID is the highest
            ' Loc_ID received so far and is sent with each request so the server can continue
            ' after it.
            Dim Last_Good_Date As Date = set_SDT(sLast)
            Dim Last_ID As Long = 0
            Do
                ' Stops without publishing the list when the engine is shutting down, so
                ' Location_Loaded stays False.
                If WCF_Engine.Shut_Down Then Exit Sub
                iresponse = WCF_Engine.Send_Data__Direct(5011, 0, WCF_Engine.Sections.Location_Settings, {sLast, sSent}, {Last_ID}, Nothing)
                If String.IsNullOrEmpty(iresponse) Then
                    iFails += 1
                    ' An empty reply is retried after one second, and the fourth empty reply ends
                    ' the loop. Changes_Made is then cleared, so Sync__DL__Finished still
                    ' publishes the in-memory list but logs "up to date" and does not rewrite the
                    ' cache.
                    If iFails = 4 Then
                        WelroTra.PRIRELOR.Loggingx.Logger.Record("Failed to sync locations after 4 attempts", "Location Sync", FILE_TAG, True, "")
                        Changes_Made = False
                        Exit Do
                    Else
                        Threading.Thread.Sleep(1000)
                    End If
                Else
                    If Sync__Thread__Process(iresponse, Changes_Made, Last_Good_Date, Last_ID) Then
                        Exit Do
                    Else
                        ' Every request after the first full batch is sent with "FALSE" in place
                        ' of the initial "TRUE". The date stays the same while Last_ID moves the
                        ' window forward.
                        sSent = "FALSE"
                    End If
                End If
            Loop
            ' The newest date seen becomes the one stored in the cache header for the next sync.
            sLast = get_SDT(Last_Good_Date)
            Sync__DL__Finished(sFile, sFolder, sLast, Changes_Made)
            sLast = ""
            sSent = True
        Catch ex As Exception
            ' An exception here is only logged. Location_Loaded then stays False and the Locs
            ' structures are not rebuilt.
            Loggingx.Logger.Record(ex, "Sync__Thread", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Each reply starts with three "*"-separated header fields: the page size l_count, a maximum
    ''' for the progress bar, and a date. The header is cut off data before the records are read.
    ''' Returns True when syncing is done and False when another page should be requested.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As Date, ByRef Last_ID As Long) As Boolean
        Dim l_count As Integer = sInt(Cut(data, "*"))
        Dim current_max As Long = Cut(data, "*")
        Dim x_date As Date = set_SDT(Cut(data, "*"))
        If x_date >= Last_Good_Date Then Last_Good_Date = x_date
        If current_max > 0 Then
            RaiseEvent PB_Setup(current_max, FILE_TAG)
        End If
        ' A reply holding only a header means nothing newer exists. This ends the sync without
        ' setting Changes_Made.
        If String.IsNullOrEmpty(data) Then
            RaiseEvent PB_Tick(0, FILE_TAG)
            Return True
        Else
            Changes_Made = True
            Dim i As Integer = 0
            Do Until String.IsNullOrEmpty(data)
                Dim x As New Location__Detail
                x.Decompile_v5(data)
                If x.Loc_ID > Last_ID Then
                    Last_ID = x.Loc_ID
                End If
                SyncLock Loc_List()
' After a Remove, the GoTo restarts the For Each with a fresh enumerator. Continuing the old
' enumeration over a changed list would throw, and restarting also removes any further duplicates.
PP:
                For Each xi In Loc_List()
                    If xi.Loc_ID = x.Loc_ID Then
                        Loc_List.Remove(xi)
                        GoTo PP

                    End If
                Next
                Loc_List.Add(x)
                End SyncLock
                i += 1

            Loop
            RaiseEvent PB_Tick(i, FILE_TAG)
            ' A short page ends the sync. With an l_count of 100, a batch of 100 records asks for
            ' another page after Last_ID, and a following batch of 37 stops the loop.
            If i < l_count Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Publishes the synced list to the Locs structures and, only when something changed and the
    ''' list is not empty, rewrites the cache file.
    ''' </summary>
    Private Shared Sub Sync__DL__Finished(sFile As String, sFolder As String, sLast As String, Changes_Made As Boolean)
        SyncLock Loc_List()
            ' Sorting by Loc_Name__Full fixes the order of the Locs arrays and the cache file, and
            ' the result of get__Loc_ID_List.
            Loc_List.Sort(New Comparison(Of Location__Detail)(Function(x As Location__Detail, y As Location__Detail) x.Loc_Name__Full.CompareTo(y.Loc_Name__Full)))
        End SyncLock
        Dim z As strucLocation
        Dim id As Integer = 1
        ' ReDim to Count gives Count + 1 slots, with index 0 as a blank placeholder. For example,
        ' 3 locations fill indexes 1 to 3, and Live_BB is sized and indexed the same way so its
        ' slots line up with Locs.Location.
        ReDim Locs.Location(Loc_List.Count)
        Locs.Locations = New List(Of strucLocation)
        ReDim Live_BB(Loc_List.Count)
        Live_BB(0) = New strucLiveBB
        Live_BB(0).Setup()
        Locs.Location(0) = New strucLocation
        Locs.Location(0).Setup()
        For Each xi In Loc_List()
            z = New strucLocation
            z.Setup()
            z.Decompile_v5(xi.Compile_v5)
            z.Loc_ID = xi.Loc_ID
            Locs.Locations.Add(z)
            Locs.Location(id) = z
            Live_BB(id) = New strucLiveBB
            Live_BB(id).Setup()
            id += 1
        Next
        ' Set before the change checks, so the rebuilt structures count as loaded even when the
        ' cache is left as it is.
        Location_Loaded = True
        If Not Changes_Made Then
            Loggingx.Logger.Record("Location Up to date - No Changes: " & Loc_List.Count.ToString, "Location Sync", FILE_TAG, True, "")
            Exit Sub
        End If
        If Loc_List.Count = 0 Then
            Loggingx.Logger.Record("Location Sync Fail, no records", "Location Sync", FILE_TAG, True, "")
            Exit Sub
        End If
        Try
            ' A failed delete is ignored; the StreamWriter below overwrites the file anyway.
            If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
        Catch ex As Exception

        End Try
        DoEvents()
        Threading.Thread.Sleep(2000)
        DoEvents()


        Try
            If Not IO.Directory.Exists(sFolder) Then
                IO.Directory.CreateDirectory(sFolder)
            End If
            ' The cache layout is the sync date followed by "*" on the first line, then one
            ' Compile_v5 record per line. Sync__Load_Data reads back exactly this layout.
            Using sw As New IO.StreamWriter(sFile)
                sw.WriteLine(sLast & "*")
                For Each k In Loc_List()
                    sw.WriteLine(k.Compile_v5)
                Next
                sw.Close()
            End Using
        Catch ex As Exception
            Loggingx.Logger.Record(ex.Message, "Location Sync", FILE_TAG, True, "")
        End Try
        Loggingx.Logger.Record("Location Sync Completed: " & Loc_List.Count.ToString, "Location Sync", FILE_TAG, True, "")
    End Sub
    ''' <summary>
    ''' Rebuilds Loc_List from the cache and returns the stored date. A date before 1950 makes it
    ''' return an empty string without loading any records.
    ''' </summary>
    Private Shared Function Sync__Load_Data(sFile As String) As String
        Dim sLast As String = ""
        Using sr As New IO.StreamReader(sFile)

            Dim s = sr.ReadLine
            sLast = Cut(s, "*")
            If set_SDT(sLast).Year < 1950 Then Return ""
            Do Until sr.EndOfStream
                ' Lines are appended to one buffer, and records are parsed only while the buffer
                ' still holds the marker string. Text after the last marker waits for the
                ' following lines.
                s = s & sr.ReadLine
                Do While s.Contains("fSD]1")
                    Dim db As New Location__Detail
                    db.Decompile_v5(s)
                    SyncLock Loc_List()
' Restarts the scan after a removal for the same reason as in Sync__Thread__Process, so the list
' keeps one record per Loc_ID with the last one read winning.
PP:
                    For Each kx In Loc_List()
                        If kx.Loc_ID = db.Loc_ID Then
                            Loc_List.Remove(kx)
                            GoTo PP
                        End If
                    Next
                    Loc_List.Add(db)
                    End SyncLock
                Loop
            Loop
            sr.Close()
        End Using
        Return sLast
    End Function

    ''' <summary>
    ''' Changes only the in-memory Location__Detail. Locs.Location, Locs.Locations and the cache
    ''' file keep the old Zone_Details until the next rebuild or sync.
    ''' </summary>
    Friend Shared Sub Update_Map_Detail(location_ID As Long, loc_data As String)
        Dim lx = Get_Location(location_ID)
        If Not IsNothing(lx) Then
            lx.Zone_Details = loc_data
        End If
    End Sub
    ''' <summary>
    ''' True when a record with this Loc_ID exists; 0 is always False, because Get_Location returns
    ''' Nothing for it.
    ''' </summary>
    Friend Shared Function is_Location(target_ID As Long) As Boolean
        Return Not IsNothing(Get_Location(target_ID))
    End Function

    ''' <summary>
    ''' Looks for each ID_Num in the text in the "000.0" format followed by "*". For example, an
    ''' ID_Num of 12.5 matches when location contains "012.5*". Returns the matching Loc_IDs in list
    ''' order, or an empty list when none match.
    ''' </summary>
    Friend Shared Function get_New_Locs_From_Old(location As String) As List(Of Long)
        SyncLock Loc_List()
            Dim n As New List(Of Long)
            For Each xk In Loc_List()
                If location.Contains(xk.ID_Num.ToString("000.0") & "*") Then
                    n.Add(xk.Loc_ID)
                End If
            Next
            Return n
        End SyncLock

    End Function

End Class
End Namespace
