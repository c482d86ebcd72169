Imports WelroTra.PRIRELOR.Loggingx.Logger

Namespace PRIRELOR
Public Class Sync

    Private Const FILE_TAG = "Sync"

    ''' <summary>
    ''' Builds the same per-user folder that the SVP sync writes to. Errors are logged, not thrown.
    ''' </summary>
    Public Shared Sub Setup()
        Try
            ' Paths.User is assigned before the folder is checked, so it keeps the combined path
            ' even when creating the folder fails. For example, if Paths.Data is "C:\Data\" and
            ' the ID is 42, the result is "C:\Data\42\".
            Paths.User = Paths.Data & My_Settings.MeMe.ID & "\"

            ' CreateDirectory is reached only when the folder is missing, so an existing user
            ' folder is left as it is.
            If Not IO.Directory.Exists(Paths.User) Then
                IO.Directory.CreateDirectory(Paths.User)
            End If

        Catch ex As Exception
            ' The exception is passed to Record with this method's name and FILE_TAG, and Setup
            ' then returns normally, so callers cannot tell from the call itself whether the
            ' folder exists.
            Record(ex, NameOf(Setup), FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Passed as the thread start argument, so both flags must be set before the thread starts.
    ''' </summary>
    Public Class Sync_Header
        ''' <summary>
        ''' Both flags are public fields as well as constructor arguments, so they can still be
        ''' changed after construction.
        ''' </summary>
        Public ReSync As Boolean
        Public Ignore_Load As Boolean

        Public Sub New(_ReSync As Boolean, _Ignore_Load As Boolean)
            ReSync = _ReSync
            Ignore_Load = _Ignore_Load
        End Sub
    End Class

    Public Class Sync_Detail
        Private Const key_mid$ = "ncim", key_end$ = "]sa}q"

        Public AutoNum As Long
        Public Data_Target As String
        Public Data_Header As Integer
        Public Location_ID As Long
        Public Target_ID As Long
        Public Account_ID As Long
        Public GMT_Stamp As Date
        Public Target_UID As Guid
        ''' <summary>
        ''' The fields are written in a fixed order, each followed by key_mid, with key_end last.
        ''' For example, AutoNum 5, Data_Target "X", Data_Header 70, Location_ID 1, Target_ID 2,
        ''' Account_ID 3 and a Guid g give "5ncimXncim70ncim1ncim2ncim3ncim" &amp; g &amp;
        ''' "ncim]sa}q".
        ''' </summary>
        Public Function Compile() As String
            Return "" & AutoNum & key_mid & Data_Target & key_mid & Data_Header & key_mid & Location_ID & key_mid & Target_ID & key_mid & Account_ID & key_mid & Target_UID.ToString & key_mid & key_end
        End Function
        ''' <summary>
        ''' sBlock is passed ByRef and handed straight to Cut, so whatever Cut does to it is seen by
        ''' the caller. This allows several compiled blocks held in one string to be read one after
        ''' another.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sItem$

            ' Only the text up to key_end is parsed into fields, so the block must end with
            ' key_end as Compile writes it.
            sItem$ = Cut(sBlock, key_end)

            ' The text is converted implicitly to the numeric fields, so a non-numeric field
            ' throws InvalidCastException.
            AutoNum = Cut(sItem, key_mid)
            ' The fields are read in exactly the order Compile writes them. Adding or reordering a
            ' field means changing both methods together.
            Data_Target = Cut(sItem, key_mid)
            Data_Header = Cut(sItem, key_mid)
            Location_ID = Cut(sItem, key_mid)
            Target_ID = Cut(sItem, key_mid)
            Account_ID = Cut(sItem, key_mid)
            ' The Guid text is the last field, and it is converted by sGuid rather than
            ' implicitly.
            Target_UID = sGuid(Cut(sItem, key_mid))
        End Sub

    End Class

    ''' <summary>Status of a synced record; 0 is a record in use.</summary>
    Public Enum Sync_Status As Integer
        ''' <summary>
        ''' These values are stored and compared as plain integers, so they must not be renumbered.
        ''' </summary>
        Deleted = 1
        Archived = 2
    End Enum
    ''' <summary>
    ''' These codes travel as numbers, so existing values must never be renumbered. They are not
    ''' contiguous, and declaration order does not matter.
    ''' </summary>
    Public Enum Header_Types As Integer
        Marked_Cancelled = 23
        Active_Call__New_Status__Direct_Tech = 61
        Active_Call__Clear_Tech = 62
        Active_Call__Cancelled = 63
        Active_Call__Close = 64
        Active_Call__Changed = 65
        Active_Call__New_Status = 66
        Active_Call__New_Status__Accepted = 67
        Active_Call__New_Status__Enroute = 68
        Active_Call__New_Status__OnSite = 69
        Active_Call__New_Entry = 70
        Active_Call__New_Status__Approaching = 71
        Cancelled_UnDo = 80
        Active_Call__Import_Raw = 90
        Analyse_Request = 990
        Analyse_Response = 991
        Device_Log__Response = 992
        Report_Log = 998
        Boot_User = 999
        Location_Update = 1001
        BB_Update = 1002
        Location_Map_Details_Update = 1003
        Location_Update__Overrides = 1004
        MA_Update__Overrides = 1005
        MA_Update__Settings = 1006
        MA_Update__Everything = 1007
        Account_Update = 1010
        Account_Delete = 1011
        Personnel_Update = 1020
        Personnel_Delete = 1021
        Personnel_SkillSet_Update = 1022
        Personnel_SkillGroup_Moded = 1023
        Personnel_SkillGroup_Assigned = 1024
        Personnel_Status__Logon = 1025
        Personnel_Status__Update = 1026
        Personnel_Status__Logoff = 1027
        Calls__Updated = 1031
        Calls__Closed = 1032
        Calls__zNew__Closed = 1033
        Calls__zNew__New = 1034
        Calls__Schedule_Updated = 1035
        Calls__ReSend = 1040
        Calls__ReSend_ToEveryone = 1041
        Calls__Transfer__New = 1050
        Calls__Transfer__Live = 1051
        Calls__Marked = 1052
        Calls__Survey_Ready = 1060
        Calls__Digital_Receipt_Ready = 1061
        Calls__Digital_Tech_Cancelled = 1062
        Calls__Digital_Tech_Sent_Canned_Msg = 1063
        Calls__Schedule__New = 1070
        Calls__Flip = 1072
        Calls__Poke = 1073
        Active_Call__Roadside_Activate = 1080
        Calls__New_ETA = 1090
        Calls__New_ETA__From_Mobile = 1091
        Calls__Live_ID_Added = 2000
        Calls__Live_ID_Removed = 2010
        Calls__Call_Status_Updated = 2020
        Calls__Uploaded_Image = 2030
        Calls__Customer_Provided_Info = 2040
        Calls__Customer_Updated_JobDetails = 2050
        Calls__Tech_Assigned = 2060
        Calls__Tech_UnAssigned = 2062
        Calls__Stage_Updated = 2070
        ''' <summary>
        ''' Call_Flag_Update below has the same value, 2080, so both names stand for one code.
        ''' Converting a received 2080 back with ToString yields one of the two names, whichever
        ''' name the sender used.
        ''' </summary>
        Calls__Flags_Added = 2080
        Calls__Flags_Removed = 2081
        ' The call screen's name for the flag change the Syncer passes on.
        Call_Flag_Update = 2080
        Calls__Last_Msg = 2090
        Message_Tech = 2300
        Lanmenix__Message_Location = 2310
        Lanmenix__Message_Dispatched_By = 2320
        Chat_Start__User = 2400
        Chat_Start__Center = 2401
        Chat_Start__Location = 2402
        Chat_User__Msg = 2500
        Chat_User__Msg_RoomBased = 2502
        Schedule__Updated = 3000
        Schedule__Shift__Updated = 3010
        Schedule__Shift__Deleted = 3011
        Vehicles__Updated = 4000
        Digital__New_Job = 5000
        Digital__New_Transcript_PCD_Push = 5001
        Digital__New_Approved_Digital = 5003
        Digital__Job_Fetched = 5002
        Digital__GOA_Result__Torsarix = 5006
        Digital__GOA_Result__SELVATIA = 5007
        Digital__GOA_Result__TM = 5008
        Digital__Result__SWOOP = 5009
        Digital__Accepted = 5010
        Digital__Accepted__BigData = 5011
        Digital__Rejected = 5012
        Digital__Declined = 5013
        Digital__Expired = 5014
        Digital__Assigned = 5015
        Digital__Cancelled = 5016
        Digital__Account_Offline = 5020
        Digital__Account_Online = 5022
        Digital__Account_Registered = 5024
        Digital__Account_UnRegistered = 5026
        Digital__Account_Updated = 5029
        Digital__New_MA_Job = 5030
        Digital__New_Import_Job = 5036
        Digital__Terminated = 5040
        Digital__Additional_Service__Result__SELVATIA = 5077
        Digital__General_Message__Result__SELVATIA = 5078
        Accounting_Calls_Confirmed = 6000
        EI__Image_Uploaded = 6500
        Master_Account___Auth_Adj_Updated = 7010
        Techs__Heartbeat = 8000
        Report_Designer__Subbed = 9010
        Report_Designer__Updated = 9020
        Report_Designer__Finished = 9030
        ''' <summary>
        ''' Boot_Off is the highest code at 50000, well above every other group. A new code can
        ''' still go anywhere, as long as its number is not already taken.
        ''' </summary>
        Boot_Off = 50000
    End Enum
End Class
End Namespace
