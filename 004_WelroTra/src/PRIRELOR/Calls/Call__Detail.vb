Namespace PRIRELOR.Calls
''' <summary>
''' The class is mutable and mostly made of public fields, but Is_LS, the Job_Stage__ fields and the
''' two lazily loaded detail properties cache derived values, so code that changes their source
''' fields must go through the members that reset those caches.
''' </summary>
Public Class Call__Detail
    Public Cus_Name As String
    Public Call_UID As Guid
    Public Call_ID As Long
    Public Call_ID_Tracker__PHASEOUT As Long
    Public Loc As String
    Public LocCity As String
    Public Address As String
    Public Add_Cross As String
    Public MeetAt As String
    ''' <summary>
    ''' Backing store for Task, kept private so that every assignment goes through the setter below.
    ''' </summary>
    Private _Task As String
    Public Property Task As String
        Set(value As String)
            _Task = value
            ' Task feeds is_Locksmith, so changing it clears the cached answer; assigning Task_ID
            ' alone does not clear it, and the earlier result is kept until Task is set again.
            Is_LS_Set = False
        End Set
        Get
            Return _Task
        End Get
    End Property

    Public Function is_Scheduled() As Boolean
        ' A call counts as scheduled only when the raw Schedule_Details text is present and the
        ' Schedule_Details setter has built Schedule_Detail from it; that setter updates both
        ' together, so the two tests normally agree.
        If String.IsNullOrEmpty(Schedule_Details) Then Return False
        If IsNothing(Schedule_Detail) Then Return False
        Return True
    End Function

    Public Function Address_Full() As String
        ' Joins street and city and trims, so a missing part leaves no stray space; the zip code
        ' and then the state are appended only when present. Example: Address "12 Main St",
        ' LocCity "Springfield", zip "12345", state "IL" gives "12 Main St Springfield, 12345 IL",
        ' with the zip before the state.
        Dim val As String = (Address & " " & LocCity).Trim
        If Not String.IsNullOrEmpty(Customer_ZipCode) Then val &= ", " & Customer_ZipCode
        If Not String.IsNullOrEmpty(Loc_State) Then val &= " " & Loc_State
        Return val
    End Function
    ''' <summary>
    ''' Auto-implemented property whose hidden backing field _Tech_Direct is read directly by
    ''' Tech_Direct__Detail, Fill_In_Gaps__Tech and is_Mine_or_Available.
    ''' </summary>
    Public Property Tech_Direct As String
    Public Tech_Displayed_ID As String
    Public Status As Call_Status
    Public Dispatched_By As String
    Public Dispatched_By_Length As Long
    Public Car_Year As Integer
    Public Car_Make As String
    Public Car_Model As String
    Public Car_Color As String
    Public Price_Quoted As Decimal
    Public Price_Info As String
    Public Close_Information As String
    Public Parent_Call As Guid
    Public Phone_CallBack As String
    Public Phone_CallID As String
    Public Extra_Notes As String
    Public StatusDate As strucSTime
    Public StatusGMTDate As strucSTime
    Public Call_Status As String
    ''' <summary>
    ''' Star-framed list of party ids, for example "*3*7*", kept up to date by get_Live_ID,
    ''' set_Live_ID and remove_Live_ID and stored as one field by Compile_5.
    ''' </summary>
    Public Live_IDs As String
    Public RCName As String
    Public RCMem As String
    Public RCPO As String
    Public Referral As String
    Public Business As String
    Public Price_ADJ As Integer
    Public Order_Slot As String
    Public Discount As Byte
    Public TC As Byte
    Public OOA As Decimal
    Public HoliHaz As Decimal
    Public Tax As Decimal
    Public GOA_Amt As Decimal
    Public Cancelled As Boolean
    Public GPS_Lon As Decimal
    Public GPS_Lat As Decimal
    Public ETA_Given As String
    Public Task_Notes As String
    Public Acc_Fields As Accounting_Fields = Nothing
    Public ETA_Update___NOT_USED As String
    Public Mark_NO_Responce As Boolean
    Public Scheduled_Date As Date
    Public Call_ID_New__PHASEOUT As String
    Public Quote_Breakdown As String
    Public Customer_ZipCode As String
    Public Selected_Zone As String
    Public ETA_Req_Count As Integer
    Public Call_Type As String
    Public Sleeper_Schedule_Active As Boolean
    Public Job_Stage__Changed As Date
    Public Last_Messages_List As New List(Of Last_Message__Detail)
    Public Sleeper_Schedule_GMT As Date
    ''' <summary>
    ''' Computed by Fill_In_Gaps from Sleeper_Schedule_GMT and Sleeper_Schedule_TZ when the sleeper
    ''' schedule is active and the location is found; otherwise it keeps its last value, which
    ''' starts as 1 Jan 1980 from the constructor.
    ''' </summary>
    Public Sleeper_Schedule_Local As Date 'LANMENIX
    Public Sleeper_Schedule_TZ As String 'LANMENIX
    ''' <summary>
    ''' Star-framed list of service short titles, matched against a location's services by
    ''' Task__ID__to_String; it is also the key used for the job-stage lookups and, when present,
    ''' for the locksmith test.
    ''' </summary>
    Public Task_ID As String
    Public National_Account As Boolean
    Public RCID As Long
    Public Sendout_Info As String
    Public Email_Address As String
    Public Fax_URL As String
    Public Call_Handled As Integer
    Public Auth_Adj As String
    Public Customer_Pager As String
    Public Loc_State As String
    Public Loc_Zipcode__CHECK_PURPOSE As String
    Public Loc_ID As Long
    Public Account__Vendor_ID As String
    Public Account__Extra As String
    Public Attached_Forms As String
    Public Price_Added_Tax As Decimal

    ''' <summary>
    ''' Raw schedule text; the property below parses it into Schedule_Detail on every assignment.
    ''' </summary>
    Private _Schedule_Details As String
    Public Property Schedule_Details As String
        Get
            Return _Schedule_Details
        End Get
        Set(value As String)
            _Schedule_Details = value
            ' Empty or Nothing text clears the parsed detail, and any other text is parsed into a
            ' fresh Scheduled__Detail, so Schedule_Detail always reflects the latest assignment
            ' instead of being patched.
            If String.IsNullOrEmpty(value) Then
                Schedule_Detail = Nothing
            Else
                Schedule_Detail = New Scheduled__Detail
                Schedule_Detail.DeCompile(value.ToString)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Star-framed tag ids, changed by Add_Tag and Remove_Tag and stored by Compile_5.
    ''' </summary>
    Friend Tags As String
    Friend EMPTY_AVAIL As String

    ''' <summary>
    ''' Both are decoded with 1 Jan 1980 handed to set_SDT as the fallback for an empty or
    ''' unreadable stored field.
    ''' </summary>
    Friend DT_First_Texted As Date
    Friend DT_First_Called As Date
    ''' <summary>
    ''' Parsed form of Schedule_Details; assign Schedule_Details rather than this field so the two
    ''' stay consistent.
    ''' </summary>
    Public Schedule_Detail As Scheduled__Detail = Nothing
    Friend Function get_Live_ID(Live_ID As Extern.Party_ID) As Boolean
        ' Each id is framed by a star on each side, so one id can't match inside a longer one, for
        ' example 1 inside "*12*".
        If String.IsNullOrEmpty(Live_IDs) Then Return False
        Return Live_IDs.Contains("*" & Live_ID & "*")
    End Function
    Friend Function set_Live_ID(Live_ID As Extern.Party_ID) As Boolean
        ' The first entry is framed on both sides; later entries need only a trailing star because
        ' the string already ends with one. Empty, then 3, gives "*3*"; adding 7 then gives
        ' "*3*7*". No check is made for an id that is already present.
        If String.IsNullOrEmpty(Live_IDs) Then
            Live_IDs &= "*" & Live_ID & "*"
        Else
            Live_IDs &= Live_ID & "*"
        End If
        ' Passes the whole updated list, with Loc_ID and Call_UID identifying the call, to
        ' WCF_Engine.SendData.
        WCF_Engine.SendData(270, WCF_Engine.Sections.Active_Jobs, 0, 0, New String() {Live_IDs}, {Loc_ID}, {Call_UID})
        Return True
    End Function
    Friend Function remove_Live_ID(Live_ID As Extern.Party_ID) As Boolean
        ' An empty list has nothing to remove, so this reports success. Replacing "*id*" with one
        ' star keeps the neighbours framed: "*3*7*" minus 3 gives "*7*". Unlike set_Live_ID, this
        ' only changes the local string and sends nothing.
        If String.IsNullOrEmpty(Live_IDs) Then Return True
        If Live_IDs.Contains("*" & Live_ID & "*") Then Live_IDs = Live_IDs.Replace("*" & Live_ID & "*", "*")
        Return True
    End Function
    Public Function is_Lanmenix_Direct() As Boolean
        If String.IsNullOrEmpty(Live_IDs) Then
            Return False
        Else
            ' Same framed test as get_Live_ID, fixed to the Extern.Party_ID.Lanmenix member.
            Return Live_IDs.Contains("*" & Extern.Party_ID.Lanmenix & "*")
        End If
    End Function

    ''' <summary>
    ''' Account__Tracking_ID must not be Nothing when Call_Type is "Lanmenix", or Contains throws.
    ''' </summary>
    Public Function is_Lanmenix_From() As Boolean
        ' Both the Call_Type comparison and the substring test are exact and case-sensitive.
        If Call_Type <> "Lanmenix" Then
            Return False
        Else
            Return Account__Tracking_ID.Contains("Lanmenix-010")
        End If
    End Function

    Public Function Scheduled_Date__To_UTC() As Date
        Try
            ' Treats Scheduled_Date as wall-clock time in the zone of the call's location, which
            ' is looked up by Loc_ID.
            Dim locDetail = Location.Locations.Get_Location(Loc_ID)
            ' A missing location is raised as an exception so it takes the same logged fallback
            ' path as an unknown time zone id.
            If IsNothing(locDetail) Then Throw New Exception("Loc not found")
            Dim zone = TimeZoneInfo.FindSystemTimeZoneById(locDetail.TimeZone)
            Return TimeZoneInfo.ConvertTimeToUtc(Scheduled_Date, zone)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Call__Detail.Scheduled_Date__To_UTC", "Calls.Mgr", True)
        End Try
        ' Fallback after any failure: converts using this machine's local zone instead, which can
        ' differ from the location's zone by hours.
        Return Scheduled_Date.ToUniversalTime
    End Function

    Public Function Scheduled_Date__To_UTC(TimeZone As String) As Date
        Try
            ' Same conversion with a zone id supplied by the caller, for when the location is
            ' already at hand; an unknown id is logged and falls back to the machine's local zone.
            Dim zone = TimeZoneInfo.FindSystemTimeZoneById(TimeZone)
            Return TimeZoneInfo.ConvertTimeToUtc(Scheduled_Date, zone)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Call__Detail.Scheduled_Date__To_UTC", "Calls.Mgr", True)
        End Try
        Return Scheduled_Date.ToUniversalTime
    End Function
    Public Function is_Locksmith() As Boolean
        ' The locksmith answer is computed once and cached in Is_LS. Task_ID is tested when
        ' present, otherwise the Task text; only the Task setter clears the cache.
        If Not Is_LS_Set Then
            If String.IsNullOrEmpty(Task_ID) Then
                Is_LS = Task_Is_Locksmith(Task)
            Else
                Is_LS = Task_Is_Locksmith(Task_ID)
            End If
            Is_LS_Set = True
        End If
        Return Is_LS
    End Function

    Public Function isFlagged(id As Integer) As Boolean
        ' Active_Flags is comma-framed, for example ",1,4,", so the framing keeps flag 1 from
        ' matching inside 14; hasFlag makes the same test.
        Return Active_Flags.Contains(String.Format(",{0},", id))
    End Function

    ''' <summary>
    ''' Cache for is_Locksmith; Is_LS means something only while Is_LS_Set is True.
    ''' </summary>
    Private Is_LS As Boolean
    Private Is_LS_Set As Boolean = False

    Public Tax_Area As String
    Public Tax_Rate As String
    Public PayPeroid As Date
    Public Tech_Mileage As Integer
    Public isOld As Boolean = False
    Public Is_Selected As Boolean
    Public Search_Index As String
    ''' <summary>
    ''' Grid row that displays this call; every Display__ and Update__ method writes into it by
    ''' column index, so it must be assigned before they run.
    ''' </summary>
    Public Call_List_Row As DataGridViewRow

    Public Loc_FullName As String
    Public Loc_ForeColor As Color
    Public Loc_BackColor As Color
    ''' <summary>
    ''' Lifecycle of the cached job stage. UnSet means get_Job_Stage looks it up on its next call,
    ''' Activated means the cached stage and step are usable, and Failed means a lookup came back
    ''' empty, so get_Job_Stage returns empty text until set_Stage resets it.
    ''' </summary>
    Private Enum Job_Stage__Statuses
        UnSet
        Activated
        Failed
    End Enum
    Dim Job_Stage__Status As Job_Stage__Statuses = Job_Stage__Statuses.UnSet
    Friend Job_Stage__Stage As Stages.Stages__Detail
    Friend Job_Stage__Step As Stages.Steps__Detail
    ''' <summary>
    ''' Roof comes from the stage's Steps__Roof and is the divisor for Job_Stage__Percent.
    ''' </summary>
    Friend Job_Stage__Roof As Decimal = 0
    Friend Job_Stage__Percent As Decimal = 0
    Friend Job_Stage__Order As Decimal = 0
    Public ETA_Updates As Integer
    Public Message_LastIn As String
    Public Message_LastOut As String
    Public Message_Alert As Boolean
    Public InvoiceNum As Long
    Public Cancel_Reason As String
    Public Disp_Closed As String
    Public EventLog As String
    Public ReSent As Integer
    Public ETA_Reminder As Boolean
    Public Billed As Billing_Types = 0
    Public Veh_Vin As String
    Public Reminder_5Min As Date
    Public Dispatched_Center As String
    Public Parts As String
    Public Work_Time As Integer
    Public Dispatched_By__Local As String
    Public Match As String
    Public Active_Flags As String
    Public Account__Tracking_ID As String

    'JOB STAGE
    Public Job_Stage As Integer
    Public Assigned_Techs As String
    ''' <summary>
    ''' Raised when flags are decoded or added and cleared by remove_Flag when the list empties; it
    ''' is kept separately from Active_Flags.
    ''' </summary>
    Public hasFlags As Boolean = False

    Public Assigned_Techs__Display As String
    Public Assigned_Techs__Display__List As New List(Of String)
    Public apiPassBack As String
    Public Last_Messages As String

#Region "Skybitz"
    Public Swoop_Driver_ID As String
    Public Swoop_Vehicle_ID As String
#End Region

    Public isMarked As Boolean

    Private _Digital_Account__Detail As Digital.Account__Detail = Nothing
    Public ReadOnly Property Digital_Account__Detail As Digital.Account__Detail
        Get
            ' Loaded on first use from Account__Vendor_ID. A Nothing result is not cached, so
            ' every later read tries the lookup again; once an account is found it is kept, even
            ' if Account__Vendor_ID changes afterwards.
            If IsNothing(_Digital_Account__Detail) Then _Digital_Account__Detail = Digital.RSO.get_Digital_Account(Account__Vendor_ID)
            If IsNothing(_Digital_Account__Detail) Then Return Nothing

            Return _Digital_Account__Detail
        End Get
    End Property

    Private _Tech_Direct__Detail As Personnel.Personnel__Detail = Nothing
    Public ReadOnly Property Tech_Direct__Detail As Personnel.Personnel__Detail
        Get
            ' Loaded on first use. If the cached person's ID no longer equals _Tech_Direct, the
            ' person is fetched again, so this property follows Tech_Direct without a separate
            ' reset.
            If IsNothing(_Tech_Direct__Detail) Then _Tech_Direct__Detail = Personnel.Mgr.Get_Per(_Tech_Direct)
            If IsNothing(_Tech_Direct__Detail) Then Return Nothing
            If _Tech_Direct__Detail.ID <> _Tech_Direct Then _Tech_Direct__Detail = Personnel.Mgr.Get_Per(_Tech_Direct)
            Return _Tech_Direct__Detail
        End Get
    End Property
    Public Already_Sent_Enroute As Boolean = False
    Public Bad_GPS_Alert_Sent As Boolean = False
    Friend Function get_Sybevia_GPS_Batch() As String
        ' Builds the JSON object by hand: the driver id as a quoted string, latitude and longitude
        ' as bare numbers, and the GPS time stamp in round-trip "o" format as a quoted string. It
        ' reads Tech_Direct__Detail and its GPS_Details without a Nothing check, so both must be
        ' present.
        Return "{" & Chr(34) & "externalDriverId" & Chr(34) & ": " & Chr(34) & Tech_Direct & Chr(34) & "," _
        & Chr(34) & "latitude" & Chr(34) & ": " & Tech_Direct__Detail.GPS_Details.Lat.ToString & "," _
        & Chr(34) & "longitude" & Chr(34) & ": " & Tech_Direct__Detail.GPS_Details.Lon.ToString & "," _
        & Chr(34) & "locationDateTime" & Chr(34) & ": " & Chr(34) & Tech_Direct__Detail.GPS_Details.GMT_Stamp.ToString("o") & Chr(34) _
        & "}"
    End Function

    Friend Function get_Job_Stage(useShort As Boolean) As String
        ' Returns the stage title and caches the stage, step, roof, percent and order; the Select
        ' decides whether to give up, look everything up from scratch, or reuse the cached step.
        Select Case Job_Stage__Status
            Case Job_Stage__Statuses.Failed
                ' Once failed, the stage stays empty with no further lookups until set_Stage puts
                ' the status back to UnSet.
                Return ""
            Case Job_Stage__Statuses.UnSet
                ' First use: find the stage for this Task_ID, then the step that matches Job_Stage
                ' within it; if either lookup comes back empty, the stage is marked Failed.
                Job_Stage__Stage = Stages.Mgr.get_Stage(Task_ID)
                If IsNothing(Job_Stage__Stage) Then
                    Job_Stage__Status = Job_Stage__Statuses.Failed
                    Return ""
                End If
                Job_Stage__Roof = Job_Stage__Stage.Steps__Roof
                Job_Stage__Step = Job_Stage__Stage.get_Step(Job_Stage)
                If IsNothing(Job_Stage__Step) Then
                    Job_Stage__Status = Job_Stage__Statuses.Failed
                    Return ""
                Else
                    Job_Stage__Status = Job_Stage__Statuses.Activated
                    ' Percent is the step's position over the roof; for example, Order_Num 3 with
                    ' a roof of 6 gives 0.5.
                    Job_Stage__Percent = Job_Stage__Step.Order_Num / Job_Stage__Roof
                    Job_Stage__Order = Job_Stage__Step.Order_Num
                End If
            Case Else
                ' Activated path: the cached step is reused while its AutoNum still equals
                ' Job_Stage. When Job_Stage has moved on, the new step is fetched through
                ' Stages.Mgr.getStep with the roof found at the first lookup, and percent and
                ' order are recomputed.
                If Not Job_Stage__Step.AutoNum = Job_Stage Then
                    Job_Stage__Step = Stages.Mgr.getStep(Task_ID, Job_Stage, Job_Stage__Roof)
                    If IsNothing(Job_Stage__Step) Then
                        Job_Stage__Status = Job_Stage__Statuses.Failed
                        Return ""
                    Else
                        Job_Stage__Status = Job_Stage__Statuses.Activated
                        Job_Stage__Percent = Job_Stage__Step.Order_Num / Job_Stage__Roof
                        Job_Stage__Order = Job_Stage__Step.Order_Num
                    End If
                End If
        End Select
        ' Reached only with a step present, because every path that leaves the step empty returns
        ' first.
        If useShort Then
            Return Job_Stage__Step.Title_Short
        Else
            Return Job_Stage__Step.Title
        End If
    End Function

    Friend Sub set_Stage(Step_ID As Integer)
        ' Changing the step forces a fresh lookup, and the cache is then filled right away using
        ' the call list's shorten setting; the returned title is discarded.
        Job_Stage = Step_ID
        Job_Stage__Status = Job_Stage__Statuses.UnSet
        get_Job_Stage(Settingsx.Main_Call_List.Column__Stage__Shorten)
    End Sub
    ''' <summary>
    ''' loc expected needs services cached
    ''' </summary>
    Public Function Task__ID__to_String(ByRef l As Location.Location__Detail) As String
        Dim val As String = ""
        ' Walks the location's services, so the output follows the location's order rather than
        ' Task_ID's, and adds the long name of each service whose short title appears star-framed
        ' in Task_ID. Task_ID "*A*B*" with services A, B and C gives "Long A, Long B".
        For Each ser In l.Services
            If Me.Task_ID.Contains("*" & ser.Short_Title & "*") Then
                val &= Services.Mgr.get_Long(ser.Short_Title) & ", "
            End If
        Next
        ' The trailing ", " is removed only when something was added, so an empty result stays
        ' empty.
        If Not String.IsNullOrEmpty(val) Then val = val.Substring(0, val.Length - 2)
        Return val.Trim
    End Function

    Public Function get_SELVATIA_JID() As String
        ' Account__Tracking_ID is read as star-separated segments: as in the decoders, Cut takes
        ' the leading segment off s and Peek reads the next one without removing it. For "a*b*c*d"
        ' this returns "b".
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return ""
        Dim s As String = Account__Tracking_ID
        Cut(s, "*")
        Return Peek(s, "*")
    End Function

    Public Function get_SELVATIA_Disp_ID() As String
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return ""
        Dim s As String = Account__Tracking_ID
        ' Skips two segments, so "a*b*c*d" yields "c".
        Cut(s, "*")
        Cut(s, "*")
        Return Peek(s, "*")
    End Function

    Public Function get_SELVATIA_Resp_ID() As String
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return ""
        Dim s As String = Account__Tracking_ID
        ' Skips three segments, so "a*b*c*d" yields "d".
        Cut(s, "*")
        Cut(s, "*")
        Cut(s, "*")
        Return Peek(s, "*")
    End Function

#Region "CONSTRUCTOR"
    Public Sub New()
        ' Starts both timestamp sets as new values, the local sleeper time at 1 Jan 1980 (the date
        ' used across this class to mark an unset time), and Parent_Call at Guid.Empty.
        Me.StatusDate = New strucSTime
        Me.StatusGMTDate = New strucSTime
        Me.Sleeper_Schedule_Local = New Date(1980, 1, 1, 0, 0, 0)
        Me.Parent_Call = Guid.Empty
    End Sub
#End Region

    Public Function Contains(ByRef sKeys() As String) As Boolean
        ' Every key must appear in the combined text of Search_Index, Tech_Direct and the
        ' upper-cased Tech_Displayed_ID; the first miss returns False, and an empty key array
        ' returns True. Search_Index and Tech_Displayed_ID are set by Fill_In_Gaps, so a call must
        ' have been through it to match.
        For Each sKey As String In sKeys
            If Not (Search_Index & "." & Tech_Direct & "." & Tech_Displayed_ID.ToUpper).Contains(sKey) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' key_mid ends every field and key_znd ends the whole record; field text that contains either
    ''' sequence would shift every later field when the record is decoded.
    ''' </summary>
    Private Const key_mid As String = "{cYk"
    Private Const key_znd As String = "%L,r/"

    Public Function Compile_5() As String
        Return "" & Cus_Name & key_mid & Phone_CallBack & key_mid & Phone_CallID & key_mid & Add_Cross & key_mid & Address & key_mid & Business & key_mid _
            & Call_ID & key_mid & MeetAt & key_mid & Car_Color & key_mid & Car_Make & key_mid & Car_Model & key_mid _
            & Car_Year.ToString & key_mid & Dispatched_By & key_mid & Dispatched_By_Length.ToString & key_mid & Price_Info & key_mid _
            & Price_Quoted.ToString & key_mid & Price_ADJ.ToString & key_mid & Extra_Notes & key_mid & Status & key_mid & Task & key_mid _
            & Loc & key_mid & LocCity & key_mid & RCMem & key_mid & RCName & key_mid & RCPO & key_mid & Referral & key_mid _
            & Discount.ToString & key_mid & TC.ToString & key_mid & OOA.ToString & key_mid & HoliHaz.ToString & key_mid & Tax.ToString & key_mid _
            & Tech_Direct & key_mid & GOA_Amt.ToString & key_mid & Cancelled.ToString & key_mid & GPS_Lat.ToString & key_mid & GPS_Lon.ToString & key_mid _
            & ETA_Given & key_mid & ETA_Updates & key_mid & Mark_NO_Responce.ToString & key_mid & get_SDT(Scheduled_Date) & key_mid _
            & Call_ID_New__PHASEOUT & key_mid & Quote_Breakdown & key_mid & Customer_ZipCode & key_mid & Selected_Zone & key_mid _
            & ETA_Req_Count & key_mid & Call_Type & key_mid & Sleeper_Schedule_Active & key_mid & get_SDT(Sleeper_Schedule_GMT) & key_mid _
            & Task_ID & key_mid & National_Account.ToString & key_mid & RCID.ToString & key_mid & Sendout_Info & key_mid _
            & Call_ID_Tracker__PHASEOUT.ToString & key_mid & Email_Address & key_mid & Fax_URL & key_mid _
            & get_SDT(StatusGMTDate.Arrived) & key_mid & get_SDT(StatusGMTDate.Dispatched) & key_mid _
            & get_SDT(StatusGMTDate.Enroute) & key_mid & get_SDT(StatusGMTDate.JobAccepted) & key_mid _
            & Auth_Adj & key_mid & Loc_State & key_mid & Loc_Zipcode__CHECK_PURPOSE & key_mid & Customer_Pager & key_mid _
            & Loc_ID.ToString & key_mid & Call_UID.ToString & key_mid & get_SDT(StatusGMTDate.CompleteJob) & key_mid _
            & get_SDT(StatusDate.Arrived) & key_mid & get_SDT(StatusDate.Dispatched) & key_mid & get_SDT(StatusDate.Enroute) & key_mid _
            & get_SDT(StatusDate.JobAccepted) & key_mid & get_SDT(StatusDate.CompleteJob) & key_mid _
            & Dispatched_Center & key_mid & Schedule_Details & key_mid & Tax_Area & key_mid & Tax_Rate & key_mid & Veh_Vin & key_mid _
            & Account__Vendor_ID & key_mid & Account__Tracking_ID & key_mid & Account__Extra & key_mid & Attached_Forms & key_mid _
            & Order_Slot & key_mid & Me.Call_Status & key_mid & Live_IDs & key_mid & Task_Notes & key_mid & Close_Information & key_mid _
            & Parent_Call.ToString & key_mid & Price_Added_Tax & key_mid & isMarked & key_mid & Active_Flags & key_mid _
            & Job_Stage & key_mid & Assigned_Techs & key_mid & apiPassBack & key_mid & Last_Messages & key_mid & Tags & key_mid _
            & get_SDT(Job_Stage__Changed) & key_mid & EMPTY_AVAIL & key_mid _
            & get_SDT(DT_First_Texted) & key_mid & get_SDT(DT_First_Called) & key_mid _
            & key_znd
    End Function

    Public Sub DeCompile_5(ByRef sCallInfo As String)
        ' Takes one record off the front of sCallInfo; the parameter is ByRef, so the caller's
        ' string loses that record. Fields are then peeled off the record in Compile_5's order.
        Dim s As String = Cut(sCallInfo, key_znd)
        Me.Cus_Name = Cut(s, key_mid)
        Me.Phone_CallBack = Cut(s, key_mid)
        Me.Phone_CallID = Cut(s, key_mid)
        Me.Add_Cross = Cut(s, key_mid)
        Me.Address = Cut(s, key_mid)
        Me.Business = Cut(s, key_mid)
        Me.Call_ID = sLong(Cut(s, key_mid))
        Me.MeetAt = Cut(s, key_mid)
        Me.Car_Color = Cut(s, key_mid)
        Me.Car_Make = Cut(s, key_mid)
        Me.Car_Model = Cut(s, key_mid)
        Me.Car_Year = sInt(Cut(s, key_mid))
        Me.Dispatched_By = Cut(s, key_mid)
        Me.Dispatched_By_Length = sLong(Cut(s, key_mid))
        Me.Price_Info = Cut(s, key_mid)
        Me.Price_Quoted = sDouble(Cut(s, key_mid))
        Me.Price_ADJ = sInt(Cut(s, key_mid))
        Me.Extra_Notes = Cut(s, key_mid)
        ' Status is read back through _sByte, so its value has to fit in a byte.
        Me.Status = _sByte(Cut(s, key_mid))
        ' Assigning Task goes through its setter and clears the locksmith cache.
        Me.Task = Cut(s, key_mid)
        Me.Loc = Cut(s, key_mid)
        Me.LocCity = Cut(s, key_mid)
        Me.RCMem = Cut(s, key_mid)
        Me.RCName = Cut(s, key_mid)
        Me.RCPO = Cut(s, key_mid)
        Me.Referral = Cut(s, key_mid)
        Me.Discount = _sByte(Cut(s, key_mid))
        Me.TC = _sByte(Cut(s, key_mid))
        Me.OOA = sDouble(Cut(s, key_mid))
        Me.HoliHaz = sDouble(Cut(s, key_mid))
        Me.Tax = sDouble(Cut(s, key_mid))
        Me.Tech_Direct = Cut(s, key_mid)
        Me.GOA_Amt = sDouble(Cut(s, key_mid))
        Me.Cancelled = sBool(Cut(s, key_mid))
        Me.GPS_Lat = sDouble(Cut(s, key_mid))
        Me.GPS_Lon = sDouble(Cut(s, key_mid))
        Me.ETA_Given = Cut(s, key_mid)
        Me.ETA_Updates = sInt(Cut(s, key_mid))
        Me.Mark_NO_Responce = sBool(Cut(s, key_mid))
        Me.Scheduled_Date = set_SDT(Cut(s, key_mid))
        ' Dates before 1900 are replaced with 1 Jan 1980, the unset marker that Set__Expire shows
        ' as no time.
        If Me.Scheduled_Date.Year < 1900 Then Me.Scheduled_Date = New Date(1980, 1, 1)
        Me.Call_ID_New__PHASEOUT = Cut(s, key_mid)
        Me.Quote_Breakdown = Cut(s, key_mid)
        Me.Customer_ZipCode = Cut(s, key_mid)
        Me.Selected_Zone = Cut(s, key_mid)
        Me.ETA_Req_Count = sInt(Cut(s, key_mid))
        Me.Call_Type = Cut(s, key_mid)
        Me.Sleeper_Schedule_Active = sBool(Cut(s, key_mid))
        Me.Sleeper_Schedule_GMT = set_SDT(Cut(s, key_mid))
        If Me.Sleeper_Schedule_GMT.Year < 1900 Then Me.Sleeper_Schedule_GMT = New Date(1980, 1, 1)
        Me.Task_ID = Cut(s, key_mid)
        Me.National_Account = sBool(Cut(s, key_mid))
        Me.RCID = sLong(Cut(s, key_mid))
        Me.Sendout_Info = Cut(s, key_mid)
        Me.Call_ID_Tracker__PHASEOUT = sLong(Cut(s, key_mid))
        Me.Email_Address = Cut(s, key_mid)
        Me.Fax_URL = Cut(s, key_mid)
        ' The UTC status times are read before the local ones because each local time below falls
        ' back to its UTC twin.
        Me.StatusGMTDate.Arrived = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.Dispatched = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.Enroute = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.JobAccepted = set_SDT(Cut(s, key_mid))
        Me.Auth_Adj = Cut(s, key_mid)
        Me.Loc_State = Cut(s, key_mid)
        Me.Loc_Zipcode__CHECK_PURPOSE = Cut(s, key_mid)
        Me.Customer_Pager = Cut(s, key_mid)
        Me.Loc_ID = sLong(Cut(s, key_mid))
        Me.Call_UID = sGuid(Cut(s, key_mid))
        Me.StatusGMTDate.CompleteJob = set_SDT(Cut(s, key_mid))
        ' The second argument is handed to set_SDT as the fallback, so an empty or unreadable
        ' local field takes the UTC time converted to this machine's local time.
        Me.StatusDate.Arrived = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Arrived.ToLocalTime)
        Me.StatusDate.Dispatched = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Dispatched.ToLocalTime)
        Me.StatusDate.Enroute = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Enroute.ToLocalTime)
        Me.StatusDate.JobAccepted = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.JobAccepted.ToLocalTime)
        Me.StatusDate.CompleteJob = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.CompleteJob.ToLocalTime)
        Me.Dispatched_Center = Cut(s, key_mid)
        ' Goes through the Schedule_Details setter, which also rebuilds Schedule_Detail.
        Me.Schedule_Details = Cut(s, key_mid)
        Me.Tax_Area = Cut(s, key_mid)
        Me.Tax_Rate = Cut(s, key_mid)
        Me.Veh_Vin = Cut(s, key_mid)
        Me.Account__Vendor_ID = Cut(s, key_mid)
        Me.Account__Tracking_ID = Cut(s, key_mid)
        Me.Account__Extra = Cut(s, key_mid)
        Me.Attached_Forms = Cut(s, key_mid)
        Me.Order_Slot = Cut(s, key_mid)
        Me.Call_Status = Cut(s, key_mid)
        Me.Live_IDs = Cut(s, key_mid)
        Me.Task_Notes = Cut(s, key_mid)
        Me.Close_Information = Cut(s, key_mid)
        Me.Parent_Call = sGuid(Cut(s, key_mid))
        Me.Price_Added_Tax = sDecimal(Cut(s, key_mid))
        Me.isMarked = sBool(Cut(s, key_mid))
        Me.Active_Flags = Cut(s, key_mid)
        ' hasFlags is raised when any flag text is present; an empty value leaves it as it was.
        If Not String.IsNullOrEmpty(Me.Active_Flags) Then Me.hasFlags = True
        Me.Job_Stage = sInt(Cut(s, key_mid))
        Me.Assigned_Techs = Cut(s, key_mid)
        Me.apiPassBack = Cut(s, key_mid) 'Digital Id
        Me.Last_Messages = Cut(s, key_mid)
        Me.Tags = Cut(s, key_mid)
        ' A missing change time defaults to the current UTC time.
        Me.Job_Stage__Changed = set_SDT(Cut(s, key_mid), Now.ToUniversalTime)
        Me.EMPTY_AVAIL = Cut(s, key_mid)
        Me.DT_First_Texted = set_SDT(Cut(s, key_mid), New Date(1980, 1, 1))
        Me.DT_First_Called = set_SDT(Cut(s, key_mid), New Date(1980, 1, 1))

        ' A change time before 2000 is also treated as unset and replaced with the current UTC
        ' time, so stage ages never start from a date decades ago.
        If Job_Stage__Changed.Year < 2000 Then Job_Stage__Changed = Now.ToUniversalTime

        ' Rebuilds the tech display text and list from the Assigned_Techs value just read.
        Me.Decompile__Assigned_Techs()
        ' Applies the same 1 Jan 1980 marker to every status time. Reminder_5Min is not in the
        ' record at all, so this only moves its default value to the marker.
        If Me.StatusGMTDate.Arrived.Year < 1900 Then Me.StatusGMTDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Dispatched.Year < 1900 Then Me.StatusGMTDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Enroute.Year < 1900 Then Me.StatusGMTDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusGMTDate.JobAccepted.Year < 1900 Then Me.StatusGMTDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusGMTDate.CompleteJob.Year < 1900 Then Me.StatusGMTDate.CompleteJob = New Date(1980, 1, 1)
        If Me.StatusDate.Arrived.Year < 1900 Then Me.StatusDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusDate.Dispatched.Year < 1900 Then Me.StatusDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusDate.Enroute.Year < 1900 Then Me.StatusDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusDate.JobAccepted.Year < 1900 Then Me.StatusDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusDate.CompleteJob.Year < 1900 Then Me.StatusDate.CompleteJob = New Date(1980, 1, 1)
        If Me.Reminder_5Min.Year < 1900 Then Me.Reminder_5Min = New Date(1980, 1, 1)
        ' Must follow all the field reads, because it derives the location display values, the
        ' displayed tech and Search_Index from the decoded fields.
        Me.Fill_In_Gaps()
        If Not Core.Load_InProgress Then Decompile__Last_Messages()
    End Sub

    Friend Sub Decompile__Last_Messages()
        ' Cleared first so that repeated calls don't duplicate messages; if the location is
        ' unknown, the list stays empty.
        Last_Messages_List.Clear()
        Dim locDetail = Location.Locations.Get_Location(Loc_ID)
        If Not IsNothing(locDetail) Then
            If Not String.IsNullOrEmpty(Last_Messages) Then
                Dim val = Last_Messages
                Do Until String.IsNullOrEmpty(val)
                    Dim lmsg As New Last_Message__Detail
                    lmsg.DeCompile(val, locDetail)
                    Last_Messages_List.Add(lmsg)
                Loop
            End If
        End If
    End Sub

    Friend Sub Decompile__Assigned_Techs()
        ' Rebuilds both the comma-separated display text and the name list from scratch, and an id
        ' with no known name is shown as the raw id. "*A**B*" splits into "", "A", "", "B", "";
        ' the empty pieces are skipped, giving "Name A, Name B".
        Assigned_Techs__Display = ""
        Assigned_Techs__Display__List.Clear()
        If Not String.IsNullOrEmpty(Assigned_Techs) Then
            Dim IDs = Assigned_Techs.Split({"*"c})
            Dim per_ID As String
            Dim per_name As String = ""
            For Each per_ID In IDs
                If String.IsNullOrEmpty(per_ID) Then Continue For
                per_name = Personnel.Mgr.Get_Per__Name(per_ID)
                If String.IsNullOrEmpty(per_name) Then per_name = per_ID
                Assigned_Techs__Display__List.Add(per_name)
                If String.IsNullOrEmpty(Assigned_Techs__Display) Then
                    Assigned_Techs__Display &= per_name
                Else
                    Assigned_Techs__Display &= ", " & per_name
                End If
            Next
        End If
    End Sub

    Public Sub DeCompile__Full(ByRef sCallInfo As String)
        Dim s As String = Cut(sCallInfo, key_znd)
        Me.Cus_Name = Cut(s, key_mid)
        Me.Phone_CallBack = Cut(s, key_mid)
        Me.Phone_CallID = Cut(s, key_mid)
        Me.Add_Cross = Cut(s, key_mid)
        Me.Address = Cut(s, key_mid)
        Me.Business = Cut(s, key_mid)
        Me.Call_ID = sLong(Cut(s, key_mid))
        Me.MeetAt = Cut(s, key_mid)
        Me.Car_Color = Cut(s, key_mid)
        Me.Car_Make = Cut(s, key_mid)
        Me.Car_Model = Cut(s, key_mid)
        Me.Car_Year = sInt(Cut(s, key_mid))
        Me.Dispatched_By = Cut(s, key_mid)
        Me.Dispatched_By_Length = sLong(Cut(s, key_mid))
        Me.Price_Info = Cut(s, key_mid)
        Me.Price_Quoted = sDouble(Cut(s, key_mid))
        Me.Price_ADJ = sInt(Cut(s, key_mid))
        Me.Extra_Notes = Cut(s, key_mid)
        Me.Status = _sByte(Cut(s, key_mid))
        Me.Task = Cut(s, key_mid)
        Me.Loc = Cut(s, key_mid)
        Me.LocCity = Cut(s, key_mid)
        Me.RCMem = Cut(s, key_mid)
        Me.RCName = Cut(s, key_mid)
        Me.RCPO = Cut(s, key_mid)
        Me.Referral = Cut(s, key_mid)
        Me.Discount = _sByte(Cut(s, key_mid))
        Me.TC = _sByte(Cut(s, key_mid))
        Me.OOA = sDouble(Cut(s, key_mid))
        Me.HoliHaz = sDouble(Cut(s, key_mid))
        Me.Tax = sDouble(Cut(s, key_mid))
        Me.Tech_Direct = Cut(s, key_mid)
        Me.GOA_Amt = sDouble(Cut(s, key_mid))
        Me.Cancelled = sBool(Cut(s, key_mid))
        Me.GPS_Lat = sDouble(Cut(s, key_mid))
        Me.GPS_Lon = sDouble(Cut(s, key_mid))
        Me.ETA_Given = Cut(s, key_mid)
        Me.ETA_Updates = sInt(Cut(s, key_mid))
        Me.Mark_NO_Responce = sBool(Cut(s, key_mid))
        Me.Scheduled_Date = set_SDT(Cut(s, key_mid))
        If Me.Scheduled_Date.Year < 1900 Then Me.Scheduled_Date = New Date(1980, 1, 1)
        Me.Call_ID_New__PHASEOUT = Cut(s, key_mid)
        Me.Quote_Breakdown = Cut(s, key_mid)
        Me.Customer_ZipCode = Cut(s, key_mid)
        Me.Selected_Zone = Cut(s, key_mid)
        Me.ETA_Req_Count = sInt(Cut(s, key_mid))
        Me.Call_Type = Cut(s, key_mid)
        Me.Sleeper_Schedule_Active = sBool(Cut(s, key_mid))
        Me.Sleeper_Schedule_GMT = set_SDT(Cut(s, key_mid))
        If Me.Sleeper_Schedule_GMT.Year < 1900 Then Me.Sleeper_Schedule_GMT = New Date(1980, 1, 1)
        Me.Task_ID = Cut(s, key_mid)
        Me.National_Account = sBool(Cut(s, key_mid))
        Me.RCID = sLong(Cut(s, key_mid))
        Me.Sendout_Info = Cut(s, key_mid)
        Me.Call_ID_Tracker__PHASEOUT = sLong(Cut(s, key_mid))
        Me.Email_Address = Cut(s, key_mid)
        Me.Fax_URL = Cut(s, key_mid)
        Me.StatusGMTDate.Arrived = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.Dispatched = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.Enroute = set_SDT(Cut(s, key_mid))
        Me.StatusGMTDate.JobAccepted = set_SDT(Cut(s, key_mid))
        Me.Auth_Adj = Cut(s, key_mid)
        Me.Loc_State = Cut(s, key_mid)
        Me.Loc_Zipcode__CHECK_PURPOSE = Cut(s, key_mid)
        Me.Customer_Pager = Cut(s, key_mid)
        Me.Loc_ID = sLong(Cut(s, key_mid))
        Me.Call_UID = sGuid(Cut(s, key_mid))
        Me.StatusGMTDate.CompleteJob = set_SDT(Cut(s, key_mid))
        Me.StatusDate.Arrived = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Arrived.ToLocalTime)
        Me.StatusDate.Dispatched = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Dispatched.ToLocalTime)
        Me.StatusDate.Enroute = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.Enroute.ToLocalTime)
        Me.StatusDate.JobAccepted = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.JobAccepted.ToLocalTime)
        Me.StatusDate.CompleteJob = set_SDT(Cut(s, key_mid), Me.StatusGMTDate.CompleteJob.ToLocalTime)
        Me.Dispatched_Center = Cut(s, key_mid)
        Me.Schedule_Details = Cut(s, key_mid)
        Me.Tax_Area = Cut(s, key_mid)
        Me.Tax_Rate = Cut(s, key_mid)
        Me.Veh_Vin = Cut(s, key_mid)
        Me.Account__Vendor_ID = Cut(s, key_mid)
        Me.Account__Tracking_ID = Cut(s, key_mid)
        ' From here on the layout differs from Compile_5, which writes Account__Extra where this
        ' reads InvoiceNum.
        Me.InvoiceNum = sLong(Cut(s, key_mid))
        Me.Attached_Forms = Cut(s, key_mid)
        Me.Cancel_Reason = Cut(s, key_mid)
        Me.Work_Time = sInt(Cut(s, key_mid))
        Me.PayPeroid = set_SDT(Cut(s, key_mid))
        Me.Tech_Mileage = sInt(Cut(s, key_mid))
        Me.Disp_Closed = Cut(s, key_mid)

        If Me.StatusGMTDate.Arrived.Year < 1900 Then Me.StatusGMTDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Dispatched.Year < 1900 Then Me.StatusGMTDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Enroute.Year < 1900 Then Me.StatusGMTDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusGMTDate.JobAccepted.Year < 1900 Then Me.StatusGMTDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusGMTDate.CompleteJob.Year < 1900 Then Me.StatusGMTDate.CompleteJob = New Date(1980, 1, 1)
        If Me.StatusDate.Arrived.Year < 1900 Then Me.StatusDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusDate.Dispatched.Year < 1900 Then Me.StatusDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusDate.Enroute.Year < 1900 Then Me.StatusDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusDate.JobAccepted.Year < 1900 Then Me.StatusDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusDate.CompleteJob.Year < 1900 Then Me.StatusDate.CompleteJob = New Date(1980, 1, 1)
        If Me.Reminder_5Min.Year < 1900 Then Me.Reminder_5Min = New Date(1980, 1, 1)
        Me.Fill_In_Gaps()
    End Sub

    Public Sub DeCompile__Payroll(ByRef sCallInfo As String)
        Dim s As String = Cut(sCallInfo, key_znd)
        Me.Cus_Name = Cut(s, key_mid).Trim
        Me.Phone_CallBack = Cut(s, key_mid).Trim
        Me.Phone_CallID = Cut(s, key_mid).Trim
        Me.Add_Cross = Cut(s, key_mid).Trim
        Me.Address = Cut(s, key_mid).Trim
        Me.Business = Cut(s, key_mid).Trim
        Me.Call_ID = sLong(Cut(s, key_mid).Trim)
        Me.MeetAt = Cut(s, key_mid).Trim
        Me.Car_Color = Cut(s, key_mid).Trim
        Me.Car_Make = Cut(s, key_mid).Trim
        Me.Car_Model = Cut(s, key_mid).Trim
        Me.Car_Year = sInt(Cut(s, key_mid).Trim)
        Me.Dispatched_By = Cut(s, key_mid).Trim
        Me.Dispatched_By_Length = sLong(Cut(s, key_mid).Trim)
        Me.Price_Info = Cut(s, key_mid).Trim
        Me.Price_Quoted = sDouble(Cut(s, key_mid).Trim)
        Me.Price_ADJ = sInt(Cut(s, key_mid).Trim)
        Me.Extra_Notes = Cut(s, key_mid).Trim
        Me.Status = _sByte(Cut(s, key_mid).Trim)
        Me.Task = Cut(s, key_mid).Trim
        Me.Loc = Cut(s, key_mid).Trim
        Me.LocCity = Cut(s, key_mid).Trim
        Me.RCMem = Cut(s, key_mid).Trim
        Me.RCName = Cut(s, key_mid).Trim
        Me.RCPO = Cut(s, key_mid).Trim
        Me.Referral = Cut(s, key_mid).Trim
        Me.Discount = _sByte(Cut(s, key_mid).Trim)
        Me.TC = _sByte(Cut(s, key_mid).Trim)
        Me.OOA = sDouble(Cut(s, key_mid).Trim)
        Me.HoliHaz = sDouble(Cut(s, key_mid).Trim)
        Me.Tax = sDouble(Cut(s, key_mid).Trim)
        Me.Tech_Direct = Cut(s, key_mid).Trim
        Me.GOA_Amt = sDouble(Cut(s, key_mid).Trim)
        Me.Cancelled = sBool(Cut(s, key_mid).Trim)
        Me.GPS_Lat = sDouble(Cut(s, key_mid).Trim)
        Me.GPS_Lon = sDouble(Cut(s, key_mid).Trim)
        Me.ETA_Given = Cut(s, key_mid).Trim
        Me.ETA_Updates = sInt(Cut(s, key_mid).Trim)
        Me.Mark_NO_Responce = sBool(Cut(s, key_mid).Trim)
        Me.Scheduled_Date = set_SDT(Cut(s, key_mid).Trim)
        If Me.Scheduled_Date.Year < 1900 Then Me.Scheduled_Date = New Date(1980, 1, 1)
        Me.Call_ID_New__PHASEOUT = Cut(s, key_mid).Trim
        Me.Quote_Breakdown = Cut(s, key_mid).Trim
        Me.Customer_ZipCode = Cut(s, key_mid).Trim
        Me.Selected_Zone = Cut(s, key_mid).Trim
        Me.ETA_Req_Count = sInt(Cut(s, key_mid).Trim)
        Me.Call_Type = Cut(s, key_mid).Trim
        Me.Sleeper_Schedule_Active = sBool(Cut(s, key_mid).Trim)
        Me.Sleeper_Schedule_GMT = set_SDT(Cut(s, key_mid).Trim)
        If Me.Sleeper_Schedule_GMT.Year < 1900 Then Me.Sleeper_Schedule_GMT = New Date(1980, 1, 1)
        Me.Task_ID = Cut(s, key_mid).Trim
        Me.National_Account = sBool(Cut(s, key_mid).Trim)
        Me.RCID = sLong(Cut(s, key_mid).Trim)
        Me.Sendout_Info = Cut(s, key_mid).Trim
        Me.Call_ID_Tracker__PHASEOUT = sLong(Cut(s, key_mid).Trim)
        Me.Email_Address = Cut(s, key_mid).Trim
        Me.Fax_URL = Cut(s, key_mid).Trim
        Me.StatusGMTDate.Arrived = set_SDT(Cut(s, key_mid).Trim)
        Me.StatusGMTDate.Dispatched = set_SDT(Cut(s, key_mid).Trim)
        Me.StatusGMTDate.Enroute = set_SDT(Cut(s, key_mid).Trim)
        Me.StatusGMTDate.JobAccepted = set_SDT(Cut(s, key_mid).Trim)
        Me.Auth_Adj = Cut(s, key_mid).Trim
        Me.Loc_State = Cut(s, key_mid).Trim
        Me.Loc_Zipcode__CHECK_PURPOSE = Cut(s, key_mid).Trim
        Me.Customer_Pager = Cut(s, key_mid).Trim
        Me.Loc_ID = sLong(Cut(s, key_mid).Trim)
        Me.Call_UID = sGuid(Cut(s, key_mid).Trim)
        Me.StatusGMTDate.CompleteJob = set_SDT(Cut(s, key_mid).Trim)

        Me.StatusDate.Arrived = set_SDT(Cut(s, key_mid).Trim, Me.StatusGMTDate.Arrived.ToLocalTime)
        Me.StatusDate.Dispatched = set_SDT(Cut(s, key_mid).Trim, Me.StatusGMTDate.Dispatched.ToLocalTime)
        Me.StatusDate.Enroute = set_SDT(Cut(s, key_mid).Trim, Me.StatusGMTDate.Enroute.ToLocalTime)
        Me.StatusDate.JobAccepted = set_SDT(Cut(s, key_mid).Trim, Me.StatusGMTDate.JobAccepted.ToLocalTime)
        Me.StatusDate.CompleteJob = set_SDT(Cut(s, key_mid).Trim, Me.StatusGMTDate.CompleteJob.ToLocalTime)

        Me.Dispatched_Center = Cut(s, key_mid).Trim
        Me.Schedule_Details = Cut(s, key_mid).Trim
        Me.Tax_Area = Cut(s, key_mid).Trim
        Me.Tax_Rate = Cut(s, key_mid).Trim
        Me.Veh_Vin = Cut(s, key_mid).Trim
        Me.Account__Vendor_ID = Cut(s, key_mid).Trim
        Me.Account__Tracking_ID = Cut(s, key_mid).Trim
        Me.InvoiceNum = sLong(Cut(s, key_mid).Trim)
        Me.Attached_Forms = Cut(s, key_mid).Trim

        Me.Cancel_Reason = Cut(s, key_mid).Trim
        Me.Work_Time = sInt(Cut(s, key_mid).Trim)
        Me.PayPeroid = set_SDT(Cut(s, key_mid).Trim)
        Me.Tech_Mileage = sInt(Cut(s, key_mid).Trim)
        Me.Disp_Closed = Cut(s, key_mid).Trim
        ' A new Accounting_Fields is created on each decode and parses its own nested field text.
        Me.Acc_Fields = New Accounting_Fields
        Me.Acc_Fields.DeCompile(Cut(s, key_mid).Trim)
        ' Billed is stored as a number and converted back to Billing_Types here.
        Me.Billed = sInt(Cut(s, key_mid).Trim)
        If Me.StatusGMTDate.Arrived.Year < 1900 Then Me.StatusGMTDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Dispatched.Year < 1900 Then Me.StatusGMTDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusGMTDate.Enroute.Year < 1900 Then Me.StatusGMTDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusGMTDate.JobAccepted.Year < 1900 Then Me.StatusGMTDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusGMTDate.CompleteJob.Year < 1900 Then Me.StatusGMTDate.CompleteJob = New Date(1980, 1, 1)
        If Me.StatusDate.Arrived.Year < 1900 Then Me.StatusDate.Arrived = New Date(1980, 1, 1)
        If Me.StatusDate.Dispatched.Year < 1900 Then Me.StatusDate.Dispatched = New Date(1980, 1, 1)
        If Me.StatusDate.Enroute.Year < 1900 Then Me.StatusDate.Enroute = New Date(1980, 1, 1)
        If Me.StatusDate.JobAccepted.Year < 1900 Then Me.StatusDate.JobAccepted = New Date(1980, 1, 1)
        If Me.StatusDate.CompleteJob.Year < 1900 Then Me.StatusDate.CompleteJob = New Date(1980, 1, 1)
        If Me.Reminder_5Min.Year < 1900 Then Me.Reminder_5Min = New Date(1980, 1, 1)
        Me.Fill_In_Gaps()

    End Sub

    Friend Function get__Scheduled_Top_Line() As String
        ' Shopper calls show the literal "Shopper". Otherwise the first line of the schedule
        ' notes, up to the first line feed, is used, and a call with no parsed schedule gets empty
        ' text.
        If Call_Type = "Shopper" Then Return "Shopper"
        If IsNothing(Schedule_Detail) Then Return ""
        Return Peek(Schedule_Detail.Notes, vbLf).Trim
    End Function


    ''' <summary>
    ''' Used for the call stat report and account summary report. Look up numbers at the bottom of these reports
    ''' </summary>
    Friend Function Get__Account_TID() As Integer
        ' Maps the account name in RCName, upper-cased with Nothing treated as empty, to the
        ' numeric code used on the reports; several spellings share one code. The test for code 10
        ' compares without upper-casing, so only the exact mixed-case names match. Unknown names
        ' give 0.
        If If(RCName, "").ToUpper = "TORSARIX" OrElse If(RCName, "").ToUpper = "SIGNATURE" OrElse
            If(RCName, "").ToUpper = "SIGNATURE MOTOR CLUB" OrElse If(RCName, "").ToUpper = "GE FINANCIAL" Then
            Return 1
        ElseIf If(RCName, "").ToUpper = "OBNOLIO" Then
            Return 2
        ElseIf If(RCName, "").ToUpper = "ALLIED" Or If(RCName, "").ToUpper = "ALLIED DISPATCH" Then
            Return 4
        ElseIf If(RCName, "").ToUpper = "USAC" Then
            Return 5
        ElseIf If(RCName, "").ToUpper = "NSD" Or If(RCName, "").ToUpper = "NATION SAFE DRIVERS" Then
            Return 6
        ElseIf If(RCName, "").ToUpper = "QUEST" Then
            Return 7
        ElseIf If(RCName, "").ToUpper = "ROAD AMERICA" Then
            Return 8
        ElseIf If(RCName, "").ToUpper = "ROADSIDE PROTECT" Then
            Return 9
        ElseIf If(RCName, "").ToUpper = "SYBEVIA" OrElse If(RCName, "").ToUpper = "CROSS COUNTRY" OrElse If(RCName, "").ToUpper = "XCOUNTRY" Then
            Return 3
        ElseIf If(RCName, "") = "Sybevia-Swoop" OrElse If(RCName, "") = "Sybevia-Swoop.STAGING" Then
            Return 10
        End If
        Return 0
    End Function

    Friend Sub Add_Tag(tag As Tag__Detail)
        ' Tags holds star-framed ids. Appending a framed id to text that already ends in a star
        ' leaves a doubled star, which the Replace collapses: with framed ids like "*3*" and
        ' "*5*", "*3*" becomes "*3**5*" and then "*3*5*".
        If Not Tags.Contains(tag.getTag_ID_Framed) Then
            Tags &= tag.getTag_ID_Framed
            Tags = Tags.Replace("**", "*")
        End If
    End Sub
    Friend Sub Remove_Tag(tag As Tag__Detail)
        If Tags.Contains(tag.getTag_ID_Framed) Then
            ' Replacing the framed id with a single star keeps the neighbours framed, so "*3*5*"
            ' minus "*5*" gives "*3*"; the collapse then removes any doubled star that is left.
            Tags = Tags.Replace(tag.getTag_ID_Framed, "*")
            Tags = Tags.Replace("**", "*")
        End If
    End Sub

    Friend Function getETA_Given() As String
        ' A nonzero update count replaces the originally given ETA; for example, ETA_Updates 20
        ' gives "20 mins".
        If ETA_Updates = 0 Then Return ETA_Given
        Return ETA_Updates.ToString & " mins"
    End Function

    ''' <summary>
    ''' Everthing suffix or prefix is cut to get the number clean.
    ''' </summary>
    Friend Function ETA_to_Int__Highest() As Integer
        Dim iVal As Integer = 0
        Try
            ' Returns the upper end of a range. "30-45" and "30 to 45" both give 45 because the
            ' part before the separator is cut away; "45 mins" gives 45 from the text before the
            ' first space, and any other text goes straight to Val. Percent signs are dropped
            ' first, and an exception leaves the result at 0.
            If String.IsNullOrEmpty(getETA_Given) Then Return 0
            Dim s As String = getETA_Given.Replace("%", "").Trim
            If s.Contains("-") Then
                Cut(s, "-")
                iVal = Val(s)
            ElseIf s.Contains(" to ") Then
                Cut(s, " to ")
                iVal = Val(s)
            ElseIf s.Contains(" ") Then
                iVal = Val(s.Substring(0, s.IndexOf(" ")))
            Else
                iVal = Val(getETA_Given)
            End If
        Catch ex As Exception
        End Try
        Return iVal
    End Function

    ''' <summary>
    ''' Use this after a change has been operated on. This will load extra data not stored that has to be filled in.
    ''' </summary>
    Friend Sub Fill_In_Gaps()
        ' Loc_FullName starts as the short Loc text and is replaced by the location's full name
        ' when locations are loaded and this call has a positive Loc_ID.
        Me.Loc_FullName = Me.Loc
        If Location.Locations.Location_Loaded AndAlso Me.Loc_ID > 0 Then
            Dim l = Location.Locations.Get_Location(Me.Loc_ID)
            If Not IsNothing(l) Then
                Me.Loc_BackColor = l.Color_Back
                Me.Loc_ForeColor = l.Color_Fore
                Me.Loc_FullName = l.Loc_Name__Full
                ' The local sleeper time is recomputed only while the sleeper schedule is active.
                If Me.Sleeper_Schedule_Active = True Then Me.Sleeper_Schedule_Local = l.Get_Local_Time(Me.Sleeper_Schedule_GMT, Sleeper_Schedule_TZ)
            End If
        End If
        Me.Fill_In_Gaps__Tech()
        ' Search_Index is built from the compiled record with both delimiters turned into spaces
        ' and passed to Index_This, so every stored field can be searched. The index stays stale
        ' after any field change until this runs again.
        Me.Search_Index = Index_This(Me.Compile_5.Replace(key_mid, " ").Replace(key_znd, " "))

    End Sub
    Friend Sub Fill_In_Gaps__Tech()
        ' The literal id "Lanmenix" is shown as it is. Any other set id shows "Unknown" until
        ' personnel are loaded and the person is found.
        If Me._Tech_Direct = "Lanmenix" Then
            Me.Tech_Displayed_ID = "Lanmenix"
        ElseIf String.IsNullOrEmpty(Me._Tech_Direct) Then
            Me.Tech_Displayed_ID = ""
        Else
            Me.Tech_Displayed_ID = "Unknown"
            If Personnel.Mgr.Personnel_Loaded And Not String.IsNullOrEmpty(Me._Tech_Direct) Then
                Dim p = Personnel.Mgr.Get_Per(Me._Tech_Direct)
                If Not IsNothing(p) Then Me.Tech_Displayed_ID = p.Get_Name_Short
            End If
        End If
    End Sub
    Friend Function Get__Acc_Init() As String
        ' Returns Task_Notes when present; otherwise the part of Task before the first dot, so
        ' "AB.Tire" gives "AB", and a Task with no dot gives empty text.
        If String.IsNullOrEmpty(Task_Notes) Then
            If Task.Contains(".") Then Return Peek(Task, ".")
            Return ""
        End If
        Return Task_Notes
    End Function
    Friend Function Get__Task() As String
        ' Returns the part after the first dot: "AB.Tire" gives "Tire", a bare "." gives empty
        ' text, and a Task with no dot is returned whole.
        If Task = "." Then Return ""
        If Task.Contains(".") Then Return Task.Substring(Task.IndexOf(".") + 1)
        Return Task
    End Function
    ''' <summary>
    ''' Use this function to determine which ETA to use
    ''' </summary>
    Friend Function Get_ETA() As String
        ' Scheduled calls show the abbreviated weekday and the day of the month instead of an ETA.
        ' DayOfWeek counts from 0 for Sunday while WeekdayName counts from 1, hence the +1; with
        ' Sunday as the first weekday, a Tuesday the 5th gives "Tue, 5".
        If Status = Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched Or Not String.IsNullOrEmpty(Schedule_Details) Then
            Return WeekdayName(Scheduled_Date.DayOfWeek + 1, True) & ", " & Scheduled_Date.Day
        Else
            Return Me.getETA_Given
        End If
    End Function

    ''' <summary>
    ''' Give me a call record to be predefined with Text and Color. If needed I will change it.
    ''' </summary>
    Friend Sub Set__JAGE(ByRef txtNew As String, ByRef colorNew As Color, ByRef bkColor As Color)
        Try
            ' Sleeper-scheduled calls show "Sch", colored marked, locksmith or scheduled in that
            ' priority. Any other call gets its age since dispatch from Set__JAGE__Detailed. An
            ' exception is logged, and the reference arguments stay as passed in or partly set.
            If Sleeper_Schedule_Active = True Then
                txtNew = "Sch"
                If isMarked Then
                    colorNew = Mgr.Colors.Marked_Job
                ElseIf is_Locksmith() Then
                    colorNew = Mgr.Colors.General_LS_BK
                Else
                    colorNew = Mgr.Colors.Scheduled
                End If
            Else
                Me.Set__JAGE__Detailed(Me.StatusGMTDate.Dispatched.ToLocalTime, Me.Task.IndexOf("LS") = -1, colorNew, txtNew, bkColor)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Set__JAGE", "Calls.Mgr", True)
        End Try
    End Sub
    ''' <summary>
    ''' Give me a call record to be predefined with Text and Color. If needed I will change it.
    ''' </summary>
    Friend Sub Set__SAGE(ByRef txtNew As String, ByRef colorNew As Color, ByRef bkColor As Color)
        Try
            ' Fills the status text and color through the reference arguments. A cancelled call
            ' wins over everything, then an active sleeper schedule, then the case for Status. The
            ' timed cases pass the local time of the event that started that status to
            ' Set__SAGE__Detailed.
            If Me.Cancelled = True Then
                txtNew = "Cancelled**"
                colorNew = Mgr.Colors.Cancelled_Bk
            ElseIf Me.Sleeper_Schedule_Active = True Then
                'LANMENIX
                txtNew = Gen.Gen.Pretty_Time(Me.Sleeper_Schedule_Local) & " " & Me.Sleeper_Schedule_TZ
                If is_Locksmith() Then
                    colorNew = Mgr.Colors.General_LS_BK
                Else
                    colorNew = Mgr.Colors.Scheduled
                End If
                'LANMENIX END
            Else
                Select Case Me.Status
                    Case Pulsar_Call_Screen.Call_Status.Dispatched : Set__SAGE__Detailed(Me.StatusGMTDate.Dispatched.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Dispatched, colorNew, txtNew, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Accepted : Set__SAGE__Detailed(Me.StatusGMTDate.JobAccepted.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Accepted, colorNew, txtNew, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Enroute : Set__SAGE__Detailed(Me.StatusGMTDate.Enroute.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Enroute, colorNew, txtNew, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.On_Site : Set__SAGE__Detailed(Me.StatusGMTDate.Arrived.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.On_Site, colorNew, txtNew, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Canceled : txtNew = "Cancelled**" : colorNew = Mgr.Colors.Cancelled_Bk
                    Case Pulsar_Call_Screen.Call_Status.Direct : Set__SAGE__Detailed(Me.StatusGMTDate.JobAccepted.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Direct, colorNew, txtNew, bkColor)
                    ' These statuses show fixed text; most keep the passed base color, while
                    ' call-required gets its own color.
                    Case Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched : txtNew = "Scheduled**" : colorNew = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Call_Req : txtNew = "Call Req***" : colorNew = Mgr.Colors.Call_Req
                    Case Pulsar_Call_Screen.Call_Status.Pending : txtNew = "Pending" : colorNew = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Waiting_on_Parts : txtNew = "W/Parts" : colorNew = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Waiting_to_Schedule : txtNew = "W/Schedule" : colorNew = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Site_Visit_Required : txtNew = "Visit Req" : colorNew = bkColor

                    ' Any other status is timed from the dispatch time.
                    Case Else : Set__SAGE__Detailed(Me.StatusGMTDate.Dispatched.ToLocalTime, Me.is_Locksmith = False, Me.Status, colorNew, txtNew, bkColor)
                End Select
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Set__SAGE", "Calls.Mgr", True)
        End Try
    End Sub
    Friend Sub Display__Tech(ByRef bkColor As Color)
        If String.IsNullOrEmpty(Tech_Displayed_ID) Then
            ' Column 6 holds the tech. An unassigned call shows "NONE" on the no-tech color, which
            ' Update__Background leaves in place unless the row is being colored as scheduled.
            Call_List_Row.Cells.Item(6).Value = "NONE"
            Call_List_Row.Cells.Item(6).Style.BackColor = Mgr.Colors.No_Tech_Assigned
        Else
            Call_List_Row.Cells.Item(6).Value = Tech_Displayed_ID
            Call_List_Row.Cells.Item(6).Style.BackColor = bkColor
        End If
    End Sub
    Friend Sub Display__Stage(Stage_Title As String, gmt As Date, Stage_ID As Integer)
        ' Column 29 shows the stage title with its id kept in the cell's Tag. Column 28 shows the
        ' time elapsed since gmt, which has to be a UTC time because it is compared with the
        ' current UTC time.
        Call_List_Row.Cells.Item(29).Value = Stage_Title
        Call_List_Row.Cells.Item(29).Tag = Stage_ID
        Call_List_Row.Cells.Item(28).Value = Date_TS.Short_Pretty(DateDiff(DateInterval.Second, gmt, Now.ToUniversalTime))
    End Sub
    Friend Sub Display__SAGE(ByRef bkColor As Color)
        Try
            ' Same decisions as Set__SAGE, but written straight into column 2. Passing
            ' Cells(2).Style.BackColor and Cells(2).Value to ByRef parameters makes Visual Basic
            ' copy the results back into those properties when Set__SAGE__Detailed returns. Unlike
            ' Set__SAGE, the sleeper case here always uses the scheduled color.
            If Me.Cancelled = True Then
                Call_List_Row.Cells.Item(2).Value = "Cancelled**"
                Call_List_Row.Cells.Item(2).Style.BackColor = Mgr.Colors.Cancelled_Bk
            ElseIf Me.Sleeper_Schedule_Active = True Then
                'LANMENIX
                Call_List_Row.Cells.Item(2).Value = Gen.Gen.Pretty_Time(Me.Sleeper_Schedule_Local) & " " & Me.Sleeper_Schedule_TZ
                Call_List_Row.Cells.Item(2).Style.BackColor = Mgr.Colors.Scheduled
                'LANMENIX END
            Else
                Select Case Me.Status
                    Case Pulsar_Call_Screen.Call_Status.Dispatched : Set__SAGE__Detailed(Me.StatusGMTDate.Dispatched.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Dispatched, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Accepted : Set__SAGE__Detailed(Me.StatusGMTDate.JobAccepted.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Accepted, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Enroute : Set__SAGE__Detailed(Me.StatusGMTDate.Enroute.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Enroute, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.On_Site : Set__SAGE__Detailed(Me.StatusGMTDate.Arrived.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.On_Site, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Canceled : Call_List_Row.Cells.Item(2).Value = "Cancelled**" : Call_List_Row.Cells.Item(2).Style.BackColor = Mgr.Colors.Cancelled_Bk
                    Case Pulsar_Call_Screen.Call_Status.Direct : Set__SAGE__Detailed(Me.StatusGMTDate.JobAccepted.ToLocalTime, Me.is_Locksmith = False, Pulsar_Call_Screen.Call_Status.Direct, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                    Case Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched : Call_List_Row.Cells.Item(2).Value = "Scheduled**" : Call_List_Row.Cells.Item(2).Style.BackColor = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Call_Req : Call_List_Row.Cells.Item(2).Value = "Call Req***" : Call_List_Row.Cells.Item(2).Style.BackColor = Mgr.Colors.Call_Req
                    Case Pulsar_Call_Screen.Call_Status.Pending : Call_List_Row.Cells.Item(2).Value = "Pending" : Call_List_Row.Cells.Item(2).Style.BackColor = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Waiting_on_Parts : Call_List_Row.Cells.Item(2).Value = "W/Parts" : Call_List_Row.Cells.Item(2).Style.BackColor = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Waiting_to_Schedule : Call_List_Row.Cells.Item(2).Value = "W/Schedule" : Call_List_Row.Cells.Item(2).Style.BackColor = bkColor
                    Case Pulsar_Call_Screen.Call_Status.Site_Visit_Required : Call_List_Row.Cells.Item(2).Value = "Visit Req" : Call_List_Row.Cells.Item(2).Style.BackColor = bkColor

                    Case Else : Set__SAGE__Detailed(Me.StatusGMTDate.Dispatched.ToLocalTime, Me.is_Locksmith = False, Me.Status, Call_List_Row.Cells.Item(2).Style.BackColor, Call_List_Row.Cells.Item(2).Value, bkColor)
                End Select
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Set__SAGE", "Calls.Mgr", True)
        End Try
    End Sub

    Friend Sub Display__Cancel(ByRef bkColor As Color)
        ' Writes the status text first, then paints the row background in the cancelled color.
        Me.Display__SAGE(bkColor)
        Me.Update__Background(Mgr.Colors.Cancelled_Bk, bkColor)
    End Sub
    Friend Sub Display__Background()
        Dim bkColor As Color
        ' bkColor is the row's base color, which is passed down so that cells can fall back to it;
        ' the priority is marked, locksmith, shopper, then general.
        If isMarked Then
            bkColor = Mgr.Colors.Marked_Job
        ElseIf is_Locksmith() Then
            bkColor = Mgr.Colors.General_LS_BK
        ElseIf Call_Type = "Shopper" Then
            bkColor = Mgr.Colors.Shopper
        Else
            bkColor = Mgr.Colors.General_BK
        End If

        'MARKED Job
        If isMarked Then
            Me.Update__Background(bkColor, bkColor)
            'SELECTED Job
        ElseIf is_Selected Then
            Me.Update__Background(Color.LightGoldenrodYellow, bkColor)
            'Cancelled Job
        ElseIf Cancelled = True AndAlso Not isMarked Then
            Me.Display__Cancel(bkColor)

        ElseIf Call_Type = "Shopper" Then
            Me.Update__Background(Mgr.Colors.Shopper, bkColor)

            'Scheduled Job
        ElseIf Scheduled_Date.Day <> Now.Day AndAlso
            Date.Compare(Scheduled_Date, Now) > 0 Then
            Me.Update__Background(Mgr.Colors.Scheduled, bkColor)
        ElseIf is_Locksmith() Then
            Me.Update__Background(Mgr.Colors.General_LS_BK, bkColor)
        ElseIf Sleeper_Schedule_Active = True Then
            Me.Update__Background(Mgr.Colors.Scheduled, bkColor)

        ElseIf Me.Status = Pulsar_Call_Screen.Call_Status.Dispatched AndAlso
            String.IsNullOrEmpty(Me.Tech_Displayed_ID) AndAlso
            Task_Is_Locksmith(Task) = False AndAlso
            DateDiff(DateInterval.Minute, Me.StatusGMTDate.Dispatched.ToLocalTime, Now) > 14 Then
            Me.Update__Background(Mgr.Colors.General_BK_OLD, bkColor)
        Else
            Me.Update__Background(bkColor, bkColor)
        End If

        ' Education tasks also get their own text color on top of whichever background was chosen.
        If Task.Contains("EDU.") Then
            Me.Update__Foreground(Mgr.Colors.EDU_Fore)
        End If
    End Sub
    Private Sub Update__Background(oColor As Color, ByRef bkColor As Color)
        Try
            ' The tech cell (6) follows the row color only when a tech is shown. Without one, it
            ' keeps the no-tech color, except that a scheduled row gives it the
            ' unassigned-scheduled color.
            If Not String.IsNullOrEmpty(Me.Tech_Displayed_ID) Then
                If Me.Call_List_Row.Cells.Item(6).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(6).Style.BackColor = oColor
            Else
                If oColor = Mgr.Colors.Scheduled Then
                    If Me.Call_List_Row.Cells.Item(6).Style.BackColor <> Mgr.Colors.Scheduled__UnAssigned Then Me.Call_List_Row.Cells.Item(6).Style.BackColor = Mgr.Colors.Scheduled__UnAssigned
                End If
            End If
            ' Each cell is assigned only when its color differs, so repeated refreshes make no
            ' needless style changes. Column 2, which Display__SAGE colors, is not in the list,
            ' and the empty handler ignores failures such as a missing row.
            If Me.Call_List_Row.Cells.Item(3).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(3).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(5).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(5).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(4).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(4).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(12).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(12).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(8).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(8).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(11).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(11).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(7).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(7).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(13).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(13).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(14).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(14).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(16).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(16).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(17).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(17).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(10).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(10).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(20).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(20).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(21).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(21).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(22).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(22).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(29).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(29).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(24).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(24).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(26).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(26).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(25).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(25).Style.BackColor = oColor
            If Me.Call_List_Row.Cells.Item(28).Style.BackColor <> oColor Then Me.Call_List_Row.Cells.Item(28).Style.BackColor = oColor
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Update__Foreground(oColor As Color)
        Try
            ' Same cells as Update__Background plus columns 1 and 2; the tech cell is recolored
            ' only when a tech is shown.
            If Not String.IsNullOrEmpty(Me.Tech_Displayed_ID) Then
                If Me.Call_List_Row.Cells.Item(6).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(6).Style.ForeColor = oColor
            End If
            If Me.Call_List_Row.Cells.Item(1).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(1).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(2).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(2).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(3).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(3).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(5).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(5).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(4).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(4).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(12).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(12).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(8).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(8).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(11).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(11).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(7).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(7).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(13).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(13).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(14).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(14).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(16).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(16).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(17).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(17).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(10).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(10).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(20).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(20).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(21).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(21).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(22).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(22).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(29).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(29).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(24).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(24).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(26).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(26).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(25).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(25).Style.ForeColor = oColor
            If Me.Call_List_Row.Cells.Item(28).Style.ForeColor <> oColor Then Me.Call_List_Row.Cells.Item(28).Style.ForeColor = oColor
        Catch ex As Exception

        End Try
    End Sub
    Friend Sub Set__Expire(ByRef txtNew As String, ByRef colorNew As Color, ByRef bkColor As Color)
        Try
            ' isOld is recalculated on every call and turns True only for a call more than a day
            ' past its ETA; Set__SAGE__Detailed reads it, so running this first affects that
            ' color.
            isOld = False

            ' Sleeper-scheduled calls show nothing in this cell.
            If Me.Sleeper_Schedule_Active = True Then
                txtNew = ""
                colorNew = bkColor
            ElseIf Me.Status = Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched Or
                is_Locksmith() Or
                Not String.IsNullOrEmpty(Me.Schedule_Details) Then
                ' Scheduled, locksmith or schedule-detail calls show the scheduled clock time in
                ' 12-hour form instead of a countdown: 14:05 gives "2:05pm", 12:30 gives "12:30pm"
                ' and 9:00 gives "9:00am". A year of 1980 marks an unset date and shows nothing.
                If Me.Scheduled_Date.Year = 1980 Then
                    txtNew = ""
                ElseIf Me.Scheduled_Date.Hour > 12 Then
                    txtNew = (Me.Scheduled_Date.Hour - 12) & ":" & Format(Me.Scheduled_Date.Minute, "00") & "pm"
                ElseIf Me.Scheduled_Date.Hour = 12 Then
                    txtNew = Me.Scheduled_Date.Hour & ":" & Format(Me.Scheduled_Date.Minute, "00") & "pm"
                Else
                    txtNew = (Me.Scheduled_Date.Hour) & ":" & Format(Me.Scheduled_Date.Minute, "00") & "am"
                End If
                colorNew = bkColor
            ElseIf Val(Me.getETA_Given) > 0 Then
                Dim iTime As Integer = 0
                ' On site, the text is the ETA left at arrival: the ETA minus the minutes from
                ' dispatch to arrival. An ETA of 45 with arrival 30 minutes after dispatch shows
                ' "15mins".
                If Me.Status = Pulsar_Call_Screen.Call_Status.On_Site Then
                    iTime = Val(Me.getETA_Given) - DateDiff(DateInterval.Minute, Me.StatusGMTDate.Dispatched.ToLocalTime, Me.StatusGMTDate.Arrived.ToLocalTime)
                    txtNew = iTime & "mins"
                    colorNew = Color.MediumTurquoise

                Else
                    If Me.ETA_Update___NOT_USED <> "" Then
                        Dim sTime() As String = Me.ETA_Update___NOT_USED.Split("+")
                        Dim iCount As Integer = sTime.GetUpperBound(0)
                        For cnt As Integer = 1 To iCount
                            sTime(0) &= sTime(cnt)
                        Next
                        iTime = sTime(0)
                    End If


                    ' Otherwise, with ETA_Update___NOT_USED empty, the result is the ETA minus the
                    ' minutes since dispatch. ETA 45 dispatched 50 minutes ago gives "-5mins";
                    ' dispatched 195 minutes ago it gives -150, shown as "-2.5 hrs". Below minus
                    ' one day the value is shown in days and the call is marked old.
                    iTime = (iTime + Val(Me.getETA_Given) - DateDiff(DateInterval.Minute, Me.StatusGMTDate.Dispatched.ToLocalTime, Now))
                    Select Case iTime

                        Case Is < -1440
                            ' The / operator gives a fractional result, formatted to at most two
                            ' decimals, so -2880 shows "-2 days".
                            txtNew = "-" & ((iTime * -1) / 1440).ToString("##0.##") & " days"
                            Me.isOld = True

                        Case Is < -60
                            txtNew = "-" & ((iTime * -1) / 60).ToString("##0.##") & " hrs"
                            Me.isOld = False

                        Case Else
                            txtNew = iTime & "mins"

                    End Select
                    colorNew = bkColor
                End If
            Else
                txtNew = Me.ETA_Update___NOT_USED
                colorNew = bkColor
            End If
        Catch
            ' Any failure leaves an empty cell on the base color.
            txtNew = ""
            colorNew = bkColor
        End Try
    End Sub

    Private Sub Set__JAGE__Detailed(Call_Time As DateTime, oNotLS As Boolean, ByRef c As Color, ByRef sTxt As String, ByRef bkColor As Color)
        Dim sString As String = ""
        ' Elapsed time since Call_Time in seconds, later split into hours and minutes for display.
        Dim lRange As Decimal = DateDiff(DateInterval.Second, Call_Time, Now)
        Dim lTotMin As Decimal = lRange / 60
        Dim lTotHour As Decimal = lRange / 60 / 60

        Dim iHours As Integer = 0
        Dim iMinutes As Integer = 0

        ' Under a day, an age over an hour shows h:mm up to two hours and decimal hours beyond
        ' that, and an age under an hour shows 0:mm. 5,400 s gives "1:30" and 11,520 s gives
        ' "3.2h". A day or more shows decimal days, or decimal years past 365 days.
        If lRange < 60 * 60 * 24 Then
            If lRange > 60 * 60 Then
                'Next Layer
                iHours = Math.Floor(lRange / 60 / 60)
                lRange = lRange - (iHours * 60 * 60)
                iMinutes = lRange / 60
                If iHours > 2 Then
                    sString = lTotHour.ToString("#0.#h")
                Else
                    sString = iHours & ":" & iMinutes.ToString("00")
                End If
            Else
                sString = "0" & ":" & (lRange / 60).ToString("00")
            End If
        Else
            'Next Layer d
            Dim lTotDay As Decimal = lRange / 60 / 60 / 24
            If lTotDay > 365 Then
                sString = (lTotDay / 365).ToString("#0.#y")
            Else
                sString = lTotDay.ToString("#0.#d")
            End If
        End If
        ' Locksmith calls take the locksmith color. Otherwise the color is yellow above 34 and
        ' below 40 minutes, orange above 39 and below 50, red above 49, and the base color below
        ' that. An active sleeper schedule or a schedule for a later day overrides all of these.
        If Me.is_Locksmith Then
            c = Mgr.Colors.General_LS_BK
        ElseIf lTotMin > 34 And lTotMin < 40 Then
            c = Color.Yellow
        ElseIf lTotMin > 39 And lTotMin < 50 Then
            c = Color.Orange
        ElseIf lTotMin > 49 Then
            c = Color.Red
        Else
            c = bkColor
        End If

        If Me.Sleeper_Schedule_Active = True Or is_Scheduled__Beyond_Today() Then
            c = Mgr.Colors.Scheduled
        End If

        sTxt = sString
    End Sub
    Public Function is_Scheduled__Beyond_Today() As Boolean
        ' True only for a call with parsed schedule details whose date falls on another day of the
        ' month and is still in the future.
        If String.IsNullOrEmpty(Me.Schedule_Details) Then Return False
        If IsNothing(Me.Schedule_Detail) Then Return False

        If Me.Scheduled_Date.Day <> Now.Day AndAlso
        Date.Compare(Scheduled_Date, Now) > 0 Then
            Return True
        End If

        Return False
    End Function
    Private Sub Set__SAGE__Detailed(Call_Time As DateTime, oNotLS As Boolean, bStatus As Byte, ByRef c As Color, ByRef sTxt As String, ByRef bkColor As Color)
        Dim sString As String = ""
        Dim lTotMin As Double = 0
        Dim lTotHour As Double = 0
        ' Starts from the base color; only the branches below change it.
        c = bkColor
        Dim tim = Now
        ' oNotLS False means a locksmith call. For those, with a status code under 20, the text is
        ' the plain age from the tick difference: negative shows nothing, over 1439 minutes shows
        ' days, over 60 shows hours, and anything else shows minutes, so 90 minutes gives "1.5h".
        If oNotLS = False AndAlso bStatus < 20 Then
            lTotMin = (tim.Hour * 60 + tim.Minute) - (Call_Time.Hour * 60 + Call_Time.Minute)
            lTotMin = TimeSpan.FromTicks(tim.Ticks - Call_Time.Ticks).TotalMinutes

            If lTotMin < 0 Then
                sString = ""
            ElseIf lTotMin > 1439 Then
                sString = (lTotMin / 60 / 24).ToString("#0.#") & "d"
            ElseIf lTotMin > 60 Then
                sString = (lTotMin / 60).ToString("#0.#") & "h"
            Else
                sString = lTotMin.ToString("#0") & "m"
            End If
        Else
            ' Every other case: an event on another day of the month shows its clock time, colored
            ' locksmith, general when Set__Expire has marked the call old, or scheduled otherwise.
            If Not (Call_Time.Day = tim.Day) Then
                sString = Call_Time.Hour & ":" & Format(Call_Time.Minute, "00")
                If is_Locksmith() Then
                    c = Mgr.Colors.General_LS_BK
                ElseIf Me.isOld Then
                    c = Mgr.Colors.General_BK
                Else
                    c = Mgr.Colors.Scheduled
                End If

            Else
                ' Same day: the minutes come from the clock-of-day difference, are colored by the
                ' same limits as Set__JAGE__Detailed, and are shown as h:mm by taking whole hours
                ' out, so 135 minutes gives "2:15". A negative difference shows the event's clock
                ' time.
                lTotMin = (tim.Hour * 60 + tim.Minute) - (Call_Time.Hour * 60 + Call_Time.Minute)
                If lTotMin > 34 And lTotMin < 40 Then
                    c = Color.Yellow
                ElseIf lTotMin > 39 And lTotMin < 50 Then
                    c = Color.Orange
                ElseIf lTotMin > 49 Then
                    c = Color.Red
                End If

                If lTotMin < 0 Then
                    sString = Call_Time.Hour & ":" & Format(Call_Time.Minute, "00")
                Else
                    Do While lTotMin > 59
                        lTotHour = lTotHour + 1
                        lTotMin = lTotMin - 60
                    Loop
                    sString = lTotHour & ":" & Format(lTotMin, "00")
                End If
                ' Locksmith calls that reach this branch drop the limit color and keep the base
                ' color.
                If oNotLS = False Then c = bkColor
            End If
        End If
        ' The prefix names the status. An accepted locksmith call shows only "Accepted" with no
        ' time, and both Direct codes share one prefix.
        Select Case bStatus
            Case Pulsar_Call_Screen.Call_Status.Dispatched : sString = "Disp> " & sString
            Case Pulsar_Call_Screen.Call_Status.Accepted
                If oNotLS = True Then
                    sString = "Acpt> " & sString
                Else
                    sString = "Accepted"
                End If
            Case Pulsar_Call_Screen.Call_Status.Enroute : sString = "Enrou> " & sString
            Case Pulsar_Call_Screen.Call_Status.On_Site : sString = "Onsit> " & sString
            Case Pulsar_Call_Screen.Call_Status.Canceled : sString = "Cancelled"
            Case Pulsar_Call_Screen.Call_Status.Direct, Pulsar_Call_Screen.Call_Status.Direct_OLD : sString = "Direc> " & sString
            Case Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched : sString = "Sch> " & sString
            Case Pulsar_Call_Screen.Call_Status.Call_Req : sString = "CallR> " & sString
            Case Pulsar_Call_Screen.Call_Status.Approaching : sString = "Appro> " & sString
        End Select
        sTxt = sString
        sString = Nothing
        lTotMin = Nothing
        lTotHour = Nothing
        tim = Nothing
    End Sub
    Friend Function Get__Task_Img() As Bitmap
        ' Picks the task icon by substring tests on Task. The first match wins and several tests
        ' overlap (a task containing "Pick.Bus" also contains "Pick"), so moving a test changes
        ' which icon appears. Locksmith tasks have their own short list, with the unknown icon as
        ' the default.
        If Not Task_Is_Locksmith(Task) Then
            If Task.Contains("EDU") Then
                If Task.Contains("CDU") Then
                    Return My.Resources.tedu
                ElseIf Task.Contains("Pick") Then
                    Return My.Resources.tedupick
                Else
                    Return My.Resources.tcar
                End If
            ElseIf Sleeper_Schedule_Active Then
                Return My.Resources.scheduled

            ElseIf Task.IndexOf("CDU") > -1 Then
                Return My.Resources.tcar
            ElseIf Task.Contains("Pick.Bus") Then
                Return My.Resources.task_pickbus
            ElseIf Task.Contains("Pick.Res") Then
                Return My.Resources.task_pickres
            ElseIf Task.Contains("PadLock") Then
                Return My.Resources.task_padlockremove
            ElseIf Task.Contains("MTR") Then
                Return My.Resources.task_tirereplacec
            ElseIf Task.Contains("Sec.Serv") Then
                Return My.Resources.task_camwgear
            ElseIf Task.Contains("Sec.Inst") Then
                Return My.Resources.task_camwcheckd
            ElseIf Task.Contains("Busy") Then
                Return My.Resources.task_busy
            ElseIf Task.IndexOf("Tire") > -1 Then
                Return My.Resources.ttire
            ElseIf Task.IndexOf("Air") > -1 Then
                Return My.Resources.tair
            ElseIf Task.IndexOf("Gas") > -1 Then
                Return My.Resources.tgas
            ElseIf Task.Contains("JS") Or Task.Contains("Jump") Then
                Return My.Resources.tjump
            ElseIf Task.IndexOf("Pick") > -1 Then
                Return My.Resources.tpick
            ElseIf Task.IndexOf("Msg") > -1 Then
                Return My.Resources.tmsg
            ElseIf Task.IndexOf("VI") > -1 Then
                Return My.Resources.lookup
            ElseIf Task.IndexOf("Bat") > -1 Then
                Return My.Resources.Battery
            ElseIf Task.IndexOf("UK") Then
                Return My.Resources.tuk
            End If
            Return My.Resources.tuk
        Else
            If Task.Contains("Bus.LS") Then
                Return My.Resources.ls_bus2
            ElseIf Task.Contains("Res.LS") Then
                Return My.Resources.ls_res2
            ElseIf Task.Contains("Auto.LS") Then
                Return My.Resources.ls_auto
            End If
            Return My.Resources.tuk
        End If
    End Function

    Friend Sub Import_From_Old(tcall As strucCallDetail)
        ' Copies a legacy call structure into this object. The source's one dispatch date is used
        ' for every status timestamp, in both the UTC and the local set.
        Me.Cus_Name = tcall.CustomerName
        Me.InvoiceNum = tcall.InvoiceNum

        Me.StatusGMTDate.Dispatched = tcall.Date_Dispatched.ToUniversalTime
        Me.StatusGMTDate.Arrived = tcall.Date_Dispatched.ToUniversalTime
        Me.StatusGMTDate.CompleteJob = tcall.Date_Dispatched.ToUniversalTime
        Me.StatusGMTDate.Enroute = tcall.Date_Dispatched.ToUniversalTime
        Me.StatusGMTDate.JobAccepted = tcall.Date_Dispatched.ToUniversalTime
        Me.StatusGMTDate.UT_Time = tcall.Date_Dispatched.ToUniversalTime

        Me.StatusDate.Dispatched = tcall.Date_Dispatched
        Me.StatusDate.Arrived = tcall.Date_Dispatched
        Me.StatusDate.CompleteJob = tcall.Date_Dispatched

        Me.StatusDate.Enroute = tcall.Date_Dispatched
        Me.StatusDate.JobAccepted = tcall.Date_Dispatched
        Me.StatusDate.UT_Time = tcall.Date_Dispatched
        Me.Task = tcall.Task
        Me.Price_Quoted = tcall.Quoted
        Me.RCName = tcall.Account
        Me.TC = tcall.TC
        Me.OOA = tcall.OOA
        Me.HoliHaz = tcall.HolHaz

        Me.Status = tcall.Status
        ' A Void status is imported as Completed.
        If Me.Status = Pulsar_Call_Screen.Call_Status.Void Then Me.Status = Pulsar_Call_Screen.Call_Status.Completed
        Me.Tech_Direct = tcall.TechID
        Me.Extra_Notes = tcall.Notes
        ' Notes and ExtraInfo are joined with no separator.
        Me.Extra_Notes &= tcall.ExtraInfo
        Me.Cancel_Reason = tcall.CancelReason
        Me.Dispatched_By = tcall.Processed_By
        Me.Loc = tcall.Location
        Me.RCMem = tcall.Acc_Mem
        Me.RCPO = tcall.Acc_PO
        ' A fresh id from Get_Special_ID becomes both the tracker id and Call_ID.
        Me.Call_ID_Tracker__PHASEOUT = Get_Special_ID()
        Me.Call_ID = Me.Call_ID_Tracker__PHASEOUT
        Me.Call_ID_New__PHASEOUT = ""

        Me.Auth_Adj = tcall.Auth_Adj
        Me.LocCity = tcall.Sub_Area
        ' A city of Nothing falls back to the location text, but an empty string is kept.
        If IsNothing(Me.LocCity) Then Me.LocCity = Me.Loc
    End Sub
    Friend Sub Import_From_A(tcall As WelroTra.PRIRELOR.Accounting.ACall__Detail)
        ' Same mapping as Import_From_Old, reading from an accounting call record instead.
        With tcall
            Me.Cus_Name = .CustomerName
            Me.InvoiceNum = .InvoiceNum
            Me.StatusGMTDate.Dispatched = .Date_Dispatched.ToUniversalTime
            Me.StatusGMTDate.Arrived = .Date_Dispatched.ToUniversalTime
            Me.StatusGMTDate.CompleteJob = .Date_Dispatched.ToUniversalTime
            Me.StatusGMTDate.Enroute = .Date_Dispatched.ToUniversalTime
            Me.StatusGMTDate.JobAccepted = .Date_Dispatched.ToUniversalTime
            Me.StatusGMTDate.UT_Time = .Date_Dispatched.ToUniversalTime

            Me.StatusDate.Dispatched = .Date_Dispatched
            Me.StatusDate.Arrived = .Date_Dispatched
            Me.StatusDate.CompleteJob = .Date_Dispatched
            Me.StatusDate.Enroute = .Date_Dispatched
            Me.StatusDate.JobAccepted = .Date_Dispatched
            Me.StatusDate.UT_Time = .Date_Dispatched
            Me.Task = .Task
            Me.Price_Quoted = .Quoted
            Me.RCName = .Account
            Me.TC = .TC
            Me.OOA = .OOA
            Me.HoliHaz = .HolHaz
            Me.Status = .Status
            If Me.Status = Pulsar_Call_Screen.Call_Status.Void Then Me.Status = Pulsar_Call_Screen.Call_Status.Completed
            Me.Tech_Direct = .TechID
            Me.Extra_Notes = .Notes
            Me.Extra_Notes &= .ExtraInfo
            Me.Cancel_Reason = .CancelReason
            Me.Dispatched_By = .Processed_By
            Me.Loc = .Location
            Me.RCMem = .Acc_Mem
            Me.RCPO = .Acc_PO
            Me.Call_ID_Tracker__PHASEOUT = Get_Special_ID()
            Me.Call_ID = Me.Call_ID_Tracker__PHASEOUT
            Me.Call_ID_New__PHASEOUT = ""

            Me.Auth_Adj = .Auth_Adj
            Me.LocCity = .Sub_Area
            If IsNothing(Me.LocCity) Then Me.LocCity = Me.Loc
        End With
    End Sub

    Friend Function is_Shopper() As Boolean
        Return Me.Call_Type = "Shopper"
    End Function
    Friend Function is_LanneRo() As Boolean
        ' Needs a tracking id as well as the exact, case-sensitive account name.
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return False
        Return RCName = "LanneRo"
    End Function
    ''' <summary>
    ''' TM tracking_id will have a *TM* to indicate towmagic.
    ''' </summary>
    Friend Function is_TowMagic() As Boolean
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return False
        ' Looks for the framed "*TM*" segment anywhere in the tracking id.
        Return Account__Tracking_ID.Contains("*TM*")
    End Function
    Friend Function is_Swoop() As Boolean
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return False
        ' Matches the production account name or its staging form, each only with a tracking id
        ' present; is_Swoop_Test checks the staging name alone.
        If RCName = "Sybevia-Swoop" Then Return True
        Return is_Swoop_Test()
    End Function

    Friend Function is_Swoop_Test() As Boolean
        If String.IsNullOrEmpty(Account__Tracking_ID) Then Return False
        Return RCName = "Sybevia-Swoop.STAGING"
    End Function
    Friend Function is_EDU() As Boolean
        ' A substring test, so any task containing those three letters counts.
        Return Task.Contains("EDU")
    End Function
    Friend Function get_Status() As String
        ' Readable status names. Both Direct codes read "Directed", and unlisted values fall back
        ' to the enum's own ToString.
        Select Case Status
            Case Pulsar_Call_Screen.Call_Status.Accepted : Return "Accepted"
            Case Pulsar_Call_Screen.Call_Status.Dispatched : Return "Dispatched"
            Case Pulsar_Call_Screen.Call_Status.Enroute : Return "Enroute"
            Case Pulsar_Call_Screen.Call_Status.On_Site : Return "On Site"
            Case Pulsar_Call_Screen.Call_Status.Completed : Return "Completed"
            Case Pulsar_Call_Screen.Call_Status.Canceled : Return "Canceled"
            Case Pulsar_Call_Screen.Call_Status.GOA : Return "GOA"
            Case Pulsar_Call_Screen.Call_Status.Void : Return "Void"
            Case Pulsar_Call_Screen.Call_Status.Quote : Return "Quote"
            Case Pulsar_Call_Screen.Call_Status.NO_Pay : Return "No Pay"
            Case Pulsar_Call_Screen.Call_Status.GOA_NO_Pay : Return "GOA NO Pay"
            Case Pulsar_Call_Screen.Call_Status.Repair_Fee : Return "Repair Fee"
            Case Pulsar_Call_Screen.Call_Status.Message : Return "Message"
            Case Pulsar_Call_Screen.Call_Status.Scheduled : Return "Scheduled"
            Case Pulsar_Call_Screen.Call_Status.Call_Req : Return "Call Required"
            Case Pulsar_Call_Screen.Call_Status.Direct_OLD : Return "Directed"
            Case Pulsar_Call_Screen.Call_Status.Direct : Return "Directed"
            Case Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched : Return "Scheduled Dispatched"
            Case Pulsar_Call_Screen.Call_Status.Approaching : Return "Approaching"
            Case Pulsar_Call_Screen.Call_Status.Nav : Return "Nav"
            Case Pulsar_Call_Screen.Call_Status.Pending : Return "Pending"
            Case Pulsar_Call_Screen.Call_Status.Waiting_on_Parts : Return "Waiting on Parts"
            Case Pulsar_Call_Screen.Call_Status.Waiting_to_Schedule : Return "Waiting to Schedule"
            Case Pulsar_Call_Screen.Call_Status.Site_Visit_Required : Return "Site Visit Required"
            Case Else : Return Status.ToString
        End Select
    End Function

    Friend Sub update_Event_Log(targetTech As String, eAction As Loggingx.Event_Log.Tech_Actions, Msg As String)
        ' Sends the target tech, the current user's id and the message as strings, the action as a
        ' number, and the call's Loc_ID and Call_UID.
        Dim myID As String = My_Settings.MeMe.ID
        WCF_Engine.SendData(4020, WCF_Engine.Sections.Active_Jobs, Loc_ID, 0, New String() {targetTech, myID, Msg}, {0, eAction}, {Call_UID})
    End Sub

    Friend Sub update_Assigned_Tech(per_ID As String)
        ' Appends the framed id, so two techs give "*A**B*". The display list skips a name it
        ' already holds, but the raw string and the display text are appended every time.
        Assigned_Techs &= "*" & per_ID & "*"
        per_ID = Personnel.Mgr.Get_Per__Name_or_ID(per_ID)
        If Not Assigned_Techs__Display__List.Contains(per_ID) Then Assigned_Techs__Display__List.Add(per_ID)
        If String.IsNullOrEmpty(Assigned_Techs__Display) Then
            Assigned_Techs__Display &= per_ID
        Else
            Assigned_Techs__Display &= ", " & per_ID
        End If
    End Sub

    Friend Sub remove_Assigned_Tech(per_ID As String)
        ' Removes the framed id and then rebuilds the display text and list from what remains, so
        ' "*A**B*" minus B leaves "*A*" and the display "Name A".
        Assigned_Techs__Display__List.Remove(Personnel.Mgr.Get_Per__Name_or_ID(per_ID))
        Assigned_Techs = Assigned_Techs.Replace("*" & per_ID & "*", "")
        Decompile__Assigned_Techs()
    End Sub

    Friend Function is_Mine_or_Available() As Boolean
        ' True when no tech is assigned or the assigned tech is the current user.
        If String.IsNullOrEmpty(Me._Tech_Direct) Then Return True
        If Me._Tech_Direct = My_Settings.MeMe.ID Then Return True
        Return False
    End Function

    Friend Function get_Flag_Img() As Bitmap
        If CInt(Rnd() * 3) > 1 Then
            Return My.Resources.dollar_empty_16x
        Else
            Return (CombineImagesSideBySide(My.Resources.dollar_empty_16x, My.Resources.dollar_empty_16x))
        End If
    End Function
    Friend Function hasFlag(id As Integer) As Boolean
        ' Same comma-framed test as isFlagged.
        Return Me.Active_Flags.Contains("," & id & ",")
    End Function
    Friend Shared Function get_Flag_Img(id As String) As Bitmap
        ' Icon for a flag id given as text; ids other than "1" to "4" give Nothing.
        Select Case id
            Case "1" : Return My.Resources.dollar_paid_16x '"Payment Applied"
            Case "2" : Return My.Resources.dollar_partial_16x '"Partial/Deposit Applied"
            Case "3" : Return My.Resources.cam2_20x '"Customer Supplied Image(s)"
            Case "4" : Return My.Resources.dollar_empty_16x '"Customer Received Payment Details"
        End Select
        Return Nothing
    End Function
    Friend Shared Function get_Flag_Description(id As String) As String
        ' Description for the same flag ids; unknown ids give Nothing.
        Select Case id
            Case "1" : Return "Payment Applied"
            Case "2" : Return "Partial/Deposit Applied"
            Case "3" : Return "Customer Supplied Image(s)"
            Case "4" : Return "Customer Received Payment Details"
        End Select
        Return Nothing
    End Function
    Public Function AddPaddingToImage(originalImage As Image, padding As Integer) As Image
        ' Creates a new bitmap that is larger by padding on every side, clears it to transparent
        ' and draws the original at the padding offset, so 16x16 with padding 2 gives 20x20. The
        ' returned bitmap is new and belongs to the caller.
        Dim paddedImage As New Bitmap(originalImage.Width + 2 * padding, originalImage.Height + 2 * padding)

        Using g As Graphics = Graphics.FromImage(paddedImage)
            g.Clear(Color.Transparent)
            g.DrawImage(originalImage, padding, padding)
        End Using

        Return paddedImage
    End Function

    Public Function AddSidePaddingToImage(originalImage As Image, padding As Integer) As Image
        ' Same as AddPaddingToImage but pads left and right only, so 16x16 with padding 2 gives
        ' 20x16.
        Dim paddedImage As New Bitmap(originalImage.Width + 2 * padding, originalImage.Height)

        Using g As Graphics = Graphics.FromImage(paddedImage)
            g.Clear(Color.Transparent)
            g.DrawImage(originalImage, padding, 0)
        End Using

        Return paddedImage
    End Function

    Public Function CombineImagesSideBySide(image1 As Image, image2 As Image) As Image
        ' The width is the sum and the height is that of the taller image, and the second image
        ' starts where the first ends: 16x16 beside 20x20 gives 36x20 with the second image at x
        ' 16.
        Dim combinedWidth As Integer = image1.Width + image2.Width
        Dim combinedHeight As Integer = Math.Max(image1.Height, image2.Height)
        Dim combinedImage As New Bitmap(combinedWidth, combinedHeight)

        Using g As Graphics = Graphics.FromImage(combinedImage)
            g.Clear(Color.Transparent)
            g.DrawImage(image1, 0, 0)
            g.DrawImage(image2, image1.Width, 0)
        End Using

        Return combinedImage
    End Function

    Friend Sub set_Flag(tag As Integer, Optional removeID As Integer = 0)
        ' Optionally drops removeID first, then adds tag once, keeping the ",a,b," shape. ",2,"
        ' with set_Flag(1, 2) becomes "," after the removal and then ",1,"; an empty list gets
        ' ",1," directly.
        If removeID > 0 AndAlso Active_Flags.Contains("," & removeID & ",") Then
            Active_Flags = Active_Flags.Replace("," & removeID & ",", ",").Replace(",,", ",")
        End If

        Me.hasFlags = True
        If String.IsNullOrEmpty(Active_Flags) Then
            Active_Flags = "," & tag & ","
        ElseIf Not Active_Flags.Contains("," & tag & ",") Then
            Active_Flags &= tag & ","
        End If
    End Sub
    Friend Sub remove_Flag(removeID As Integer)
        ' Removing a framed id leaves one comma in its place, so ",1,4," minus 1 gives ",4,".
        ' Removing the last flag leaves ",", which clears hasFlags.
        Active_Flags = Active_Flags.Replace("," & removeID & ",", ",").Replace(",,", ",")
        If String.IsNullOrEmpty(Active_Flags) OrElse Active_Flags = "," Then Me.hasFlags = False
    End Sub

    Friend Sub update_Flag(id As String)
        ' A flag already present does nothing. Flags 1, 2 and 4 replace one another: setting one
        ' of them while another of the three is present swaps out the first one found, in the
        ' order tested, through set_Flag and sends code 11110 with the new and old ids.
        If Not Active_Flags.Contains("," & id & ",") Then
            If id = 1 Then
                If Active_Flags.Contains(",2,") Then
                    set_Flag(id, 2)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "2"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                ElseIf Active_Flags.Contains(",4,") Then
                    set_Flag(id, 4)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "4"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                End If
            ElseIf id = 2 Then
                If Active_Flags.Contains(",1,") Then
                    set_Flag(id, 1)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "1"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                ElseIf Active_Flags.Contains(",4,") Then
                    set_Flag(id, 4)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "4"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                End If
            ElseIf id = 4 Then
                If Active_Flags.Contains(",2,") Then
                    set_Flag(id, 2)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "2"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                ElseIf Active_Flags.Contains(",1,") Then
                    set_Flag(id, 1)
                    'Replacing the job
                    WCF_Engine.SendData(11110, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id, "1"},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

                    Return
                End If

            End If
            ' No swap applied, so the flag is simply added and sent with code 11100.
            set_Flag(id, 0)
            WCF_Engine.SendData(11100, WCF_Engine.Sections.Active_Jobs, 0, Core.My_Connection_ID,
                        New String() {id},
                        {Core.My_Connection_ID, Me.Loc_ID}, {Me.Call_UID}) 'log to event log

        End If
    End Sub
End Class
End Namespace
