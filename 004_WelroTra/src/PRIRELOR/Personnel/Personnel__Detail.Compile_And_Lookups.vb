Imports System.Security.Cryptography
Imports System.ServiceModel.Configuration
Imports WelroTra.PRIRELOR.Personnel

Namespace PRIRELOR.Personnel
Partial Public Class Personnel__Detail


#Region "Access Levels"
    ''' <summary>
    ''' Each of the three LANMENIX setters copies its value into one of these fields, but nothing in
    ''' this code reads them; every value is persisted through Live_IDs.
    ''' </summary>
    Private _LANMENIX_ID As String
    Private _LANMENIX_Fee As String
    Private _LANMENIX_Fraction As String

#End Region

    ''' <summary>
    ''' Removes every comma, so "Smith, John" becomes "Smith John".
    ''' </summary>
    Friend Function get_Swoop_Name() As String
        Return Me.Display_Name.Replace(",", "")
    End Function

    ''' <summary>
    ''' Looks up Master_Location_New. When no location matches, it falls back to the first entry of
    ''' Loc_List, so at least one location must be loaded before this is called.
    ''' </summary>
    Friend Function get_Default_Location() As Location.Location__Detail
        Dim l As Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(Me.Master_Location_New)

        If IsNothing(l) Then
            Return PRIRELOR.Location.Locations.Loc_List()(0)
        Else
            Return l
        End If

    End Function

    ''' <summary>
    ''' Same fallback rule as get_Default_Location: when no master account is linked to
    ''' Master_Location_New, the first loaded master account is returned, so that list must not be
    ''' empty.
    ''' </summary>
    Friend Function get_Default_MA() As Master_Account.Master_Account__Detail
        Dim MA As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(Me.Master_Location_New)

        If IsNothing(MA) Then
            Return Master_Account.MA_Mgr.Master_Accounts(0)
        Else
            Return MA
        End If

    End Function

    Sub New()
        OutBound(0) = ""
        OutBound(1) = ""
        OutBound(2) = ""
        OutBound(3) = ""
        OutBound(4) = ""
    End Sub


    Sub Reset_Local()
        Payroll_Pro_List.Clear()
    End Sub

    ''' <summary>
    ''' JobTitle holds the integer value of a Mgr.Job_Titles member, and exactly these four titles
    ''' count as field staff or owner.
    ''' </summary>
    Function is_Field_OR_Owner() As Boolean

        Select Case JobTitle
            Case Mgr.Job_Titles.Tech, Mgr.Job_Titles.Locksmith, Mgr.Job_Titles.Field_Manager, Mgr.Job_Titles.Owner
                Return True

            Case Else
                Return False

        End Select

    End Function

    ''' <summary>
    ''' A stored 0 means no colour was chosen and is shown as gray. Any other value is an ARGB
    ''' integer as produced by Color.ToArgb, for example the value of Color.Red.ToArgb, which turns
    ''' back into red here.
    ''' </summary>
    Friend Function Techs_Color() As Color

        If Me.Techs_Color_Int = 0 Then
            Return Color.Gray

        Else
            Return Color.FromArgb(Me.Techs_Color_Int)

        End If

    End Function

    Public Function Job_Title__To_String() As String
        Return Mgr.GetJob(Me.JobTitle)
    End Function

    Public Function Compile_v5() As String
        Return "" _
                & Display_Name & key_mid _
                & Login_Name & key_mid _
                & ID & key_mid _
                & JobTitle.ToString & key_mid _
                & Me.Location & key_mid _
                & Contact_Email & key_mid _
                & Contact_Home & key_mid _
                & Contact_Per & key_mid _
                & Contact_Work & key_mid _
                & Skill_Set.CDU.ToString & key_mid _
                & Skill_Set.General_Locksmithing.ToString & key_mid _
                & Skill_Set.KeyGen_Mech.ToString & key_mid _
                & Skill_Set.KeyGen_Transponder.ToString & key_mid _
                & Skill_Set.Lockpick.ToString & key_mid _
                & Skill_Set.Mini_Storage.ToString & key_mid _
                & Skill_Set.ReKey.ToString & key_mid _
                & Skill_Set.RS_Gas.ToString & key_mid _
                & Skill_Set.RS_JS.ToString & key_mid _
                & Skill_Set.RS_Tire.ToString & key_mid _
                & Skill_Set.Safe_ATM.ToString & key_mid _
                & OutBound(1) & key_mid _
                & OutBound_Used(1).ToString & key_mid _
                & OutBound_Type(1).ToString & key_mid _
                & OutBound(2) & key_mid _
                & OutBound_Used(2).ToString & key_mid _
                & OutBound_Type(2).ToString & key_mid _
                & OutBound(3) & key_mid _
                & OutBound_Used(3).ToString & key_mid _
                & OutBound_Type(3).ToString & key_mid _
                & OutBound(4) & key_mid _
                & OutBound_Used(4).ToString & key_mid _
                & OutBound_Type(4).ToString & key_mid _
                & Payroll.Core_TC1 & key_mid _
                & Payroll.Core_TC2 & key_mid _
                & Payroll.Core_TC3 & key_mid _
                & Payroll.Core_TC4 & key_mid _
                & Payroll.Core_TC5 & key_mid _
                & Payroll.Core_Tire_TC1 & key_mid _
                & Payroll.Core_Tire_TC2 & key_mid _
                & Payroll.Core_Tire_TC3 & key_mid _
                & Payroll.Core_Tire_TC4 & key_mid _
                & Payroll.Core_Tire_TC5 & key_mid _
                & Payroll.Account_TC1 & key_mid _
                & Payroll.Account_TC2 & key_mid _
                & Payroll.Account_TC3 & key_mid _
                & Payroll.Account_TC4 & key_mid _
                & Payroll.Account_TC5 & key_mid _
                & Payroll.MedDuty_TC1 & key_mid _
                & Payroll.MedDuty_TC2 & key_mid _
                & Payroll.MedDuty_TC3 & key_mid _
                & Payroll.MedDuty_TC4 & key_mid _
                & Payroll.MedDuty_TC5 & key_mid _
                & Payroll.Account_Tire_TC1 & key_mid _
                & Payroll.Account_Tire_TC2 & key_mid _
                & Payroll.Account_Tire_TC3 & key_mid _
                & Payroll.Account_Tire_TC4 & key_mid _
                & Payroll.Account_Tire_TC5 & key_mid _
                & Payroll.EDU_CDU_TC1 & key_mid _
                & Payroll.EDU_CDU_TC2 & key_mid _
                & Payroll.EDU_CDU_TC3 & key_mid _
                & Payroll.EDU_CDU_TC4 & key_mid _
                & Payroll.EDU_CDU_TC5 & key_mid _
                & Payroll.EDU_Pick_TC1 & key_mid _
                & Payroll.EDU_Pick_TC2 & key_mid _
                & Payroll.EDU_Pick_TC3 & key_mid _
                & Payroll.EDU_Pick_TC4 & key_mid _
                & Payroll.EDU_Pick_TC5 & key_mid _
                & Payroll.CDU_EDU & key_mid _
                & Payroll.Pick_EDU & key_mid _
                & Payroll.GOA & key_mid _
                & Payroll.Dead & key_mid _
                & Payroll.HolHaz & key_mid _
                & Payroll.OOA & key_mid _
                & Payroll.Pick & key_mid _
                & Payroll.LS & key_mid _
                & Payroll.Parts & key_mid _
                & Payroll.Labor & key_mid _
                & Payroll.Taxable_Income.ToString & key_mid _
                & Block_CDU.ToString & key_mid _
                & Block_LP.ToString & key_mid _
                & Block_LS.ToString & key_mid _
                & Block_Msg.ToString & key_mid _
                & InActive.ToString & key_mid _
                & Invisible.ToString & key_mid _
                & Working.ToString & key_mid _
                & Access_Levels & key_mid _
                & House & key_mid _
                & Devices & key_mid _
                & Emp_ID.ToString & key_mid _
                & Locs & key_mid _
                & Location_Group.ToString & key_mid _
                & Call_Sign & key_mid _
                & Dispatch_Center & key_mid _
                & Location_Access & key_mid _
                & Access_Set & key_mid _
                & Displayed_ID & key_mid _
                & Alert_Emergency.ToString & key_mid _
                & Alert_Updates.ToString & key_mid _
                & Techs_Color_Int.ToString & key_mid _
                & Master_Location.ToString & key_mid _
                & Payroll.Pick_TC1 & key_mid _
                & Payroll.Pick_TC2 & key_mid _
                & Payroll.Pick_TC3 & key_mid _
                & Payroll.Pick_TC4 & key_mid _
                & Payroll.Pick_TC5 & key_mid _
                & Payroll.Labor_TC1 & key_mid _
                & Payroll.Labor_TC2 & key_mid _
                & Payroll.Labor_TC3 & key_mid _
                & Payroll.Labor_TC4 & key_mid _
                & Payroll.Labor_TC5 & key_mid _
                & Country & key_mid _
                & GPS__Device_ID.ToString & key_mid _
                & URL_Veh & key_mid _
                & URL_Tech & key_mid _
                & GPS__Active.ToString & key_mid _
                & Mobile_Settings & key_mid _
                & Master_Location_New.ToString & key_mid _
                & Status.ToString & key_mid _
                & MA_ID.ToString & key_mid _
                & UID.ToString & key_mid _
                & Trace_Logs.ToString & key_mid _
                & Opt_Operations.ToString & key_mid _
                & Opt_AccReports.ToString & key_mid _
                & Payroll_Settings & key_mid _
                & Live_IDs & key_mid _
                & Name_First & key_mid _
                & Name_Last & key_mid _
                & Title & key_mid _
                & Misc_Settings & key_mid _
                & SkillSets__Assigned_Skills & key_mid _
                & SkillSets__Assigned_Groups & key_mid _
                & key_znd
    End Function
    ''' <summary>
    ''' Reads one record written by Compile_v5. Each Cut call takes the text up to the next key_mid
    ''' off the front of s, so the statements must keep the exact field order of Compile_v5; any
    ''' shift puts every later value in the wrong field.
    ''' </summary>
    Public Sub Decompile_v5(ByRef sPer As String)


        ' sPer is ByRef, so one whole record up to key_znd is removed from the caller's string and
        ' the next call reads the next record.
        Dim s As String = Cut(sPer, key_znd)

        Me.Display_Name = Cut(s, key_mid).Trim
        Me.Login_Name = Cut(s, key_mid).Trim
        Me.ID = Cut(s, key_mid).Trim
        ' sInt converts back the number that Compile_v5 wrote with JobTitle.ToString.
        Me.JobTitle = sInt(Cut(s, key_mid))
        Me.Location = Cut(s, key_mid).Trim
        Me.Contact_Email = Cut(s, key_mid).Trim
        Me.Contact_Home = Cut(s, key_mid).Trim
        Me.Contact_Per = Cut(s, key_mid).Trim
        Me.Contact_Work = Cut(s, key_mid).Trim
        Me.Skill_Set.CDU = sBool(Cut(s, key_mid))
        Me.Skill_Set.General_Locksmithing = sBool(Cut(s, key_mid))
        Me.Skill_Set.KeyGen_Mech = sBool(Cut(s, key_mid))
        Me.Skill_Set.KeyGen_Transponder = sBool(Cut(s, key_mid))
        Me.Skill_Set.Lockpick = sBool(Cut(s, key_mid))
        Me.Skill_Set.Mini_Storage = sBool(Cut(s, key_mid))
        Me.Skill_Set.ReKey = sBool(Cut(s, key_mid))
        Me.Skill_Set.RS_Gas = sBool(Cut(s, key_mid))
        Me.Skill_Set.RS_JS = sBool(Cut(s, key_mid))
        Me.Skill_Set.RS_Tire = sBool(Cut(s, key_mid))
        Me.Skill_Set.Safe_ATM = sBool(Cut(s, key_mid))
        ' Slots 1 to 4 each carry three values in a fixed order: address, used flag, then type.
        Me.OutBound(1) = Cut(s, key_mid)
        ' CType turns the "True"/"False" text from Compile_v5 into a Boolean, and throws if the
        ' text cannot be converted. The fields read through sBool do not go through this cast.
        Me.OutBound_Used(1) = CType(Cut(s, key_mid), Boolean)
        Me.OutBound_Type(1) = CType(Cut(s, key_mid), Byte)
        Me.OutBound(2) = Cut(s, key_mid)
        Me.OutBound_Used(2) = CType(Cut(s, key_mid), Boolean)
        Me.OutBound_Type(2) = CType(Cut(s, key_mid), Byte)
        Me.OutBound(3) = Cut(s, key_mid)
        Me.OutBound_Used(3) = CType(Cut(s, key_mid), Boolean)
        Me.OutBound_Type(3) = CType(Cut(s, key_mid), Byte)
        Me.OutBound(4) = Cut(s, key_mid)
        Me.OutBound_Used(4) = CType(Cut(s, key_mid), Boolean)
        Me.OutBound_Type(4) = CType(Cut(s, key_mid), Byte)
        Me.Payroll.Core_TC1 = Cut(s, key_mid)
        Me.Payroll.Core_TC2 = Cut(s, key_mid)
        Me.Payroll.Core_TC3 = Cut(s, key_mid)
        Me.Payroll.Core_TC4 = Cut(s, key_mid)
        Me.Payroll.Core_TC5 = Cut(s, key_mid)
        Me.Payroll.Core_Tire_TC1 = Cut(s, key_mid)
        Me.Payroll.Core_Tire_TC2 = Cut(s, key_mid)
        Me.Payroll.Core_Tire_TC3 = Cut(s, key_mid)
        Me.Payroll.Core_Tire_TC4 = Cut(s, key_mid)
        Me.Payroll.Core_Tire_TC5 = Cut(s, key_mid)
        Me.Payroll.Account_TC1 = Cut(s, key_mid)
        Me.Payroll.Account_TC2 = Cut(s, key_mid)
        Me.Payroll.Account_TC3 = Cut(s, key_mid)
        Me.Payroll.Account_TC4 = Cut(s, key_mid)
        Me.Payroll.Account_TC5 = Cut(s, key_mid)
        Me.Payroll.MedDuty_TC1 = Cut(s, key_mid)
        Me.Payroll.MedDuty_TC2 = Cut(s, key_mid)
        Me.Payroll.MedDuty_TC3 = Cut(s, key_mid)
        Me.Payroll.MedDuty_TC4 = Cut(s, key_mid)
        Me.Payroll.MedDuty_TC5 = Cut(s, key_mid)
        Me.Payroll.Account_Tire_TC1 = Cut(s, key_mid)
        Me.Payroll.Account_Tire_TC2 = Cut(s, key_mid)
        Me.Payroll.Account_Tire_TC3 = Cut(s, key_mid)
        Me.Payroll.Account_Tire_TC4 = Cut(s, key_mid)
        Me.Payroll.Account_Tire_TC5 = Cut(s, key_mid)
        Me.Payroll.EDU_CDU_TC1 = Cut(s, key_mid)
        Me.Payroll.EDU_CDU_TC2 = Cut(s, key_mid)
        Me.Payroll.EDU_CDU_TC3 = Cut(s, key_mid)
        Me.Payroll.EDU_CDU_TC4 = Cut(s, key_mid)
        Me.Payroll.EDU_CDU_TC5 = Cut(s, key_mid)
        Me.Payroll.EDU_Pick_TC1 = Cut(s, key_mid)
        Me.Payroll.EDU_Pick_TC2 = Cut(s, key_mid)
        Me.Payroll.EDU_Pick_TC3 = Cut(s, key_mid)
        Me.Payroll.EDU_Pick_TC4 = Cut(s, key_mid)
        Me.Payroll.EDU_Pick_TC5 = Cut(s, key_mid)
        Me.Payroll.CDU_EDU = Cut(s, key_mid)
        Me.Payroll.Pick_EDU = Cut(s, key_mid)
        Me.Payroll.GOA = Cut(s, key_mid)
        Me.Payroll.Dead = Cut(s, key_mid)
        Me.Payroll.HolHaz = Cut(s, key_mid)
        Me.Payroll.OOA = Cut(s, key_mid)
        Me.Payroll.Pick = Cut(s, key_mid)
        Me.Payroll.LS = Cut(s, key_mid)
        Me.Payroll.Parts = Cut(s, key_mid)
        Me.Payroll.Labor = Cut(s, key_mid)
        ' Taxable_Income is written with ToString and read back as a Byte.
        Me.Payroll.Taxable_Income = CType(Cut(s, key_mid), Byte)
        Me.Block_CDU = CType(Cut(s, key_mid), Boolean)
        Me.Block_LP = CType(Cut(s, key_mid), Boolean)
        Me.Block_LS = CType(Cut(s, key_mid), Boolean)
        Me.Block_Msg = CType(Cut(s, key_mid), Boolean)
        Me.InActive = CType(Cut(s, key_mid), Boolean)
        Me.Invisible = CType(Cut(s, key_mid), Boolean)
        Me.Working = sBool(Cut(s, key_mid))
        Me.Access_Levels = Cut(s, key_mid)
        Me.House = Cut(s, key_mid)
        Me.Devices = Cut(s, key_mid)
        Me.Emp_ID = sLong(Cut(s, key_mid))
        Me.Locs = Cut(s, key_mid)
        Me.Location_Group = sLong(Cut(s, key_mid))
        Me.Call_Sign = Cut(s, key_mid)
        Me.Dispatch_Center = Cut(s, key_mid)
        Me.Location_Access = Cut(s, key_mid)
        Me.Access_Set = Cut(s, key_mid)
        Me.Displayed_ID = Cut(s, key_mid)
        Me.Alert_Emergency = CType(Cut(s, key_mid), Boolean)
        Me.Alert_Updates = CType(Cut(s, key_mid), Boolean)
        Me.Techs_Color_Int = sInt(Cut(s, key_mid))
        ' Master_Location is a Single here; the Long Master_Location_New is read separately
        ' further on.
        Me.Master_Location = sSingle(Cut(s, key_mid))
        Me.Payroll.Pick_TC1 = Cut(s, key_mid)
        Me.Payroll.Pick_TC2 = Cut(s, key_mid)
        Me.Payroll.Pick_TC3 = Cut(s, key_mid)
        Me.Payroll.Pick_TC4 = Cut(s, key_mid)
        Me.Payroll.Pick_TC5 = Cut(s, key_mid)
        Me.Payroll.Labor_TC1 = Cut(s, key_mid)
        Me.Payroll.Labor_TC2 = Cut(s, key_mid)
        Me.Payroll.Labor_TC3 = Cut(s, key_mid)
        Me.Payroll.Labor_TC4 = Cut(s, key_mid)
        Me.Payroll.Labor_TC5 = Cut(s, key_mid)
        Me.Country = Cut(s, key_mid)
        Me.GPS__Device_ID = sLong(Cut(s, key_mid))
        Me.URL_Veh = Cut(s, key_mid)
        Me.URL_Tech = Cut(s, key_mid)
        Me.GPS__Active = sBool(Cut(s, key_mid))
        Me.Mobile_Settings = Cut(s, key_mid)
        Me.Master_Location_New = sLong(Cut(s, key_mid))
        Me.Status = sInt(Cut(s, key_mid))
        Me.MA_ID = sLong(Cut(s, key_mid))
        ' UID is written with Guid.ToString and parsed back by sGuid.
        Me.UID = sGuid(Cut(s, key_mid))

        Me.Trace_Logs = sBool(Cut(s, key_mid))
        Me.Opt_Operations = sBool(Cut(s, key_mid))
        Me.Opt_AccReports = sBool(Cut(s, key_mid))
        Me.Payroll_Settings = Cut(s, key_mid)
        Me.Live_IDs = Cut(s, key_mid)
        Me.Name_First = Cut(s, key_mid)
        Me.Name_Last = Cut(s, key_mid)
        Me.Title = Cut(s, key_mid)
        Me.Misc_Settings = Cut(s, key_mid)
        ' Misc_Settings has just been replaced, so the cached Hide_From_Schedule value is marked
        ' stale and is parsed again on its next read.
        Me.Reset_Misc_Settings()
        Me.SkillSets__Assigned_Skills = Cut(s, key_mid)
        Me.SkillSets__Assigned_Groups = Cut(s, key_mid)
        ' Recompiles the record just loaded, turns both delimiters into spaces and upper-cases the
        ' result, so Misc.Index_This receives the text of every field. This must stay after the
        ' last field is read.
        Me.Indexed_Data = Misc.Index_This(Compile_v5().Replace(key_mid, " ").Replace(key_znd, " ").ToUpper())

    End Sub

    ''' <summary>
    ''' Hide_From_Schedule is the only cached option. Any later option that caches its value needs
    ''' its flag cleared here as well.
    ''' </summary>
    Private Sub Reset_Misc_Settings()
        Me._Hide_From_Schedule_IsSet = False
    End Sub

#Region "     Public Properties"
    ''' <summary>
    ''' Reads Misc_Settings key 1 through sBool on first access and caches the result. The setter
    ''' writes through to Misc_Settings, so Compile_v5 persists it. The Boolean reaches
    ''' set_Misc_Settings as "True"/"False" text, so setting False on an existing entry removes that
    ''' entry.
    ''' </summary>
    Public Property Hide_From_Schedule As Boolean
        Get
            If Not _Hide_From_Schedule_IsSet Then
                _Hide_From_Schedule = sBool(Me.get_Misc_Settings(Misc_Settings__Options.Hide_From_Schedule))
                _Hide_From_Schedule_IsSet = True
            End If

            Return _Hide_From_Schedule
        End Get

        Set(ByVal value As Boolean)
            Me.set_Misc_Settings(Misc_Settings__Options.Hide_From_Schedule, value)
            _Hide_From_Schedule = value
            _Hide_From_Schedule_IsSet = True
        End Set
    End Property

    ''' <summary>
    ''' Stored in Live_IDs under key 1. The getter reads Live_IDs, not _LANMENIX_ID.
    ''' </summary>
    Public Property LANMENIX_ID As String
        Get
            ' Returns the value stored under key "1" in Live_IDs, or "" when there is none.
            Return Me.get_LiveID(1)
        End Get
        Set(ByVal Value As String)
            Me.set_LiveID(1, Value)
            _LANMENIX_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as decimal text under key 2. When the key is absent, sDecimal receives an empty
    ''' string.
    ''' </summary>
    Public Property LANMENIX_Fee As Decimal
        Get
            Return sDecimal(Me.get_LiveID(2))
        End Get
        Set(value As Decimal)
            Me.set_LiveID(2, value.ToString)
            _LANMENIX_Fee = value
        End Set
    End Property

    ''' <summary>
    ''' Uses key 3 of Live_IDs, with the same text round-trip as LANMENIX_Fee.
    ''' </summary>
    Property LANMENIX_Fraction_NEVERSEND As Decimal

        Get
            Return sDecimal(Me.get_LiveID(3))
        End Get
        Set(value As Decimal)
            Me.set_LiveID(3, value.ToString)
            _LANMENIX_Fraction = value
        End Set
    End Property


#End Region


#Region "Live_IDs   --  Lanmenix = 1;   Fee = 2;  Fraction = 3"

    ''' <summary>
    ''' Rebuilds Live_IDs entry by entry. Each entry has the form id:data followed by the separator.
    ''' Data replaces an existing id in place, empty data removes it, and an unknown id is appended
    ''' at the end. Example: with entries 1:A and 2:B, set_LiveID("2", "C") gives 1:A then 2:C, and
    ''' set_LiveID("1", "") leaves only 2:B.
    ''' </summary>
    Private Sub set_LiveID(ByVal id As String, ByVal data As String)

        Dim s = Me.Live_IDs
        Dim w As String = ""
        Dim i As String

        Dim t As String
        Dim b As Boolean = False

        ' Cut removes each entry from the copy s, so the loop ends once every entry has been
        ' copied or replaced.
        While Not String.IsNullOrEmpty(s)
            t = Cut(s, "Z9v%")
            i = Cut(t, ":")

            ' Keys are compared as text, so "1" and "01" are different keys.
            If i = id Then
                b = True
                If Not String.IsNullOrEmpty(data) Then w &= i & ":" & data & "Z9v%"
            Else
                w &= i & ":" & t & "Z9v%"
            End If
        End While

        ' Appends only when the key was not found and there is a value to store.
        If Not b Then
            If Not String.IsNullOrEmpty(data) Then w &= id & ":" & data & "Z9v%"
        End If

        Me.Live_IDs = w
    End Sub

    ''' <summary>
    ''' Returns the text after the first ":" of the first entry whose key equals id, or "" when no
    ''' entry matches. LANMENIX_ID, LANMENIX_Fee and the Fraction property all read through this.
    ''' </summary>
    Private Function get_LiveID(ByVal id As String) As String
        Dim s = Me.Live_IDs
        Dim t As String

        While Not String.IsNullOrEmpty(s)
            t = Cut(s, "Z9v%")
            If Cut(t, ":") = id Then
                Return t
            End If
        End While

        Return ""

    End Function


#End Region

    '==================================================================================================
    '==================================================================================================
    'FROM V4 UBUNTU
    '==================================================================================================
    '==================================================================================================

    '==================================================================================================
    'Return Vehicle Make/Model/Year/Color/Plate
    '==================================================================================================
    Friend Function get_Vehicle_Name() As String

        '--------------------------------------------------------------------------------------
        ' Check to make sure we have a valid  vehicle detail
        '--------------------------------------------------------------------------------------
        If IsNothing(Me.App_Status) Then Return ""
        ' Vehicle_ID 0 means no vehicle is assigned.
        If Me.App_Status.Vehicle_ID = 0 Then Return ""

        ' in_Vehicle caches the lookup. It is reloaded only when it is empty or belongs to a
        ' different Vehicle_ID than the current one.
        If IsNothing(Me.App_Status.in_Vehicle) Then
            Me.App_Status.in_Vehicle = Vehicles.get_Vehicle(Me.App_Status.Vehicle_ID)

        ElseIf Me.App_Status.in_Vehicle.AutoNum <> Me.App_Status.Vehicle_ID Then
            Me.App_Status.in_Vehicle = Vehicles.get_Vehicle(Me.App_Status.Vehicle_ID)

        End If

        If IsNothing(Me.App_Status.in_Vehicle) Then
            Return ""

        Else
            Return Me.App_Status.in_Vehicle.Title

        End If


    End Function
    Friend Function Vehicle_Name() As String
        Return get_Vehicle_Name()
    End Function

    '==================================================================================================
    'Get Vehicle Image URL from Vehicle List Object or the Personnel URL_Veh
    '==================================================================================================
    Friend Function get_Vehicle_Image() As String

        '------------------------------------------------------------------------------------------------------
        'Assign the Personnel URL_Veh when:
        ' 1. Personnel object didn't return a valid Vehicle object
        ' 2. Vehicle object has no Vehicle Image
        '------------------------------------------------------------------------------------------------------
        Dim Veh As Vehicles.Vehicle_Details = Me.get_Vehicle()

        If IsNothing(Veh) Then
            Return Me.URL_Veh

        ElseIf String.IsNullOrEmpty(Veh.Vehicle_Image) Then
            Return Me.URL_Veh

        Else
            Return Veh.Vehicle_Image

        End If

    End Function
    Friend Function Vehicle_Image() As String
        Return get_Vehicle_Image()
    End Function

    '==================================================================================================
    'Get Vehicle Object for Technician
    '==================================================================================================
    Friend Function get_Vehicle() As Vehicles.Vehicle_Details

        '--------------------------------------------------------------------------------------
        ' Check to make sure we have a valid  vehicle detail
        '--------------------------------------------------------------------------------------
        If IsNothing(Me.App_Status) Then Return Nothing
        If Me.App_Status.Vehicle_ID = 0 Then Return Nothing

        ' Same cache as get_Vehicle_Name, so get_Vehicle_Image and get_Vehicle_GPS_Active_ID share
        ' one cached lookup instead of a new one on each call.
        If IsNothing(Me.App_Status.in_Vehicle) Then
            Me.App_Status.in_Vehicle = Vehicles.get_Vehicle(Me.App_Status.Vehicle_ID)

        ElseIf Me.App_Status.in_Vehicle.AutoNum <> Me.App_Status.Vehicle_ID Then
            Me.App_Status.in_Vehicle = Vehicles.get_Vehicle(Me.App_Status.Vehicle_ID)

        End If

        If IsNothing(Me.App_Status.in_Vehicle) Then
            Return Nothing

        Else
            Return Me.App_Status.in_Vehicle

        End If

    End Function
    Friend Function Vehicle() As Vehicles.Vehicle_Details
        Return get_Vehicle()
    End Function

    '==================================================================================================
    'Get Vehicle ID for Technician when the Vehicle has a GPS Device
    '==================================================================================================
    Friend Function get_Vehicle_GPS_Active_ID() As Long

        ' Returns the vehicle's AutoNum only when its GPS_Device_ID text is non-empty; 0 means
        ' there is no vehicle or no GPS device.
        Dim Veh As Vehicles.Vehicle_Details = Me.get_Vehicle()

        If IsNothing(Veh) Then
            Return 0

        ElseIf String.IsNullOrEmpty(Veh.GPS_Device_ID) Then
            Return 0

        Else
            Return Veh.AutoNum

        End If

    End Function

#Region "Misc Setting Format   -   #:DATA%"
    ''' <summary>
    ''' Uses the same rebuild scheme as set_LiveID, but keys are compared as integers through sInt,
    ''' so an entry stored with key "01" still matches option 1. An existing entry is removed when
    ''' data is empty, "False", "false" or "0". A missing entry is appended whenever data is
    ''' non-empty, including "False".
    ''' </summary>
    Private Sub set_Misc_Settings(ByVal id As Misc_Settings__Options, ByVal data As String)
        Dim s = Me.Misc_Settings
        Dim w As String = ""
        Dim i As Integer

        Dim t As String
        Dim b As Boolean = False

        While Not String.IsNullOrEmpty(s)
            t = Cut(s, "Z9v%")
            i = sInt(Cut(t, ":"))

            If i = id Then
                b = True
                If Not (String.IsNullOrEmpty(data) Or data = "False" Or data = "false" Or data = "0") Then w &= i & ":" & data & "Z9v%"

            Else
                w &= i & ":" & t & "Z9v%"

            End If

        End While

        If Not b Then
            If Not String.IsNullOrEmpty(data) Then w &= id & ":" & data & "Z9v%"
        End If

        Me.Misc_Settings = w

    End Sub

    ''' <summary>
    ''' Returns the value of the first entry whose key parses to id, or "" when no entry matches.
    ''' </summary>
    Private Function get_Misc_Settings(ByVal id As Misc_Settings__Options) As String

        Dim s = Me.Misc_Settings
        Dim t As String

        While Not String.IsNullOrEmpty(s)
            t = Cut(s, "Z9v%")

            If sInt(Cut(t, ":")) = id Then
                Return t

            End If

        End While

        Return ""

    End Function
#End Region

    ''' <summary>
    ''' Trim covers either part being empty; for example, with only Name_Last = "Doe" the result is
    ''' "Doe", not " Doe".
    ''' </summary>
    Public Function get_Name_Full() As String
        Return (Me.Name_First & " " & Me.Name_Last).Trim
    End Function
    Public Function Name_Full() As String
        Return get_Name_Full()
    End Function

    ''' <summary>
    ''' With View_Tech_Names on, returns Call_Sign, or Display_Name when there is no call sign. With
    ''' it off, returns only Displayed_ID.
    ''' </summary>
    Public Function Get_Name_Short() As String

        If My_Settings.View_Tech_Names Then

            If Me.Call_Sign = "" Then
                Return Me.Display_Name

            Else
                Return Me.Call_Sign

            End If

        Else
            Return Me.Displayed_ID

        End If

    End Function

    ''' <summary>
    ''' For a "Last, First" display name, Cut removes everything up to the comma, so "Smith, John"
    ''' gives "John". Otherwise the first word is taken, so "John Smith" gives "John".
    ''' </summary>
    Public Function Get_Name__First() As String

        If String.IsNullOrEmpty(Me.Display_Name) Then Return ""

        If Me.Display_Name.Contains(",") Then
            Dim s As String = Me.Display_Name
            Cut(s, ",")
            Return s.Trim

        Else
            Return Peek(Me.Display_Name, " ").Trim

        End If

    End Function

    ''' <summary>
    ''' "Smith, John" gives "Smith". Without a comma, Cut removes the first word and the rest is
    ''' returned untrimmed, so "John Smith" gives "Smith".
    ''' </summary>
    Public Function Get_Name__Last() As String

        If String.IsNullOrEmpty(Me.Display_Name) Then Return ""

        Dim s As String = Me.Display_Name

        If Me.Display_Name.Contains(",") Then
            Return Cut(s, ",").Trim

        Else
            Dim f As String = Cut(s, " ").Trim
            Return s

        End If

    End Function


    Public Function get_Name__Internal() As String
        Return Me.Get_Name
    End Function


    ''' <summary>
    ''' Call_Sign takes priority over Display_Name, and Displayed_ID is appended in brackets after
    ''' two spaces, e.g. "Unit4  [17]".
    ''' </summary>
    Public Function Get_Name() As String

        If My_Settings.View_Tech_Names Then
            If Me.Call_Sign = "" Then
                Return Me.Display_Name & "  [" & Me.Displayed_ID & "]"

            Else
                Return Me.Call_Sign & "  [" & Me.Displayed_ID & "]"

            End If

        Else
            If Me.Call_Sign = "" Then
                Return Me.Display_Name & "  [" & Me.Displayed_ID & "]"

            Else
                Return Me.Call_Sign & "  [" & Me.Displayed_ID & "]"

            End If

        End If

    End Function

    ''' <summary>
    ''' Checks only slots 1 to 4, the same slots Compile_v5 persists. A slot counts when its used
    ''' flag is set and Misc.is_Email accepts its text.
    ''' </summary>
    Public Function Is_Receiving_Email() As Boolean

        For i = 1 To 4

            If Me.OutBound_Used(i) AndAlso Misc.is_Email(Me.OutBound(i)) Then
                Return True

            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' True when the record has no ID or its Emp_ID is 0.
    ''' </summary>
    Public Function Ignore_Standard() As Boolean

        If String.IsNullOrEmpty(Me.ID) Then
            Return True
        ElseIf Me.Emp_ID = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Stricter than Ignore_Standard: it also skips the Administrator job title and anyone marked
    ''' Invisible or InActive.
    ''' </summary>
    Public Function Ignore() As Boolean

        If String.IsNullOrEmpty(Me.ID) Then
            Return True

        ElseIf Me.Emp_ID = 0 Then
            Return True

        ElseIf Me.JobTitle = Mgr.Job_Titles.Administrator Then
            Return True

        ElseIf Me.Invisible Then
            Return True

        ElseIf Me.InActive Then
            Return True


        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns False when this person is blocked from the task's category. The category checks run
    ''' in order: locksmith first, then text containing "PICK", then "MSG", and anything else is
    ''' treated as CDU. A "MSG" task with Block_Msg off falls through to the CDU check, so task
    ''' "MSG" with only Block_CDU set returns False.
    ''' </summary>
    Public Function Pass_Block(ByVal task As String) As Boolean

        If Task_Is_Locksmith(task) Then
            If Me.Block_LS Then
                Return False

            Else
                Return True

            End If

        ElseIf task.ToUpper.Contains("PICK") Then
            If Me.Block_LP Then
                Return False

            Else
                Return True

            End If

        ElseIf task.ToUpper.Contains("MSG") And Me.Block_Msg Then
            Return False

        Else
            If Me.Block_CDU Then
                Return False

            Else
                Return True

            End If

        End If

    End Function

    ''' <summary>
    ''' Rebuilds Payroll_Pro_List from scratch each time, so calling this twice does not duplicate
    ''' items.
    ''' </summary>
    Friend Sub Decompile_Payroll_Settings()
        '-------------------------------------------------------------------------------------------
        'Break Payroll_Settings into Payroll_Pro_List
        '-------------------------------------------------------------------------------------------
        Me.Payroll_Pro_List.Clear()

        Dim s As String = Me.Payroll_Settings

        While Not String.IsNullOrEmpty(s)
            Dim o As New Accounting.Payroll_Pro_Item__Detail
            o.DeCompile(s)

            Me.Payroll_Pro_List.Add(o)

        End While
    End Sub

    ''' <summary>
    ''' Needs Opt_AccReports set and the location's ID_String between "*" marks in Location.
    ''' </summary>
    Friend Function is_Reportable_For(ByVal selected_Location As Location.Location__Detail) As Boolean
        '----------------------------------------------------------------------------------------------------------------------------
        'Return True if Technician is flagged to be reporte don by the selected location manager
        '----------------------------------------------------------------------------------------------------------------------------
        If Not Me.Opt_AccReports Then Return False
        If String.IsNullOrEmpty(Me.Location) Then Return False

        ' The "*" prefix lets the first ID match too. Example: Location "3*7*" with ID_String "7"
        ' gives "*3*7*", which contains "*7*", so the result is True. ID_String "37" does not
        ' match.
        Return ("*" & Me.Location).Contains("*" & selected_Location.ID_String & "*")

    End Function

    ''' <summary>
    ''' True when Live_IDs key 1 holds any text.
    ''' </summary>
    Friend Function isLanmenix() As Boolean
        Return Not String.IsNullOrEmpty(Me.LANMENIX_ID)
    End Function

    Friend Function get_Name__Customer() As String
        Return Me.Display_Name
    End Function

#Region "Locations"

    ''' <summary>
    ''' The group is built on the first call and then reused, because only setup_Flagged_Locations
    ''' sets the flag.
    ''' </summary>
    Friend Function getLocGroup() As Tech_Duty__Loc_Group__Detail

        If Not Me.Flagged_Locations__Setup Then setup_Flagged_Locations()

        Return Me.Flagged_Locations__Group

    End Function

    Private Sub setup_Flagged_Locations()

        ' Converts the star-separated Location string into location IDs, then sorts them
        ' numerically.
        Me.Flagged_Locations = PRIRELOR.Location.Locations.get_New_Locs_From_Old(Me.Location)
        Me.Flagged_Locations.Sort()

        'Create new Tech_Duty_LocationGroup_Object from the Personnel objects current Location String 
        Me.Flagged_Locations__Group = New Tech_Duty__Loc_Group__Detail With {.Title = ""}
        Me.Flagged_Locations__Group.Loc_Group.AddRange(Me.Flagged_Locations.ToArray)

        Dim l As New List(Of String)
        For Each loc As Long In Me.Flagged_Locations
            l.Add(PRIRELOR.Location.Locations.Get__Name_Full(loc))
        Next
        ' Names are sorted separately from the IDs. For example, IDs 7 ("West") and 3 ("East")
        ' give Loc_Group 3, 7 and the Title "East, West".
        l.Sort()

        For Each s As String In l

            If String.IsNullOrEmpty(Me.Flagged_Locations__Group.Title) Then
                Me.Flagged_Locations__Group.Title &= s

            Else
                Me.Flagged_Locations__Group.Title &= ", " & s

            End If

        Next

        Me.Flagged_Locations__Setup = True

    End Sub

#End Region

#Region "Add/Remaive SkillSets"
    ''' <summary>
    ''' Keeps the list as star-delimited IDs with no duplicates. Starting empty, adding 5 gives
    ''' "*5*", then adding 9 gives "*5*9*". The append relies on the existing string already ending
    ''' in "*".
    ''' </summary>
    Friend Sub SkillSets__Assigned_Skills__Add(ByVal l1 As Long)

        If Not String.IsNullOrEmpty(Me.SkillSets__Assigned_Skills) AndAlso Me.SkillSets__Assigned_Skills.Contains("*" & l1 & "*") Then Return

        If String.IsNullOrEmpty(Me.SkillSets__Assigned_Skills) Then
            Me.SkillSets__Assigned_Skills = "*" & l1 & "*"

        Else
            Me.SkillSets__Assigned_Skills &= l1 & "*"

        End If


    End Sub

    ''' <summary>
    ''' Removing 5 from "*5*9*" replaces "*5*" with "*" and gives "*9*"; removing the only ID from
    ''' "*5*" leaves "*".
    ''' </summary>
    Friend Sub SkillSets__Assigned_Skills__Remove(ByVal l1 As Long)

        If Not Me.SkillSets__Assigned_Skills.Contains("*" & l1 & "*") Then Return

        Me.SkillSets__Assigned_Skills = Me.SkillSets__Assigned_Skills _
                                            .Replace("*" & l1 & "*", "*") _
                                            .Replace("**", "*")

    End Sub

    ''' <summary>
    ''' Uses the same star-delimited format and the same duplicate rule as
    ''' SkillSets__Assigned_Skills__Add.
    ''' </summary>
    Friend Sub SkillSets__Assigned_Groups__Add(ByVal l1 As Long)

        If Not String.IsNullOrEmpty(Me.SkillSets__Assigned_Groups) AndAlso Me.SkillSets__Assigned_Groups.Contains("*" & l1 & "*") Then Return

        If String.IsNullOrEmpty(Me.SkillSets__Assigned_Groups) Then
            Me.SkillSets__Assigned_Groups = "*" & l1 & "*"

        Else
            Me.SkillSets__Assigned_Groups &= l1 & "*"

        End If


    End Sub

    ''' <summary>
    ''' Same removal rule as SkillSets__Assigned_Skills__Remove, applied to the groups list.
    ''' </summary>
    Friend Sub SkillSets__Assigned_Groups__Remove(ByVal l1 As Long)

        If Not Me.SkillSets__Assigned_Groups.Contains("*" & l1 & "*") Then Return

        Me.SkillSets__Assigned_Groups = Me.SkillSets__Assigned_Groups _
                                            .Replace("*" & l1 & "*", "*") _
                                            .Replace("**", "*")

    End Sub

#End Region

End Class

End Namespace
