Namespace Per
    Public Module mod_Per
        ''' <summary>
        ''' Maps a stored title code to its display text. Unknown codes, including 0, return "".
        ''' </summary>
        Public Function GetJob(ByVal JobNum As Byte) As String
            ' Codes are matched as numbers against the Job_Titles values, but 34 and 101, which
            ' Job_Titles also defines, have no case here. GetJob(31) returns "Supervisor", while
            ' GetJob(34) falls through to the empty result.
            Select Case JobNum
                Case 20
                    Return "Tech"
                Case 21
                    Return "LockSmith"
                Case 10
                    Return "Dispatcher"
                Case 11
                    Return "Navigator"
                Case 15
                    Return "Special Account"
                Case 29
                    Return "Assitant Supervisor"
                Case 31
                    Return "Supervisor"
                Case 33
                    Return "Dispatch Manager"
                Case 99
                    Return "Admin"
                Case 100
                    Return "Administrator"
                Case 90
                    Return "Owner"
                Case 30
                    Return "Field Manager"
                Case 32
                    Return "Accounting"
            End Select
            ' Reached for 0 and for every unlisted code, so an empty title can't tell None apart
            ' from an unknown code.
            Return ""
        End Function

        ''' <summary>
        ''' Inverse of GetJob for every title listed there. Matching is exact and case-sensitive,
        ''' and unknown text returns 0.
        ''' </summary>
        Public Function GetJob_Num(ByVal Job As String) As Byte
            ' Every string GetJob returns is listed here with the same code, so
            ' GetJob_Num(GetJob(n)) gives n back for each of the 13 listed codes. For example,
            ' "Field Manager" gives 30 and GetJob(30) gives "Field Manager". The text must match
            ' GetJob's spelling exactly.
            Select Case Job
                Case "Tech"
                    Return 20
                Case "LockSmith"
                    Return 21
                Case "Dispatcher"
                    Return 10
                Case "Navigator"
                    Return 11
                Case "Special Account"
                    Return 15
                Case "Supervisor"
                    Return 31
                Case "Dispatch Manager"
                    Return 33
                Case "Administrator"
                    Return 100
                Case "Admin"
                    Return 99
                Case "Owner"
                    Return 90
                Case "Field Manager"
                    Return 30
                Case "Accounting"
                    Return 32
                Case "Assitant Supervisor"
                    Return 29
            End Select
            ' No trimming is done, so both "Tech " with a trailing space and "" land here and give
            ' 0, the value Job_Titles uses for None.
            Return 0
        End Function

        ''' <summary>
        ''' Each value is a zero-based character position in the access flag string, where "1"
        ''' grants and anything else denies. Main_Screen_ETA_Requests and Admin_Change_Billing are
        ''' both 7, so they share one flag and changing one changes the other. The highest value,
        ''' 90, fits in the 100-character string.
        ''' </summary>
        Public Enum Access_Levels As Integer
            ''' <summary>
            ''' No member uses position 0, so the first character of the flag string grants nothing
            ''' through this enum, and the lowest position read is 1.
            ''' </summary>
            Main_Screen_New_Call = 1
            Main_Screen_Admin = 2
            Main_Screen_Call_Search = 3
            Main_Screen_View_Calls = 4
            Main_Screen_ETA_Requests = 7
            Main_Screen_Call_List = 8
            ''' <summary>
            ''' Members are grouped by area, not sorted by value. These two sit at 5 and 6, between
            ''' the Main_Screen values, and only the numeric value decides which character is read.
            ''' </summary>
            Call_View_Call_Change = 5
            Call_View_Change_Status = 6
            ''' <summary>
            ''' Values such as 9, 11 and 22 to 29 are positions no member reads. A new member needs
            ''' a value not already taken, or it shares a flag with the member that holds it.
            ''' </summary>
            Personnel = 10
            Personnel_Passwords = 12
            Personnel_TitleLoc = 13
            Personnel_Contact = 14
            Personnel_Outbound = 15
            Personnel_Access = 16
            Personnel_SkillSets = 17
            Personnel_Payroll = 18
            Personnel_Delete = 19
            Personnel_Advanced = 20
            Personnel_History_Eval = 21
            Location = 30
            Location_Areas = 31
            Location_Pricing = 32
            Location_Color = 33
            Location_Misc = 34
            Location_Discounts = 35
            Location_Referrals = 36
            Location_Access_Profiles = 37
            Location_Override = 38
            Forum = 41
            Drop_Sheet_Own = 42
            Drop_Sheet_All = 43
            SVP = 45
            Accounts = 46
            Reports = 50
            Reports_CallStats = 51
            Reports_Marketing = 52
            Reports_Tech_Compare = 53
            Reports_Billing = 54
            Reports_PaySummary = 55
            Accounting = 70
            Accounting_Manager = 71
            Misc_Complaint = 80
            Misc_Dispatch_Center_Settings = 81
            Admin = 90
            Admin_Change_Billing = 7
        End Enum

        Public Structure strucPer_PayRoll
            Dim Core_TC1 As String
            Dim Core_TC2 As String
            Dim Core_TC3 As String
            Dim Core_TC4 As String
            Dim Core_TC5 As String
            Dim Core_Tire_TC1 As String
            Dim Core_Tire_TC2 As String
            Dim Core_Tire_TC3 As String
            Dim Core_Tire_TC4 As String
            Dim Core_Tire_TC5 As String
            Dim Account_Tire_TC1 As String
            Dim Account_Tire_TC2 As String
            Dim Account_Tire_TC3 As String
            Dim Account_Tire_TC4 As String
            Dim Account_Tire_TC5 As String
            Dim Account_TC1 As String
            Dim Account_TC2 As String
            Dim Account_TC3 As String
            Dim Account_TC4 As String
            Dim Account_TC5 As String
            Dim MedDuty_TC1 As String
            Dim MedDuty_TC2 As String
            Dim MedDuty_TC3 As String
            Dim MedDuty_TC4 As String
            Dim MedDuty_TC5 As String
            Dim Pick_TC1 As String
            Dim Pick_TC2 As String
            Dim Pick_TC3 As String
            Dim Pick_TC4 As String
            Dim Pick_TC5 As String
            Dim Labor_TC1 As String
            Dim Labor_TC2 As String
            Dim Labor_TC3 As String
            Dim Labor_TC4 As String
            Dim Labor_TC5 As String
            Dim EDU_CDU_TC1 As String
            Dim EDU_CDU_TC2 As String
            Dim EDU_CDU_TC3 As String
            Dim EDU_CDU_TC4 As String
            Dim EDU_CDU_TC5 As String
            Dim EDU_Pick_TC1 As String
            Dim EDU_Pick_TC2 As String
            Dim EDU_Pick_TC3 As String
            Dim EDU_Pick_TC4 As String
            Dim EDU_Pick_TC5 As String
            Dim Taxable_Income As Byte

            Dim P_Low As Byte
            Dim CDU_EDU As String
            Dim Pick_EDU As String
            Dim GOA As String
            Dim Dead As String
            Dim HolHaz As String
            Dim OOA As String
            Dim Pick As String
            Dim LS As String
            Dim Parts As String
            Dim Labor As String

            ''' <summary>
            ''' Writes a layout of its own, starting with the marker "a". Its field order differs
            ''' from the module-level Compile (Account_Tire before Account, and no Pick_TC or
            ''' Labor_TC fields), so the two strings are not interchangeable.
            ''' </summary>
            Public Function Compile() As String
                ' Each value is followed by '<', so the result always ends with '<' and holds 48
                ' fields, counting the marker. Nothing strings add no characters. An all-empty
                ' structure therefore gives "a<", then 35 more '<', then "0<0<" for the two Bytes,
                ' then ten more '<'.
                Dim L As String = ""

                L = L & "a" & "<"
                L = L & Core_TC1 & "<"
                L = L & Core_TC2 & "<"
                L = L & Core_TC3 & "<"
                L = L & Core_TC4 & "<"
                L = L & Core_TC5 & "<"
                L = L & Core_Tire_TC1 & "<"
                L = L & Core_Tire_TC2 & "<"
                L = L & Core_Tire_TC3 & "<"
                L = L & Core_Tire_TC4 & "<"
                L = L & Core_Tire_TC5 & "<"
                L = L & Account_Tire_TC1 & "<"
                L = L & Account_Tire_TC2 & "<"
                L = L & Account_Tire_TC3 & "<"
                L = L & Account_Tire_TC4 & "<"
                L = L & Account_Tire_TC5 & "<"
                L = L & Account_TC1 & "<"
                L = L & Account_TC2 & "<"
                L = L & Account_TC3 & "<"
                L = L & Account_TC4 & "<"
                L = L & Account_TC5 & "<"
                L = L & MedDuty_TC1 & "<"
                L = L & MedDuty_TC2 & "<"
                L = L & MedDuty_TC3 & "<"
                L = L & MedDuty_TC4 & "<"
                L = L & MedDuty_TC5 & "<"
                L = L & EDU_CDU_TC1 & "<"
                L = L & EDU_CDU_TC2 & "<"
                L = L & EDU_CDU_TC3 & "<"
                L = L & EDU_CDU_TC4 & "<"
                L = L & EDU_CDU_TC5 & "<"
                L = L & EDU_Pick_TC1 & "<"
                L = L & EDU_Pick_TC2 & "<"
                L = L & EDU_Pick_TC3 & "<"
                L = L & EDU_Pick_TC4 & "<"
                L = L & EDU_Pick_TC5 & "<"
                L = L & Taxable_Income & "<"
                L = L & P_Low & "<"
                L = L & CDU_EDU & "<"
                L = L & Pick_EDU & "<"
                L = L & GOA & "<"
                L = L & Dead & "<"
                L = L & HolHaz & "<"
                L = L & OOA & "<"
                L = L & Pick & "<"
                L = L & LS & "<"
                L = L & Parts & "<"
                L = L & Labor & "<"

                Return L
            End Function

            ''' <summary>
            ''' The fields are taken strictly in order, with no count or version, and the leading
            ''' marker's value is not checked. A string in another layout is therefore read without
            ''' error into the wrong fields. Because s is ByRef, whatever CutIt leaves of it is what
            ''' the caller sees afterwards.
            ''' </summary>
            Public Sub DeCompile(ByRef s As String)
                ' Discards the leading "a" marker written by Compile. The remaining fields are
                ' read in exactly the order Compile wrote them.
                data_mods.CutIt(s, "<")
                Core_TC1 = data_mods.CutIt(s, "<")
                Core_TC2 = data_mods.CutIt(s, "<")
                Core_TC3 = data_mods.CutIt(s, "<")
                Core_TC4 = data_mods.CutIt(s, "<")
                Core_TC5 = data_mods.CutIt(s, "<")
                Core_Tire_TC1 = data_mods.CutIt(s, "<")
                Core_Tire_TC2 = data_mods.CutIt(s, "<")
                Core_Tire_TC3 = data_mods.CutIt(s, "<")
                Core_Tire_TC4 = data_mods.CutIt(s, "<")
                Core_Tire_TC5 = data_mods.CutIt(s, "<")
                Account_Tire_TC1 = data_mods.CutIt(s, "<")
                Account_Tire_TC2 = data_mods.CutIt(s, "<")
                Account_Tire_TC3 = data_mods.CutIt(s, "<")
                Account_Tire_TC4 = data_mods.CutIt(s, "<")
                Account_Tire_TC5 = data_mods.CutIt(s, "<")
                Account_TC1 = data_mods.CutIt(s, "<")
                Account_TC2 = data_mods.CutIt(s, "<")
                Account_TC3 = data_mods.CutIt(s, "<")
                Account_TC4 = data_mods.CutIt(s, "<")
                Account_TC5 = data_mods.CutIt(s, "<")
                MedDuty_TC1 = data_mods.CutIt(s, "<")
                MedDuty_TC2 = data_mods.CutIt(s, "<")
                MedDuty_TC3 = data_mods.CutIt(s, "<")
                MedDuty_TC4 = data_mods.CutIt(s, "<")
                MedDuty_TC5 = data_mods.CutIt(s, "<")
                EDU_CDU_TC1 = data_mods.CutIt(s, "<")
                EDU_CDU_TC2 = data_mods.CutIt(s, "<")
                EDU_CDU_TC3 = data_mods.CutIt(s, "<")
                EDU_CDU_TC4 = data_mods.CutIt(s, "<")
                EDU_CDU_TC5 = data_mods.CutIt(s, "<")
                EDU_Pick_TC1 = data_mods.CutIt(s, "<")
                EDU_Pick_TC2 = data_mods.CutIt(s, "<")
                EDU_Pick_TC3 = data_mods.CutIt(s, "<")
                EDU_Pick_TC4 = data_mods.CutIt(s, "<")
                EDU_Pick_TC5 = data_mods.CutIt(s, "<")
                ' Val returns a Double that is narrowed to Byte. Values above 255 or below 0 throw
                ' OverflowException, and non-numeric text becomes 0.
                Taxable_Income = Val(data_mods.CutIt(s, "<"))
                P_Low = Val(data_mods.CutIt(s, "<"))
                CDU_EDU = data_mods.CutIt(s, "<")
                Pick_EDU = data_mods.CutIt(s, "<")
                GOA = data_mods.CutIt(s, "<")
                Dead = data_mods.CutIt(s, "<")
                HolHaz = data_mods.CutIt(s, "<")
                OOA = data_mods.CutIt(s, "<")
                Pick = data_mods.CutIt(s, "<")
                LS = data_mods.CutIt(s, "<")
                Parts = data_mods.CutIt(s, "<")
                Labor = data_mods.CutIt(s, "<")
            End Sub
        End Structure

        Public Structure strucPersonnel
            Public Per_Name As String
            Public Skill_Set As strucPer_Skills
            Public Location As String
            Public Login_Name As String
            Public Login_Password As String
            Public Contact_Home As String
            Public Contact_Per As String
            Public Contact_Email As String
            Public Contact_Work As String
            Public OutBound() As String
            Public OutBound_Used() As Boolean
            Public OutBound_Type() As Byte
            Public ID As String
            Public sch_Zone() As String
            Public sch_ShiftTitle() As String
            Public sch_T_From() As Date
            Public sch_T_To() As Date
            Public sch_Working() As Boolean
            Public JobTitle As Job_Titles
            Public LastInvoice As Long
            Public Server_Link As Integer
            Public Block_LS As Boolean

            Public Block_CDU As Boolean
            Public Block_Msg As Boolean
            Public Block_LP As Boolean
            Public Payroll As strucPer_PayRoll
            Public Working As Boolean
            ''' <summary>
            ''' This field shares its name with the Access_Levels enum. Inside this structure the
            ''' name means the field, the flag string that Check_Access indexes with enum values.
            ''' </summary>
            Public Access_Levels As String
            Public Invisible As Boolean
            Public InActive As Boolean
            Public House As String
            Public User_Settings As String
            Public Locs_ As String
            Public Location_Group As Long
            Public Devices As String
            Public Emp_ID As String
            Public Location_Access As String
            Public Access_Set As String
            Public Displayed_ID As String
            Public Alert_Emergency As Boolean
            Public Alert_Updates As Boolean
            Public Techs_Color_Int As Integer
            Public StationID As String
            Public Techs_Color As Color

            Public Call_Sign As String
            Public Dispatch_Center As String

            ''' <summary>
            ''' Holds a location ID as a Single. Master_Location turns it into a name by matching it
            ''' against the ID_Num of each Locs.Location entry.
            ''' </summary>
            Public Master_Loc As Single
            Public Country As String
            ''' <summary>
            ''' Master_Location_New is neither read nor written anywhere in this module.
            ''' </summary>
            Public Master_Location_New As Long
            Public GPS__Device_ID As String

            ''' <summary>
            ''' 004_WelroTra's name for Master_Loc; both read and write the same value.
            ''' </summary>
            Public Property Master_Loc__PHASEOUT() As Single
                Get
                    Return Master_Loc
                End Get
                Set(ByVal value As Single)
                    Master_Loc = value
                End Set
            End Property

            ''' <summary>
            ''' Master_Loc 0 means no master location and gives "". A non-zero ID with no matching
            ''' entry also gives "".
            ''' </summary>
            Public Property Master_Location() As String
                Get
                    If Master_Loc = 0 Then Return ""
                    Dim Cnt As Int32
                    ' The scan starts at index 1, so entry 0 of Locs.Location is never matched.
                    For Cnt = 1 To Locs.Location.GetUpperBound(0)
                        ' The first entry with a matching ID wins, so a duplicate ID later in the
                        ' list is never returned.
                        If Locs.Location(Cnt).ID_Num = Master_Loc Then Return Locs.Location(Cnt).Loc_Name
                    Next
                    Return ""
                End Get
                Set(ByVal value As String)
                    ' Only an exact match on the whole name changes Master_Loc, and Exit For makes
                    ' the first of duplicate names win. An unmatched name leaves the current ID in
                    ' place instead of clearing it to 0, so setting "" clears nothing unless some
                    ' entry's name is empty.
                    Dim Cnt As Int32
                    For Cnt = 1 To Locs.Location.GetUpperBound(0)
                        If Locs.Location(Cnt).Loc_Name = value Then
                            Master_Loc = Locs.Location(Cnt).ID_Num
                            Exit For
                        End If
                    Next
                End Set
            End Property

            ''' <summary>
            ''' When names are shown, the call sign takes precedence over the person's name. The two
            ''' spaces before the bracket are part of the displayed text.
            ''' </summary>
            Public Function Get_Name() As String
                ' With View_Tech_Names on, Call_Sign "K9" and Displayed_ID "12" give "K9  [12]".
                ' With it off, the result is just "12", and an unset Displayed_ID comes back as
                ' Nothing.
                If View_Tech_Names Then
                    ' VB string comparison treats Nothing as "", so a record whose Call_Sign was
                    ' never loaded also falls back to the person's name.
                    If Call_Sign = "" Then
                        Return Per_Name & "  [" & Displayed_ID & "]"
                    Else
                        Return Call_Sign & "  [" & Displayed_ID & "]"
                    End If
                Else
                    Return Displayed_ID
                End If
            End Function

            ''' <summary>
            ''' ReDim without Preserve replaces each array. Calling Setup on a loaded record
            ''' therefore wipes its outbound and schedule entries and resets Access_Levels to all
            ''' denied. Both readers call it before filling any field.
            ''' </summary>
            Public Sub Setup()
                ' ReDim(4) gives five slots, indices 0 to 4.
                ReDim OutBound(4)
                ReDim OutBound_Used(4)
                ReDim OutBound_Type(4)

                ' String slots start as Nothing after ReDim, and these lines make them "". The
                ' Boolean and Byte arrays already hold False and 0.
                OutBound(0) = ""
                OutBound(1) = ""
                OutBound(2) = ""
                OutBound(3) = ""
                OutBound(4) = ""

                ' 100 characters, one per Access_Levels position, all denied. Check_Access accepts
                ' this length and Verify_Access scans exactly these 100 positions.
                Access_Levels = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"

                ' Each schedule array holds 23 entries, indices 0 to 22, and all five stay the
                ' same size.
                ReDim sch_Zone(22)
                ReDim sch_ShiftTitle(22)
                ReDim sch_T_From(22)
                ReDim sch_T_To(22)
                ReDim sch_Working(22)
            End Sub

            ' The separators of 004_WelroTra's Personnel__Detail.Compile_v5 (its key_mid and key_znd).
            Private Const v5_Mid As String = "Zw!-"
            Private Const v5_End As String = "C_w,@"

            ''' <summary>
            ''' Reads one record written by 004's Personnel__Detail.Compile_v5, whose fields up to
            ''' Country run in the same order as Compile's, and cuts it off the front of sPer. The
            ''' fields after GPS__Device_ID have no place here and are skipped.
            ''' </summary>
            Public Sub Decompile_v5(ByRef sPer As String)
                ' Every field below is cut from the local s, not from sPer, so this first Cut is
                ' the only change made to sPer.
                Dim s As String = data_mods.Cut(sPer, v5_End)
                ' Runs before any field is set, so OutBound and its partner arrays exist for
                ' indices 1 to 4. The Access_Levels default it sets is replaced from the record
                ' further down.
                Setup()
                Per_Name = data_mods.Cut(s, v5_Mid).Trim
                Login_Name = data_mods.Cut(s, v5_Mid).Trim
                ID = data_mods.Cut(s, v5_Mid).Trim
                JobTitle = data_mods.sInt(data_mods.Cut(s, v5_Mid))
                Location = data_mods.Cut(s, v5_Mid).Trim
                Contact_Email = data_mods.Cut(s, v5_Mid).Trim
                Contact_Home = data_mods.Cut(s, v5_Mid).Trim
                Contact_Per = data_mods.Cut(s, v5_Mid).Trim
                Contact_Work = data_mods.Cut(s, v5_Mid).Trim
                ' The skill flags are read in the order Compile writes them, which is not the
                ' declaration order of strucPer_Skills.
                Skill_Set.CDU = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.General_Locksmithing = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.KeyGen_Mech = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.KeyGen_Transponder = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.Lockpick = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.Mini_Storage = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.ReKey = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.RS_Gas = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.RS_JS = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.RS_Tire = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                Skill_Set.Safe_ATM = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                OutBound(1) = data_mods.Cut(s, v5_Mid)
                ' OutBound_Used and OutBound_Type are assigned the text directly, so they rely on
                ' VB's implicit Boolean and Byte conversion rather than on sBool.
                OutBound_Used(1) = data_mods.Cut(s, v5_Mid)
                OutBound_Type(1) = data_mods.Cut(s, v5_Mid)
                OutBound(2) = data_mods.Cut(s, v5_Mid)
                OutBound_Used(2) = data_mods.Cut(s, v5_Mid)
                OutBound_Type(2) = data_mods.Cut(s, v5_Mid)
                OutBound(3) = data_mods.Cut(s, v5_Mid)
                OutBound_Used(3) = data_mods.Cut(s, v5_Mid)
                OutBound_Type(3) = data_mods.Cut(s, v5_Mid)
                OutBound(4) = data_mods.Cut(s, v5_Mid)
                OutBound_Used(4) = data_mods.Cut(s, v5_Mid)
                OutBound_Type(4) = data_mods.Cut(s, v5_Mid)
                Payroll.Core_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_Tire_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_Tire_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_Tire_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_Tire_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Core_Tire_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.MedDuty_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.MedDuty_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.MedDuty_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.MedDuty_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.MedDuty_TC5 = data_mods.Cut(s, v5_Mid)
                ' In this layout, as in the module-level Compile, Account_Tire comes after
                ' MedDuty. The structure's own Compile puts it before Account.
                Payroll.Account_Tire_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_Tire_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_Tire_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_Tire_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Account_Tire_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_CDU_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_CDU_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_CDU_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_CDU_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_CDU_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_Pick_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_Pick_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_Pick_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_Pick_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.EDU_Pick_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.CDU_EDU = data_mods.Cut(s, v5_Mid)
                Payroll.Pick_EDU = data_mods.Cut(s, v5_Mid)
                Payroll.GOA = data_mods.Cut(s, v5_Mid)
                Payroll.Dead = data_mods.Cut(s, v5_Mid)
                Payroll.HolHaz = data_mods.Cut(s, v5_Mid)
                Payroll.OOA = data_mods.Cut(s, v5_Mid)
                Payroll.Pick = data_mods.Cut(s, v5_Mid)
                Payroll.LS = data_mods.Cut(s, v5_Mid)
                Payroll.Parts = data_mods.Cut(s, v5_Mid)
                Payroll.Labor = data_mods.Cut(s, v5_Mid)
                ' Taxable_Income follows Labor here, matching Compile. P_Low has no field in this
                ' layout.
                Payroll.Taxable_Income = data_mods.Cut(s, v5_Mid)
                ' The Block flags, InActive and Invisible are converted implicitly, while Working,
                ' a few lines down, goes through sBool.
                Block_CDU = data_mods.Cut(s, v5_Mid)
                Block_LP = data_mods.Cut(s, v5_Mid)
                Block_LS = data_mods.Cut(s, v5_Mid)
                Block_Msg = data_mods.Cut(s, v5_Mid)
                InActive = data_mods.Cut(s, v5_Mid)
                Invisible = data_mods.Cut(s, v5_Mid)
                Working = data_mods.sBool(data_mods.Cut(s, v5_Mid))
                ' Replaces Setup's default exactly as stored, with no length check. A string whose
                ' length is neither 100 nor 500 makes Check_Access deny every level.
                Access_Levels = data_mods.Cut(s, v5_Mid)
                House = data_mods.Cut(s, v5_Mid)
                Devices = data_mods.Cut(s, v5_Mid)
                Emp_ID = data_mods.sLong(data_mods.Cut(s, v5_Mid))
                Locs_ = data_mods.Cut(s, v5_Mid)
                Location_Group = data_mods.sLong(data_mods.Cut(s, v5_Mid))
                Call_Sign = data_mods.Cut(s, v5_Mid)
                Dispatch_Center = data_mods.Cut(s, v5_Mid)
                Location_Access = data_mods.Cut(s, v5_Mid)
                Access_Set = data_mods.Cut(s, v5_Mid)
                Displayed_ID = data_mods.Cut(s, v5_Mid)
                Alert_Emergency = data_mods.Cut(s, v5_Mid)
                Alert_Updates = data_mods.Cut(s, v5_Mid)
                Techs_Color_Int = data_mods.sInt(data_mods.Cut(s, v5_Mid))
                Master_Loc = data_mods.sSingle(data_mods.Cut(s, v5_Mid))
                Payroll.Pick_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Pick_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Pick_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Pick_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Pick_TC5 = data_mods.Cut(s, v5_Mid)
                Payroll.Labor_TC1 = data_mods.Cut(s, v5_Mid)
                Payroll.Labor_TC2 = data_mods.Cut(s, v5_Mid)
                Payroll.Labor_TC3 = data_mods.Cut(s, v5_Mid)
                Payroll.Labor_TC4 = data_mods.Cut(s, v5_Mid)
                Payroll.Labor_TC5 = data_mods.Cut(s, v5_Mid)
                Country = data_mods.Cut(s, v5_Mid)
                ' The value returned by sLong is stored as text, since GPS__Device_ID is a String.
                GPS__Device_ID = data_mods.sLong(data_mods.Cut(s, v5_Mid))
            End Sub
        End Structure

        ''' <summary>
        ''' A string of any length other than 100 or 500 (including Nothing, which Concat turns into
        ''' "") skips the If. The function then ends without a Return and yields False. sAccess is
        ''' only read here, despite being ByRef.
        ''' </summary>
        Public Function Check_Access(ByRef sAccess As String, ByVal Which_Level As Access_Levels) As Boolean
            ' Or evaluates both sides. Take a 100-character string with "1" at index 2:
            ' Which_Level Main_Screen_Admin (2) returns True. A "0" there, or any other character,
            ' returns False.
            If String.Concat(sAccess, "").Length = 100 Or String.Concat(sAccess, "").Length = 500 Then
                Try
                    ' An index beyond the string is caught below and treated as no access.
                    If sAccess.Chars(Which_Level) = "1" Then Return True
                    Return False
                Catch ex As Exception
                    Return False
                End Try
            End If

        End Function

        ''' <summary>
        ''' The main program hands in its check of the signed-in user's access (its profiles per
        ''' location or account); without one, the user's own access string decides.
        ''' </summary>
        Public Access_Check As Func(Of Access_Levels, Object, Boolean)

        ''' <summary>
        ''' Target is passed only to Access_Check. When no delegate is set, Target is ignored and
        ''' the answer comes from MeMe's stored flags alone.
        ''' </summary>
        Public Function Check_My_Access(ByVal Which_Level As Access_Levels, Optional ByVal Target As Object = Nothing) As Boolean
            ' Whatever the delegate returns is final, and the stored flags are not consulted as
            ' well. Access_Check is a module field, so setting it changes the answer for every
            ' caller at once.
            If Access_Check IsNot Nothing Then Return Access_Check(Which_Level, Target)
            Return Check_Access(MeMe.Access_Levels, Which_Level)
        End Function

        Public Function Compile(ByRef tPersonnel As strucPersonnel) As String
            Dim L As String = ""

            L = L & 111 & "<"

            L = L & tPersonnel.Per_Name & "<"
            L = L & tPersonnel.Login_Name & "<"
            L = L & tPersonnel.ID & "<"
            L = L & tPersonnel.JobTitle & "<"
            L = L & tPersonnel.Location & "<"
            L = L & tPersonnel.Contact_Email & "<"
            L = L & tPersonnel.Contact_Home & "<"
            L = L & tPersonnel.Contact_Per & "<"
            L = L & tPersonnel.Contact_Work & "<"
            L = L & tPersonnel.Skill_Set.CDU & "<"
            L = L & tPersonnel.Skill_Set.General_Locksmithing & "<"
            L = L & tPersonnel.Skill_Set.KeyGen_Mech & "<"
            L = L & tPersonnel.Skill_Set.KeyGen_Transponder & "<"
            L = L & tPersonnel.Skill_Set.Lockpick & "<"
            L = L & tPersonnel.Skill_Set.Mini_Storage & "<"
            L = L & tPersonnel.Skill_Set.ReKey & "<"
            L = L & tPersonnel.Skill_Set.RS_Gas & "<"
            L = L & tPersonnel.Skill_Set.RS_JS & "<"
            L = L & tPersonnel.Skill_Set.RS_Tire & "<"
            L = L & tPersonnel.Skill_Set.Safe_ATM & "<"
            ' Index 0 of the outbound arrays is not written. OutBound must already be sized by
            ' Setup, or indexing it throws NullReferenceException.
            L = L & tPersonnel.OutBound(1) & "<"
            L = L & tPersonnel.OutBound_Used(1) & "<"
            L = L & tPersonnel.OutBound_Type(1) & "<"
            L = L & tPersonnel.OutBound(2) & "<"
            L = L & tPersonnel.OutBound_Used(2) & "<"
            L = L & tPersonnel.OutBound_Type(2) & "<"
            L = L & tPersonnel.OutBound(3) & "<"
            L = L & tPersonnel.OutBound_Used(3) & "<"
            L = L & tPersonnel.OutBound_Type(3) & "<"
            L = L & tPersonnel.OutBound(4) & "<"
            L = L & tPersonnel.OutBound_Used(4) & "<"
            L = L & tPersonnel.OutBound_Type(4) & "<"
            ' Payroll is written in three runs: the time codes and flat fields here,
            ' Taxable_Income after Labor, and Pick_TC and Labor_TC after Master_Loc. P_Low is not
            ' written at all.
            L = L & tPersonnel.Payroll.Core_TC1 & "<"
            L = L & tPersonnel.Payroll.Core_TC2 & "<"
            L = L & tPersonnel.Payroll.Core_TC3 & "<"
            L = L & tPersonnel.Payroll.Core_TC4 & "<"
            L = L & tPersonnel.Payroll.Core_TC5 & "<"
            L = L & tPersonnel.Payroll.Core_Tire_TC1 & "<"
            L = L & tPersonnel.Payroll.Core_Tire_TC2 & "<"
            L = L & tPersonnel.Payroll.Core_Tire_TC3 & "<"
            L = L & tPersonnel.Payroll.Core_Tire_TC4 & "<"
            L = L & tPersonnel.Payroll.Core_Tire_TC5 & "<"
            L = L & tPersonnel.Payroll.Account_TC1 & "<"
            L = L & tPersonnel.Payroll.Account_TC2 & "<"
            L = L & tPersonnel.Payroll.Account_TC3 & "<"
            L = L & tPersonnel.Payroll.Account_TC4 & "<"
            L = L & tPersonnel.Payroll.Account_TC5 & "<"
            L = L & tPersonnel.Payroll.MedDuty_TC1 & "<"
            L = L & tPersonnel.Payroll.MedDuty_TC2 & "<"
            L = L & tPersonnel.Payroll.MedDuty_TC3 & "<"
            L = L & tPersonnel.Payroll.MedDuty_TC4 & "<"
            L = L & tPersonnel.Payroll.MedDuty_TC5 & "<"
            L = L & tPersonnel.Payroll.Account_Tire_TC1 & "<"
            L = L & tPersonnel.Payroll.Account_Tire_TC2 & "<"
            L = L & tPersonnel.Payroll.Account_Tire_TC3 & "<"
            L = L & tPersonnel.Payroll.Account_Tire_TC4 & "<"
            L = L & tPersonnel.Payroll.Account_Tire_TC5 & "<"
            L = L & tPersonnel.Payroll.EDU_CDU_TC1 & "<"
            L = L & tPersonnel.Payroll.EDU_CDU_TC2 & "<"
            L = L & tPersonnel.Payroll.EDU_CDU_TC3 & "<"
            L = L & tPersonnel.Payroll.EDU_CDU_TC4 & "<"
            L = L & tPersonnel.Payroll.EDU_CDU_TC5 & "<"
            L = L & tPersonnel.Payroll.EDU_Pick_TC1 & "<"
            L = L & tPersonnel.Payroll.EDU_Pick_TC2 & "<"
            L = L & tPersonnel.Payroll.EDU_Pick_TC3 & "<"
            L = L & tPersonnel.Payroll.EDU_Pick_TC4 & "<"
            L = L & tPersonnel.Payroll.EDU_Pick_TC5 & "<"
            L = L & tPersonnel.Payroll.CDU_EDU & "<"
            L = L & tPersonnel.Payroll.Pick_EDU & "<"
            L = L & tPersonnel.Payroll.GOA & "<"
            L = L & tPersonnel.Payroll.Dead & "<"
            L = L & tPersonnel.Payroll.HolHaz & "<"
            L = L & tPersonnel.Payroll.OOA & "<"
            L = L & tPersonnel.Payroll.Pick & "<"
            L = L & tPersonnel.Payroll.LS & "<"
            L = L & tPersonnel.Payroll.Parts & "<"
            L = L & tPersonnel.Payroll.Labor & "<"
            L = L & tPersonnel.Payroll.Taxable_Income & "<"

            ' Counting the first field after the version as 1, fields 79 to 85 are the seven
            ' Boolean flags.
            L = L & tPersonnel.Block_CDU & "<"
            L = L & tPersonnel.Block_LP & "<"
            L = L & tPersonnel.Block_LS & "<"
            L = L & tPersonnel.Block_Msg & "<"
            L = L & tPersonnel.InActive & "<"
            L = L & tPersonnel.Invisible & "<"
            L = L & tPersonnel.Working & "<"
            ' The flag string is stored as one field. It must not contain '<', or every later
            ' field shifts by one on reading. The same applies to every text field written here.
            L = L & tPersonnel.Access_Levels & "<"

            L = L & tPersonnel.House & "<"
            L = L & tPersonnel.Devices & "<"
            L = L & tPersonnel.Emp_ID & "<"
            L = L & tPersonnel.Locs_ & "<"
            L = L & tPersonnel.Location_Group & "<"
            L = L & tPersonnel.Call_Sign & "<"
            L = L & tPersonnel.Dispatch_Center & "<"
            L = L & tPersonnel.Location_Access & "<"
            L = L & tPersonnel.Access_Set & "<"
            L = L & tPersonnel.Displayed_ID & "<"
            L = L & tPersonnel.Alert_Emergency & "<"
            L = L & tPersonnel.Alert_Updates & "<"
            L = L & tPersonnel.Techs_Color_Int & "<"
            L = L & tPersonnel.Master_Loc & "<"
            L = L & tPersonnel.Payroll.Pick_TC1 & "<"
            L = L & tPersonnel.Payroll.Pick_TC2 & "<"
            L = L & tPersonnel.Payroll.Pick_TC3 & "<"
            L = L & tPersonnel.Payroll.Pick_TC4 & "<"
            L = L & tPersonnel.Payroll.Pick_TC5 & "<"
            L = L & tPersonnel.Payroll.Labor_TC1 & "<"
            L = L & tPersonnel.Payroll.Labor_TC2 & "<"
            L = L & tPersonnel.Payroll.Labor_TC3 & "<"
            L = L & tPersonnel.Payroll.Labor_TC4 & "<"
            L = L & tPersonnel.Payroll.Labor_TC5 & "<"

            L = L & tPersonnel.Country & "<"


            Return L
        End Function

        Public Function Decompile(ByRef sPer As String) As strucPersonnel
            Dim Cnt, Ver As Integer
            Dim Cmp As String

            Dim tPersonnel As New strucPersonnel
            ' Setup must run first so OutBound and the other arrays exist before indices 1 to 4
            ' are assigned below. It also gives Access_Levels its 100-character default.
            tPersonnel.Setup()
            Ver = 0
            ' A string with no '<' makes IndexOf return -1, and Substring then throws
            ' ArgumentOutOfRangeException before any field is read.
            Cmp = sPer.Substring(0, sPer.IndexOf("<"))
            ' Val reads the leading number, so "111" gives 111. Non-numeric text gives 0, the
            ' split below then yields one piece, and reading Login_Name at index 1 throws
            ' IndexOutOfRangeException.
            Ver = Val(data_mods.CutIt(sPer, "<"))

            ' The version number is also the count of fields that follow it. Splitting into at
            ' most Ver + 1 pieces leaves fields 0 to Ver - 1 as the record, and piece Ver as
            ' whatever follows the record's last '<'. For a version 111 line, pieces 0 to 110 are
            ' fields and piece 111 is the remainder. The string needs at least Ver delimiters
            ' after the version, or sPers(Ver) is out of range.
            Dim sPers() As String = sPer.Split(New Char() {"<"c}, Ver + 1)

            ' The remainder goes back to the caller through ByRef, so the caller can keep reading
            ' whatever follows this record in the same string.
            sPer = sPers(Ver)
            Cnt = 0
            ' Text fields up to Contact_Work are trimmed on the way in. The remaining fields are
            ' taken exactly as stored.
            tPersonnel.Per_Name = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.Login_Name = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.ID = sPers(Cnt).Trim
            Cnt += 1
            ' Val stops at the first character that can't belong to a number. "20" and "20x" both
            ' give 20 (Tech), and "" gives 0 (None).
            tPersonnel.JobTitle = Val(sPers(Cnt))
            Cnt += 1


            tPersonnel.Location = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.Contact_Email = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.Contact_Home = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.Contact_Per = sPers(Cnt).Trim
            Cnt += 1
            tPersonnel.Contact_Work = sPers(Cnt).Trim
            Cnt += 1

            tPersonnel.Skill_Set.CDU = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.General_Locksmithing = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.KeyGen_Mech = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.KeyGen_Transponder = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.Lockpick = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.Mini_Storage = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.ReKey = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.RS_Gas = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.RS_JS = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.RS_Tire = sPers(Cnt)
            Cnt += 1
            tPersonnel.Skill_Set.Safe_ATM = sPers(Cnt)
            Cnt += 1
            ' Index 0 keeps the "" that Setup put there.
            tPersonnel.OutBound(1) = sPers(Cnt)
            Cnt += 1
            ' Boolean fields are stored as "True"/"False" text by Compile. An empty or other value
            ' here throws InvalidCastException. Only Working, below, maps an empty field to False.
            tPersonnel.OutBound_Used(1) = sPers(Cnt)
            Cnt += 1
            ' Converting the text to Byte throws on an empty field and overflows outside 0 to 255.
            tPersonnel.OutBound_Type(1) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound(2) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Used(2) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Type(2) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound(3) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Used(3) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Type(3) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound(4) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Used(4) = sPers(Cnt)
            Cnt += 1
            tPersonnel.OutBound_Type(4) = sPers(Cnt)
            Cnt += 1
            ' Payroll fields are read in Compile's order, with Account_Tire after MedDuty.
            tPersonnel.Payroll.Core_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_Tire_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_Tire_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_Tire_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_Tire_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Core_Tire_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.MedDuty_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.MedDuty_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.MedDuty_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.MedDuty_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.MedDuty_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_Tire_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_Tire_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_Tire_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_Tire_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Account_Tire_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_CDU_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_CDU_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_CDU_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_CDU_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_CDU_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_Pick_TC1 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_Pick_TC2 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_Pick_TC3 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_Pick_TC4 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.EDU_Pick_TC5 = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.CDU_EDU = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Pick_EDU = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.GOA = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Dead = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.HolHaz = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.OOA = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Pick = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.LS = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Parts = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Labor = sPers(Cnt)
            Cnt += 1
            tPersonnel.Payroll.Taxable_Income = sPers(Cnt)
            Cnt += 1

            tPersonnel.Block_CDU = sPers(Cnt)
            Cnt += 1
            tPersonnel.Block_LP = sPers(Cnt)
            Cnt += 1
            tPersonnel.Block_LS = sPers(Cnt)
            Cnt += 1
            tPersonnel.Block_Msg = sPers(Cnt)
            Cnt += 1
            tPersonnel.InActive = sPers(Cnt)
            Cnt += 1
            tPersonnel.Invisible = sPers(Cnt)
            Cnt += 1
            ' Older records may leave this field empty, and empty is read as False instead of
            ' throwing.
            tPersonnel.Working = IIf(sPers(Cnt) = "", False, sPers(Cnt))
            Cnt += 1
            ' A string shorter than 100 characters stored here leaves Check_Access denying every
            ' level and makes Verify_Access throw.
            tPersonnel.Access_Levels = sPers(Cnt)
            Cnt += 1



            tPersonnel.House = sPers(Cnt)
            Cnt += 1
            tPersonnel.Devices = sPers(Cnt)
            Cnt += 1
            tPersonnel.Emp_ID = sPers(Cnt)
            Cnt += 1
            tPersonnel.Locs_ = sPers(Cnt)
            Cnt += 1
            ' Val turns an empty or non-numeric field into 0 rather than throwing.
            tPersonnel.Location_Group = Val(sPers(Cnt))
            Cnt += 1

            ' After Location_Group, Cnt is 91. A 91-field record has only the remainder at index
            ' 91, so reading stops here and the later fields keep their defaults.
            If Cnt = sPers.GetUpperBound(0) Then Return tPersonnel

            ' A version between 91 and 98 doesn't stop cleanly. With 95, for example, Displayed_ID
            ' takes the remainder piece 95, and Alert_Emergency then reads index 96 and throws
            ' IndexOutOfRangeException. The counts read without error are 91, 98, 99, 100, 105,
            ' 110, and 111 or more.
            tPersonnel.Call_Sign = sPers(Cnt)
            Cnt += 1
            tPersonnel.Dispatch_Center = sPers(Cnt)
            Cnt += 1
            tPersonnel.Location_Access = sPers(Cnt)
            Cnt += 1
            tPersonnel.Access_Set = sPers(Cnt)
            Cnt += 1
            tPersonnel.Displayed_ID = sPers(Cnt)
            Cnt += 1
            tPersonnel.Alert_Emergency = sPers(Cnt)
            Cnt += 1
            tPersonnel.Alert_Updates = sPers(Cnt)
            Cnt += 1

            ' Each threshold is the field count at which that field first appears. Techs_Color is
            ' field 99, Master_Loc is 100, Pick_TC1 to Pick_TC5 are 101 to 105, Labor_TC1 to
            ' Labor_TC5 are 106 to 110, and Country is 111.
            If Ver > 98 Then
                ' Val yields a Double that is converted to Integer, so negative packed values such
                ' as -16776961 come through. Empty text gives 0, which the next step maps to Gray.
                tPersonnel.Techs_Color_Int = Val(sPers(Cnt))
                Cnt += 1

                ' FromArgb takes the alpha from the top byte of the packed integer. A stored 255
                ' (&H000000FF) therefore yields a fully transparent blue, while -16776961
                ' (&HFF0000FF) is opaque blue. Zero is treated as no colour and mapped to Gray.
                tPersonnel.Techs_Color = If(tPersonnel.Techs_Color_Int = 0, Color.Gray, Color.FromArgb(tPersonnel.Techs_Color_Int))

                If Ver > 99 Then
                    ' Read with sSingle, matching the Single that Compile writes.
                    tPersonnel.Master_Loc = data_mods.sSingle(sPers(Cnt))
                    Cnt += 1

                    If Ver > 100 Then
                        tPersonnel.Payroll.Pick_TC1 = sPers(Cnt)
                        Cnt += 1
                        tPersonnel.Payroll.Pick_TC2 = sPers(Cnt)
                        Cnt += 1
                        tPersonnel.Payroll.Pick_TC3 = sPers(Cnt)
                        Cnt += 1
                        tPersonnel.Payroll.Pick_TC4 = sPers(Cnt)
                        Cnt += 1
                        tPersonnel.Payroll.Pick_TC5 = sPers(Cnt)
                        Cnt += 1
                        If Ver > 105 Then
                            tPersonnel.Payroll.Labor_TC1 = sPers(Cnt)
                            Cnt += 1
                            tPersonnel.Payroll.Labor_TC2 = sPers(Cnt)
                            Cnt += 1
                            tPersonnel.Payroll.Labor_TC3 = sPers(Cnt)
                            Cnt += 1
                            tPersonnel.Payroll.Labor_TC4 = sPers(Cnt)
                            Cnt += 1
                            tPersonnel.Payroll.Labor_TC5 = sPers(Cnt)
                            Cnt += 1


                            If Ver > 110 Then
                                ' A version above 111 also ends here. For 112, piece 111 is never
                                ' read and the caller gets piece 112 as the remainder.
                                tPersonnel.Country = sPers(Cnt)
                                Cnt += 1
                            End If
                        End If


                    End If
                End If
            End If

            ' Fields beyond the stored version keep their defaults: Nothing for text, 0 for
            ' numbers, and Color.Empty for Techs_Color when the version is 98 or lower.
            Return tPersonnel
        End Function

        ''' <summary>
        ''' Rewrites one flag position in place through ByRef. sAccess must be longer than
        ''' Which_Level, or Substring throws. Other positions are left untouched.
        ''' </summary>
        Public Sub ChangeAccess(ByRef sAccess As String, ByVal Which_Level As Access_Levels, ByVal GiveAccess As Boolean)
            ' Declared as Char, so the one-character strings "1" and "0" are converted to their
            ' single character.
            Dim sA As Char

            If GiveAccess Then sA = "1" Else sA = "0"

            ' "0000" with Which_Level 2 and GiveAccess True gives "00" & "1" & "0", that is
            ' "0010". With Which_Level 0 it gives "1000", and the length never changes.
            If Which_Level = 0 Then
                sAccess = sA & sAccess.Substring(1)
            Else
                sAccess = sAccess.Substring(0, Which_Level) & sA & sAccess.Substring(Which_Level + 1)
            End If

        End Sub

        ''' <summary>
        ''' Returns False if any of the first 100 flags differs between old and new while the user's
        ''' own flag at that position is "0". A user can only change rights they hold themselves.
        ''' All three strings need at least 100 characters, since And evaluates both sides and Chars
        ''' throws past the end.
        ''' </summary>
        Public Function Verify_Access(ByVal sUserAccess As String, ByVal sOldAccess As String, ByVal sNewAccess As String) As Boolean
            ' A Byte holds the whole range 0 to 99.
            Dim Cnt As Byte
            For Cnt = 0 To 99
                ' Any character other than "0" in the user's string counts as holding the right
                ' here, while Check_Access grants only for "1". Example: if position 10
                ' (Personnel) goes from "0" in the old string to "1" in the new, the result is
                ' False when the user's position 10 is "0", and the scan continues when it is "1".
                If sOldAccess.Chars(Cnt) <> sNewAccess.Chars(Cnt) And sUserAccess.Chars(Cnt) = "0" Then Return False
            Next
            ' Reached only when every position that differs is marked with something other than
            ' "0" in the user's string, so identical old and new strings always pass.
            Return True
        End Function


        ''' <summary>
        ''' Returns True for the Administrator title (100) and for five fixed IDs. The first three
        ''' IDs are compared exactly, the last two after ToUpper, so any letter case matches. Admin
        ''' (99) and Super_Admin (101) don't qualify by title. Or evaluates every operand, so
        ''' MeMe.ID must not be Nothing, or ToUpper throws.
        ''' </summary>
        Public Function Special_Account__Check() As Boolean
            If MeMe.ID = "2165" Or MeMe.ID = "0075" Or MeMe.ID = "SFA06" Or MeMe.JobTitle = Job_Titles.Administrator Or
                MeMe.ID.ToUpper = "HARLOW" Or MeMe.ID.ToUpper = "BRENNAN" Then Return True
            Return False
        End Function


        ''' <summary>
        ''' Values equal GetJob's codes for every title it knows. General_Manager (34) and
        ''' Super_Admin (101) have no text there, so they show as "" and can't be chosen from text
        ''' through GetJob_Num.
        ''' </summary>
        Public Enum Job_Titles As Byte
            None = 0
            Tech = 20
            Locksmith = 21
            Dispatcher = 10
            Navigator = 11
            Special_Account = 15
            Assistant_Supervisor = 29
            Supervisor = 31
            Dispatch_Manager = 33
            Admin = 99
            Administrator = 100
            Owner = 90
            Field_Manager = 30
            Accounting = 32
            General_Manager = 34
            Super_Admin = 101
        End Enum

        ''' <summary>
        ''' The title 004_WelroTra compares with as Per.Per_JobTitles; Admin has Job_Titles.Admin's value.
        ''' </summary>
        Public Enum Per_JobTitles As Byte
            Admin = 99
        End Enum

        ''' <summary>
        ''' A person's mobile-app settings, held packed in Personnel__Detail.Mobile_Settings (004).
        ''' Only the GPS transmit rate, the first field, is read; an empty string keeps 60 seconds.
        ''' </summary>
        Public Class Mobile_Settings
            Public GPS_Transmit_Rate As Integer = 60

            Public Function Compile() As String
                Return GPS_Transmit_Rate & data_mods.Key_Sub
            End Function

            Public Sub DeCompile(ByVal s As String)
                ' Empty or Nothing input leaves the current rate, which is 60 only if nothing was
                ' read before.
                If String.Concat(s, "") = "" Then Exit Sub
                ' s is ByVal, so the caller's string stays as it was whatever Cut does to it. Text
                ' after the first field is ignored.
                GPS_Transmit_Rate = data_mods.sInt(data_mods.Cut(s, data_mods.Key_Sub))
            End Sub
        End Class

        ''' <summary>
        ''' Eleven flags, all False by default. Records store them in the order Compile writes them
        ''' (CDU, General_Locksmithing, KeyGen_Mech and so on), not in this declaration order.
        ''' </summary>
        Public Structure strucPer_Skills
            Dim CDU As Boolean
            Dim RS_Tire As Boolean
            Dim RS_JS As Boolean
            Dim RS_Gas As Boolean
            Dim Lockpick As Boolean
            Dim KeyGen_Mech As Boolean
            Dim KeyGen_Transponder As Boolean
            Dim ReKey As Boolean
            Dim General_Locksmithing As Boolean
            Dim Mini_Storage As Boolean
            Dim Safe_ATM As Boolean
        End Structure

    End Module
End Namespace
