Imports WelroTra.PRIRELOR
Imports System.Data.SqlTypes



Namespace PRIRELOR.Personnel
Partial Public Class Personnel__Detail

    Public Display_Name As String
    Public Skill_Set As strucPer_Skills
    ''' <summary>
    ''' Star-separated location IDs, matched by is_Reportable_For and expanded by
    ''' setup_Flagged_Locations.
    ''' </summary>
    Public Location As String
    Public Login_Name As String
    Public Login_Password As String
    Public Contact_Home As String
    Public Contact_Per As String
    Public Contact_Email As String
    Public Contact_Work As String
    ''' <summary>
    ''' An upper bound of 4 gives five slots (0 to 4), but only slots 1 to 4 are persisted and
    ''' checked.
    ''' </summary>
    Public OutBound(4) As String
    Public OutBound_Used(4) As Boolean
    Public OutBound_Type(4) As Byte
    Public ID As String
    ''' <summary>
    ''' Holds the integer value of a Mgr.Job_Titles member.
    ''' </summary>
    Public JobTitle As Integer
    Public LastInvoice As Long
    Public Server_Link As Integer
    Public Block_LS As Boolean
    Public Block_CDU As Boolean
    Public Block_Msg As Boolean
    Public Block_LP As Boolean
    Public Payroll As strucPer_PayRoll
    Public Working As Boolean
    Public Access_Levels As String = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
    Public Invisible As Boolean
    Public InActive As Boolean
    Public House As String
    Public User_Settings As String
    ''' <summary>
    ''' Packed id:data entries handled by get_LiveID and set_LiveID; keys 1 to 3 back the LANMENIX
    ''' properties.
    ''' </summary>
    Public Live_IDs As String
    Public Locs As String
    Public Location_Group As Long

    Public Devices As String
    Public Emp_ID As Long
    Public Location_Access As String
    Public Access_Set As String
    Public Displayed_ID As String
    Public Alert_Emergency As Boolean
    Public Alert_Updates As Boolean
    Public Techs_Color_Int As Integer 'Store as VB.Color.ToArgb
    Public GPS__Device_ID As Long

    Public GPS__Active As Boolean
    Public URL_Veh As String
    Public URL_Tech As String

    Public Indexed_Data As String = ""
    ''' <summary>
    ''' Index range 0 to 22, so each array has 23 entries. These schedule arrays are not part of the
    ''' Compile_v5 record.
    ''' </summary>
    Public sch_Zone(22) As String
    Public sch_ShiftTitle(22) As String
    Public sch_T_From(22) As Date
    Public sch_T_To(22) As Date
    Public sch_Working(22) As Boolean
    Public MA_ID As Long

    Public UID As Guid
    Public Name_First As String
    Public Name_Last As String
    Public SkillSets__Assigned_Skills As String
    Public SkillSets__Assigned_Groups As String

    Public Title As String
    '510
    Public Misc_Settings As String

    '571 - GPS Implementaion
    'Personnel GPS Details
    Public GPS_Details As GPS.Device__Detail = Nothing
    ''' <summary>
    ''' Created with each instance. The vehicle lookups store their last result in its in_Vehicle.
    ''' </summary>
    Public App_Status As New Mgr.Per_Status__Detail

    'SCH - Hide or Show In Schedule
    Private _Hide_From_Schedule As Boolean
    ''' <summary>
    ''' False until Hide_From_Schedule first parses Misc_Settings; Reset_Misc_Settings sets it back
    ''' to False.
    ''' </summary>
    Private _Hide_From_Schedule_IsSet As Boolean = False

    Public Payroll_Pro_List As New List(Of Accounting.Payroll_Pro_Item__Detail)
    Public Call_Sign As String
    Public Dispatch_Center As String
    Public Master_Location As Single '520
    Public Country As String        ' Used as URL Segment by Techs (Corp/)
    Public Mobile_Settings As String
    Public Master_Location_New As Long
    Public Status As Integer
    Public Trace_Logs As Boolean
    Public Opt_Operations As Boolean
    Public Opt_AccReports As Boolean
    ' 536
    Public Payroll_Settings As String   ' Payroll Pro for Techs


#Region "Servers Region"

    ''' <summary>
    ''' Result type of getLocGroup: the location IDs sorted numerically and a comma-joined Title of
    ''' their sorted names.
    ''' </summary>
    Friend Class Tech_Duty__Loc_Group__Detail
        Public Title As String
        Public Loc_Group As New List(Of Long)
    End Class

    Private Flagged_Locations As New List(Of Long)
    ''' <summary>
    ''' Becomes True once setup_Flagged_Locations has run, and getLocGroup then reuses the stored
    ''' group.
    ''' </summary>
    Private Flagged_Locations__Setup As Boolean = False
    Private Flagged_Locations__Group As Tech_Duty__Loc_Group__Detail

#End Region



#Region "OLD V3 Master_Code Section"
    Private Const key_mid As String = "Zw!-"
    ''' <summary>
    ''' Record terminator. It is Public, so code outside the class can split a string that holds
    ''' several records.
    ''' </summary>
    Public Const key_znd As String = "C_w,@"

#End Region


#Region "v3_Master_Code Section"

#Region "RSC CS Types"
    Public Enum Misc_Settings__Options
        ''' <summary>
        ''' This integer is the key stored in Misc_Settings entries.
        ''' </summary>
        Hide_From_Schedule = 1
    End Enum

#End Region

#End Region
End Class


End Namespace
