' Request headers that the code names but whose numbers it never gives. They travel to the
' server as the Integer header of a request, so the server keys on (section, header) with these
' values. Where a screen sends a request by name and answers a numeric request by name (or the
' other way round), the name carries that number; the others take numbers that no request of
' the same section uses.
Namespace PRIRELOR
Partial Public Class WCF_Engine

    Public Enum Headers As Integer
        ' Inventory (Accounting section): the names frm_Inventory answers by for the numeric
        ' requests of ucInvList and frm_Inventory.
        Part_Add__par = 4001
        Part_Add__par_v2 = 4002
        Part_Added = 4020
        Part_Deleted = 4030
        Update_Part = 4040
        List_Part = 4100
        Update_Supplier = 4120
        Remove_Part__Location = 4130
        Update_Private_Use = 4200
        Update_Internal_Use = 4250
        Update_Part_Location = 4280
        Update_Part__Price = 4300
        Update_Part__Title = 4301
        Update_Part_Supplier = 4320
        Update_Part_Type = 4324
        Update_Part_Color = 4328
        Update_Stock_Item = 4400
        Move_To_Used = 4420
        RestockPart = 4440
        Used_Delete = 4450
        Used_Delete_All = 4460
        Used_List = 4470
        Stock_Order__List = 4600
        Stock_Order__List_Completed = 4610
        Stock_Order__Create_Batch = 4645
        Stock_Order__CreateBatch = 4650
        Complete_Order = 4660
        Stock_Order__Complete = 4680
        Stock_Order_Part__Source_Start = 4700

        ' Schedules and shifts (Location_Settings).
        Shifts__Get = 3002
        Shifts__Insert = 3020
        Shifts__Update = 3030
        Shifts__Delete = 3040
        Shifts__Assign_Tech = 3050
        Phaseout__New_Schedule__3100 = 3100
        Phaseout__Provide_Location_Shift_Setup_List__3110 = 3110
        Phaseout__Save_Entry_Updates__3120 = 3120
        Schedule__Update = 3120
        Phaseout__New_Schedule__Cloned__3130 = 3130
        Phaseout__Delete_Schedule__3170 = 3170

        ' LORRILIA pricing profiles (Location_Settings), as frm_Pricing_Profile_v2 numbers them.
        Get_LORRILIA_Profile = 12000
        Save_LORRILIA_Profile = 12102
        Save_LORRILIA_Pricing_Profile = 12105
        Get_Child_Profile_List = 12300
        Start_Child_Profile_List_Update = 12302
        Get_Location_Profile = 12310
        Update_Child_Profile_In_List = 12320
        Get_Ana_Filter_List__Brand = 12330
        Get_Ana_Filter_List__Vendor = 12340
        Pricing__Groups__New_Entry = 12410
        Pricing__Groups__Update_Entry = 12420
        Pricing__Groups__Delete_Entry = 12430
    End Enum

    Public Enum Commands As Integer
        Get_Call_List = 250                 ' Active_Jobs: every active call, for Calls.Mgr at boot
        Get_MA_List = 240                   ' Location_Settings
        MA_Action = 245                     ' Location_Settings
        Get_sg_List = 7340                  ' Location_Settings
        Get_sS_List = 7350                  ' Location_Settings
        Load = 12310                        ' Location_Settings, as Headers.Get_Location_Profile
        Accounting_NewCall_v3 = 8202        ' Accounting: frm_Accounting_payment_7 answers it as 8202
    End Enum

    ''' <summary>Inventory orders (Accounting).</summary>
    Public Enum networkHeader As Integer
        Change_Part_Location = 4710
        Complete_Used_Order = 4720
        Confirm_Unbox = 4730
        Confirm_Unboxedit = 4740
        Lookup_Receipt = 4750
        Remove_From_Order = 4760
        Request_unBoxing = 4770
        Return_Part_To_Used = 4780
        Return_Qty = 4790
    End Enum

    ''' <summary>Invoice books (Location_Settings).</summary>
    Public Enum Incoming_Headers As Integer
        Location__EI_Book__New = 6560
        Location__EI_Book__Update = 6570
        Location__EI_Book__Delete = 6580
    End Enum

    ''' <summary>The replies frm_Accounting_Manager answers by name.</summary>
    Public Enum Request_Codes As Integer
        Call__Get_Call__Response = 155                  ' Active_Jobs
        UserActions__Call__Saved__Response = 156        ' Active_Jobs
        PAY__PullLastTwo = 6000                         ' Accounting
        PAY__Save__Bad_Debt = 6010                      ' Accounting
        PAY__SAVE_INVOICE = 6012                        ' Accounting
        PAY__PULL_SUMM = 6100                           ' Reporting
        PAY__Report__Automated__Run = 6120              ' RServer, WCF_Types.strucServerData.Types
        PAY__Report__Automated__Run_ByYear = 6130       ' Reporting, WCF_Types.strucServerData.Types
        REP__Bad_Debt_Report__Get = 6140                ' RServer, WCF_Types.strucServerData.Types
        PAY__Aging_Summ = 6150                          ' Reporting, Client_Flag.Pull_Aging_Report
        PAY__Aging_Summv2 = 6152                        ' Reporting, Client_Flag.Pull_Aging_Report2
    End Enum

    ''' <summary>Reporting.</summary>
    Public Enum Client_Flag As Integer
        Pull_Aging_Report = 6150
        Pull_Aging_Report2 = 6152
    End Enum

    ''' <summary>Location and dispatch-center access (Location_Settings), as frm_LocationN answers them.</summary>
    Public Enum CSD_Value As Integer
        Handle_Request__Location__Dispatch_Remove = 270
        Handle_Request__Location__Change = 274
        LanmenixIDAdminUpdate = 4900
        Handle_Request__Location__All_Settings = 5001
    End Enum

    Public Class Messaging
        Public Enum Codes As Integer
            Location_Gather = 5600          ' Location_Settings
        End Enum
    End Class

    Public Enum xPacket As Integer
        Digital__Status = 6530              ' Active_Jobs
    End Enum

    ''' <summary>Call search (Reporting), as frm_CallSearch answers 8020 and 8030.</summary>
    Public Enum Services As Integer
        REQ_Call_Search = 8020
        REQ_Call_Search__RPT = 8030
    End Enum

    Public Enum Action_Table As Integer
        Pull_Tracker_History = 3620         ' Active_Jobs
    End Enum

    Public Class Builder
        Public Enum REQUEST_TYPE As Integer
            pull_acct_taxes = 8100          ' Reporting
            tax_report_V3 = 8110            ' Reporting
        End Enum
    End Class

    Public Enum Accounting_Headers As Integer
        ToDo_Data = 7100                    ' Accounting
    End Enum

    ''' <summary>Profiles of frm_Mass_Billing_2 (Accounting), as its 9060 and 9070 replies.</summary>
    Public Enum Request_Type As Integer
        ProAccount_Remove = 9060
        ProAccount_Setup_Update = 9070
    End Enum

    Public Enum Send_Methods As Integer
        Save_User_Settings = 3400           ' Personnel, as the numeric 3400 sends of My_Settings
    End Enum

End Class

''' <summary>Personnel: user name and password of a user.</summary>
Public Enum WCF_Actions As Integer
    Authentication__Fetch = 7310
    Authentication__Update_Username = 7320
    Authentication__Update_Password = 7330
End Enum

Public Class WCF_Helper
    Public Enum WCF_Functions As Integer
        Sync__Accounts = 5190               ' Location_Settings
        Sync__Accounts__Create_Set = 5195   ' Location_Settings
    End Enum
End Class

Public Class WCF_Types
    Public Class strucServerData
        Public Enum Types As Integer
            Handle_Financial__Delinquency_Report = 6120     ' RServer
            Data_Reporting__Get_Del_Report = 6130           ' Reporting
            Handle_Financial__Run_BadDebt_Report = 6140     ' RServer
        End Enum
    End Class
End Class

Public Class TCP_Base
    Public Interface IShared_TCP
        Enum Server_Ops As Integer
            Sub_Areas__SYNC = 5180          ' Location_Settings
        End Enum
    End Interface
End Class

Public Class TCPIP
    Public Class TCPIP_Server
        Public Enum Command As Integer
            Sync__Sub_Areas = 5180          ' Location_Settings, as TCP_Base.IShared_TCP.Server_Ops
        End Enum
    End Class
End Class

Public Enum FlagBytes As Integer
    Data_Request__Historical_Call_Search_Announcement = 8040    ' Active_Jobs
End Enum

''' <summary>LORRILIA pricing profiles (Location_Settings), as frm_Pricing_Profile_v2 numbers them.</summary>
Public Enum IDSS_Exchange__Headers As Integer
    pp__get = 12000
    pp__config_save = 12102
    pp__update_to_v2 = 12110
End Enum

''' <summary>Royalty reports (Reporting), as frm_Royalty_Breakdown and ucAdmin number them.</summary>
Public Enum RLoader_Comm_Headers As Integer
    Get_Posted_Reports = 310
    Open_Specific_Sales_Report = 320
    Delete_Report = 330
    Pull_Royalty_Report = 500
End Enum
End Namespace

Partial Public Class frm_Accounting
    ''' <summary>Accounting, answered in frm_Accounting's Public_Ledger block.</summary>
    Private Enum WCF_Codes As Integer
        Calls__Accounting__Digital_Invoices = 100
        Calls__Accounting__Digital_Invoices__Cloud = 101
        Calls__Closeout__New__v2 = 8201
    End Enum
End Class

Partial Public Class frm_LocationN
    ''' <summary>As frm_LocationN answers them.</summary>
    Private Enum WCF_Commands As Integer
        Location__Re_Download_Map = 102                 ' Location_Settings
        Location__Personnel_Granted_List = 260          ' Location_Settings
        Location__Dispatch_Center__Access_Change = 274  ' Location_Settings
        Location__Assign__Dispatch_Center = 280         ' Location_Settings
        Get_DARS = 5006                                 ' Location_Settings
        Edit_Pricing_Code = 12000                       ' Location_Settings
        Location__Status__Change = 50100                ' Location_Settings
        Location__Assign_Owner = 7130                   ' Personnel
        Location__Assign_Admin = 7140                   ' Personnel
        Location__Personnel_List = 7150                 ' Personnel
    End Enum
End Class

Partial Public Class frm_Inventory
    ''' <summary>Accounting, as the numbers in the names.</summary>
    Private Enum Command_Enum As Integer
        C4020_Add_Part = 4020
        C4040_Update_Part_Detail = 4040
        C4440_ReStock_Used_Part = 4440
        C4450_Delete_Used_Part = 4450
        C4460_Delete_All_Used_Parts = 4460
        C4700_Get_Order_By_Used_ID = 4700
    End Enum
    ''' <summary>The section the inventory requests go to.</summary>
    Private Enum Command_Section As Integer
        Inventory = PRIRELOR.WCF_Engine.Sections.Accounting
    End Enum
End Class

Partial Public Class frm_Report__CallStats
    ''' <summary>Reporting; the first two are the 2210 and 2212 replies.</summary>
    Private Enum MT As Integer
        Call_Stats__Get_Call_TypeS = 2210
        Call_Stats__Get_Call_TypeS_2 = 2212
        Call_Stats__Get_Call_TypeS_3 = 2213
        Call_Stats__Get_Call_TypeS_4 = 2214
    End Enum
End Class

Partial Public Class frm_Report__Lookup_Requests
    Private Enum headings As Integer
        Reporting__Lookup_Requests = 2900           ' Reporting
        Reporting__Lookup_Requests__llog = 2910     ' Reporting
    End Enum
End Class

Partial Public Class uc_Personnel
    Private Class srv_IDSS_Enums
        Public Enum IDSS_Requests As Integer
            Store__Query = 7360                 ' Personnel
            Store__UnStore = 7370               ' Personnel
            Settings__Profile_Request = 7380    ' Personnel
            Query_Phone = 8050                  ' Advanced
        End Enum
    End Class
End Class

Partial Public Class ucGroups
    Private Class CommsInterface
        ''' <summary>Skill groups (Location_Settings).</summary>
        Public Enum TCP_Header As Integer
            Req_UG_Skills = 7430
            Req_UG_Groups = 7440
            Req_UG_AU_Assignment = 7450
            Req_UG_Add_Group = 7460
            Req_UG_Edit_Group = 7470
            Req_UG_Delete_Group = 7480
            Ack_UG_Assign = 7490
            Ack_UG_Unassign = 7495
        End Enum
    End Class
End Class

Partial Public Class frm_Map_Editor_v2
    Private Enum F_Types As Integer
        Publish_Map = 5007                      ' Location_Settings
    End Enum
End Class

Partial Public Class frm_Digital_Accounting
    Private Enum WCF_Msg_Types As Integer
        Accounting__Save_Call = 5102            ' Accounting, answered with 5104
    End Enum
End Class

Partial Public Class frm_CallSearch
    Private Class Ref_ID
        ''' <summary>RServer, as frm_CallSearch answers 8000 and 8010.</summary>
        Public Enum Func_WelroTra As Integer
            Load_Call_Search = 8000
            Load_Call_Search_By_Request = 8010
        End Enum
    End Class
End Class

Partial Public Class frm_Inv_Supplier
    Private Enum Header As Integer
        Accounting__Save_Supplier_Detail = 4140     ' Accounting
        Accounting__Edit_Supplier_Detail = 4150     ' Accounting
    End Enum
End Class
