Namespace PRIRELOR.Location
    ''' <summary>
    ''' Each value is a character position in Location__Detail.Settings ("1" = on; LS_Quote_Used
    ''' holds a digit). Positions 1-35 and 100-122 are those of part 003's mod_Location.Loc_Settings;
    ''' the later settings take the free positions from 36 on.
    ''' </summary>
    Public Enum Loc_Settings
        ''' <summary>
        ''' Members are grouped by topic, not by value, so the numbers jump around; each value must
        ''' stay unique, since two members with one number would read and write the same character.
        ''' </summary>
        Techs_Can_Cancel_Disable = 1
        Techs_Can_GOA_Disable = 2
        Reminder__5min_Techs_Disable = 3
        Reminder__30min_Locksmiths = 6
        Reminder__10min_Techs = 21
        PP_Enabled = 4
        No_ETA_SendOuts = 5
        Accepts__Blocked = 7
        Accepts__ReSent = 15
        Tech_Assign_Sendouts = 8
        Zones_Required = 9
        Zones_Optional = 22
        ''' <summary>
        ''' Positions 33 to 35 end the low run that starts at 1; 27 and 29 to 32 belong to no member
        ''' in this list.
        ''' </summary>
        ETA_Req__Only_Remind = 33
        Quote_Sendouts__Locksmith = 34
        Quote_Sendouts__Roadside = 35
        Accept_Cash = 10
        Accept_Check = 11
        Accept_Credit = 12
        Accept_Forced = 13
        Map_Used = 14
        No_Tire_Changes_Interstate = 16
        ETA_Req__SendTech_Disable = 17
        ETA__No_EDUs = 26
        Tech_Can__Open_Trunks = 18
        ''' <summary>
        ''' This block starts at 100 and leaves 101 to 104 without a member; the LS_Can__ entries
        ''' then fill 105 to 121 with no gaps, and 122 closes it.
        ''' </summary>
        LS_Activate__ResReKey = 100
        LS_Can__Safe_Boltdown_200lbs = 105
        LS_Can__Safe_Install = 106
        LS_Can__Safe_Unlock = 107
        LS_Can__Cut_Locks = 108
        LS_Can__Motorcycles = 109
        LS_Can__ATV = 110
        LS_Can__Scooters = 111
        LS_Can__CCTV = 112
        LS_Can__Access_Control__Standalone = 113
        LS_Can__Access_Control__Hardwired = 114
        LS_Can__Transponder = 115
        LS_Can__Automotive = 116
        LS_Can__Commercial__High_Security = 117
        LS_Can__Commercial__Hinges_Pivots = 118
        LS_Can__Door_Closers = 119
        LS_Can__Replace_Doors = 120
        LS_Can__Exit_Devices = 121
        LS_Parts__Required = 122
        Pricing__Extra_Services_Include_ServChrg = 19
        Pricing__Free_Pet_Unlocking = 20
        Pricing__Discount__Per_Police_10 = 23
        Shutdown_Location = 24
        NewCodes_Active = 25
        NewPricing_Active = 28
        ''' <summary>
        ''' From 36 the positions run without gaps to 58, so 59 is the first number above this run
        ''' that no member uses.
        ''' </summary>
        LS_Quote_Used = 36
        Digital_Location_Lock = 37
        Lanmenix__Cancels_Do_Not_Closeout = 38
        LS_Auto__Enable_Services = 39
        LS_Auth_Adj__Required = 40
        Pulsar_Connect__Active = 41
        Include_Taxes_When_Quoting = 42
        Admin_Disable_Map_Edit = 43
        Shopper_Calls = 44
        Shopper_Calls__Locksmith_Only = 45
        Sch__Slots_Enabled = 46
        Sch__Indiv_Enabled = 47
        Allow_Teamwork = 48
        Full_Digital_Invoicing = 49
        Account__Torsarix_GPS = 50
        Digital__GOA_Transmit = 51
        Cancel_GOA_Message = 52
        Treat_Roadside_As_Locksmith = 53
        Services_Rendered = 54
        SMS_Sendout__Survey = 55
        SMS_Sendout__Receipt = 56
        Send_Call_On_Direct = 57
        Treat_All_Jobs_as_LS_Phaseout = 58
    End Enum

    ''' <summary>
    ''' Tri-state cache flag; [False] is 0 so a cached value converts to the Boolean it stands for.
    ''' </summary>
    Public Enum NotSetup_True_False
        ''' <summary>
        ''' False and True are bracketed because they are keywords in Visual Basic.
        ''' </summary>
        [False] = 0
        [True] = 1
        ''' <summary>
        ''' CBool turns any non-zero value into True, so NotSetup would convert to True; a caller
        ''' must test for NotSetup before converting a cached value.
        ''' </summary>
        NotSetup = 2
    End Enum
End Namespace
