Imports WelroTra.PRIRELOR

Module mod_Local_Settings
    Public Class strucMy_Settings
        Private Const FILE_TAG As String = "Struc My Settings"
        Public Login_Name__PHASOUT As String
        Public Name As String
        Public Password__PHASEOUT As String
        '
        Public ID As Integer  'actual dbase id
        Public My_ID As String '(users dispatcher number) 'IF am a field tech:  Tag_Number+Tech_Initials
        Public Logged_In As Boolean
        Public Update_Location As Single
        Public Time_Zone As Integer
        Public SaveID As Boolean
        Public MapPoint As Boolean
        Public MeMe As IDSS.Personnel.Personnel__Detail 'info about me
        Public MyTitle As Byte
        Public Download_Maps As Boolean
        Public Download_Schs As Boolean
        Public Disable_Encryption As Boolean
        Public Area_View As Boolean
        Public Sync_ServerTime As Boolean
        Public Disable_Popup As Boolean
        Public Disable_Load As Boolean
        Public Area_View_Full As Boolean
        Public Payroll_Disable_AlterTax As Boolean
        Public Disable_Sound As Boolean
        Public Disable_Req_Referral As Boolean
        Public Disable_Req_GPS As Boolean
        Public WirelessMode As Boolean
        Public StationID As String
        Public Forum_Registered As Boolean
        Public CallSearch_Order(28) As Byte
        Public CallSearch_Width(28) As Integer
        'Alerts
        Public Alerts_Active As Boolean
        Public Alerts_locations As String '".,.,." 1=on,0=off  6th is for active alerts
        'THE FOLLOIWNG "8 VARIABLES" ARE NOT SETTINGS FOR ALERTS ON/OFF   THEY ARE USED TO Decipher Alerts_locations
        Public Alerts_1_Active As Boolean
        Public Alerts_1_Setting As Byte
        Public Alerts_2_Active As Boolean
        Public Alerts_2_Setting As Byte
        Public Alerts_3_Active As Boolean
        Public Alerts_3_Setting As Integer
        Public Alerts_4_Active As Boolean
        Public Alerts_4_Setting As Integer
        Public Alerts_5_Active As Boolean
        Public Alerts_5_Setting As Integer
        Public See_Assignments As Boolean
        Public View_Tech_Names As Boolean
        Public Excel_SVC_Export As Boolean
        Public Prompt_Account As Boolean
        Public Accounting_Columns As String
        Public Search_Columns As String
        Public Treat_Trunk_As_LS As Boolean
        Public Treat_Picks_As_LS As Boolean
        Public Treat_Batt_As_LS As Boolean
        Public Accounting_Startday As Byte
        Public Accounting_Endday As Byte
        Public Accounting_Clear_OOA_For_Accounts As Boolean
        Public Call_Screen As String
        Public CallList_Color As Integer
        '
        Public iPer As Integer = 0
        Public Disable_Chat As Boolean
        Public Screen_Settings As String


        ''' <summary>
        ''' Returns True only when MeMe.JobTitle equals 100; MeMe must be assigned first, because
        ''' unlike My_Center_Title this does not check it for Nothing.
        ''' </summary>
        Friend Function is_Admin() As Boolean
            If MeMe.JobTitle = 100 Then Return True
            '
            Return False
        End Function


        Public ReadOnly Property My_Center_Title As String
            Get
                If IsNothing(MeMe) Then Return ""
                '
                Return MeMe.Dispatch_Center
            End Get
        End Property

        Private myDispatchCenter As IDSS.Dispatch_Centers.Dispatch_Center__Detail = Nothing
        Public Property My_Center As IDSS.Dispatch_Centers.Dispatch_Center__Detail
            Get
                ' The centre is looked up once and cached. While the field is Nothing and MeMe
                ' gives a non-empty centre name, Get_Center is called. If the name is empty
                ' nothing is cached, so the next read tries again. The setter replaces the cached
                ' value, and setting it back to Nothing forces a fresh lookup.
                If IsNothing(myDispatchCenter) Then
                    If Not String.IsNullOrEmpty(My_Center_Title) Then
                        myDispatchCenter = IDSS.Dispatch_Centers.Get_Center(My_Center_Title)
                    End If
                End If
                '
                Return myDispatchCenter
            End Get
            Set(ByVal value As IDSS.Dispatch_Centers.Dispatch_Center__Detail)
                myDispatchCenter = value
            End Set
        End Property

        '
        Enum Setting_Options
            ''' <summary>
            ''' Each value is a character index into Screen_Settings; with the 40-character default
            ''' the usable indexes are 0 to 39, and no named option uses index 0.
            ''' </summary>
            Tech_Colors = 1
            View_ZoneName = 2
            New_Audio = 3
            MP2009 = 4
            TimeZone_Adj = 5
        End Enum
        '
        Public Sub New(ByVal o As Boolean)

        End Sub

        Public View_Zone_Names As Boolean
        Public Email_Address As String
        Public Access_Profile As Access.oldAccess_Levels__Detail
        Public Include_Digital_Invoices As Integer

        '
        '                   //////////////////////////////////////////////////
        '                               GENERAL FUNCTIONS
        '                   //////////////////////////////////////////////////
        Public Include_All_Messages As Boolean
        Public Messages__Show_Only_Filtered As Boolean
        '
        Public Sub Change_Setting(ByVal Which_Setting As Setting_Options, ByVal SettingActive As Boolean)
            'setting 1 Screen_Settings="0100" ,2nd setting is active
            If Screen_Settings = "" Then Screen_Settings = "0000000000000000000000000000000000000000"
            '
            Dim c As Char
            ' An empty or Nothing Screen_Settings first gets 40 zeros, since the VB = comparison
            ' treats Nothing as empty. The chosen index must lie inside the string, otherwise
            ' Substring throws and nothing here catches it.
            If SettingActive Then
                c = "1"
            Else
                c = "0"
            End If
            '
            If Which_Setting = 0 Then
                Screen_Settings = c & Screen_Settings.Substring(1)
            Else
                ' Rebuilds the string around one character. For View_ZoneName (2) on the default,
                ' it keeps the first two zeros, adds "1", then appends the text from index 3,
                ' giving "0010" followed by 36 zeros. The length stays the same.
                Screen_Settings = Screen_Settings.Substring(0, Which_Setting) & c & Screen_Settings.Substring(Which_Setting + 1)
            End If
        End Sub

        ''' <summary>
        ''' Like Change_Setting, this stores the 40-zero default into an empty Screen_Settings, so
        ''' even a read changes the field. An index past the end of a shorter stored string throws
        ''' and is caught, so that option reads as off instead of failing.
        ''' </summary>
        Public Function Check_Setting(ByVal Which_Setting As Setting_Options) As Boolean
            If Screen_Settings = "" Then Screen_Settings = "0000000000000000000000000000000000000000"
            '
            Try
                If Screen_Settings(Which_Setting) = "1" Then
                    Return True
                Else
                    Return False
                End If
            Catch
                Return False
            End Try
        End Function

        Private Const MidKey As String = "t{jt"
        Private Const EndKey As String = "ttqdu"

        '
        Public Function Compile() As String
            Dim s As String = ""
            '
            s &= SaveID & MidKey
            s &= Name & MidKey
            s &= Password__PHASEOUT & MidKey
            s &= MapPoint & MidKey
            s &= Download_Maps & MidKey
            s &= Download_Schs & MidKey
            s &= Disable_Encryption & MidKey
            s &= Sync_ServerTime & MidKey
            s &= Disable_Popup & MidKey
            s &= Area_View_Full & MidKey
            s &= Payroll_Disable_AlterTax & MidKey
            s &= Disable_Sound & MidKey
            s &= Disable_Req_Referral & MidKey
            s &= WirelessMode & MidKey
            s &= StationID & MidKey
            s &= Disable_Req_GPS & MidKey
            s &= Forum_Registered & MidKey
            '
            s &= Alerts_locations & MidKey
            s &= Alerts_Active & MidKey
            s &= Alerts_1_Active & MidKey
            s &= Alerts_1_Setting & MidKey
            s &= Alerts_2_Active & MidKey
            s &= Alerts_2_Setting & MidKey
            s &= See_Assignments & MidKey
            s &= View_Tech_Names & MidKey
            s &= Excel_SVC_Export & MidKey
            s &= Accounting_Columns & MidKey
            '
            s &= Treat_Picks_As_LS & MidKey
            s &= Accounting_Startday & MidKey
            s &= Accounting_Endday & MidKey
            s &= Accounting_Clear_OOA_For_Accounts & MidKey
            s &= Search_Columns & MidKey
            '
            s &= Area_View & MidKey
            s &= Prompt_Account & MidKey
            s &= Disable_Chat & MidKey
            s &= Call_Screen & MidKey
            s &= CallList_Color & MidKey
            '
            If Screen_Settings = "" Then Screen_Settings = "0000000000000000000000000000000000000000"
            ' Writing the default first keeps this segment non-empty in the saved text.
            s &= Screen_Settings & MidKey
            s &= Email_Address & MidKey
            s &= Include_Digital_Invoices.ToString() & MidKey
            s &= Alerts_3_Active & MidKey
            s &= Alerts_3_Setting & MidKey
            s &= Alerts_4_Active & MidKey
            s &= Alerts_4_Setting & MidKey
            s &= Alerts_5_Active & MidKey
            s &= Alerts_5_Setting & MidKey
            s &= Treat_Batt_As_LS & MidKey
            s &= Treat_Trunk_As_LS & MidKey
            s &= Include_All_Messages & MidKey
            s &= Messages__Show_Only_Filtered & MidKey
            'v4.01.003
            s &= EndKey
            '
            Return s
        End Function
        '
        Public Sub Decompile_v2(ByRef sBatch As String)
            ' Reads the layout Compile writes. The part up to EndKey becomes b, and each following
            ' Cut on MidKey takes the next field in Compile's order, so the two lists must change
            ' together. sBatch is passed ByRef straight into Cut.
            Dim b As String = Cut(sBatch, EndKey)
            '
            SaveID = sBool(Cut(b, MidKey))
            Name = Cut(b, MidKey)
            Password__PHASEOUT = Cut(b, MidKey)
            MapPoint = sBool(Cut(b, MidKey))
            Download_Maps = sBool(Cut(b, MidKey))
            Download_Schs = sBool(Cut(b, MidKey))
            Disable_Encryption = sBool(Cut(b, MidKey))
            Sync_ServerTime = sBool(Cut(b, MidKey))
            Disable_Popup = sBool(Cut(b, MidKey))
            Area_View_Full = sBool(Cut(b, MidKey))
            Payroll_Disable_AlterTax = sBool(Cut(b, MidKey))
            Disable_Sound = sBool(Cut(b, MidKey))
            Disable_Req_Referral = sBool(Cut(b, MidKey))
            WirelessMode = sBool(Cut(b, MidKey))
            StationID = Cut(b, MidKey)
            Disable_Req_GPS = sBool(Cut(b, MidKey))
            Forum_Registered = sBool(Cut(b, MidKey))

            Alerts_locations = Cut(b, MidKey)
            Alerts_Active = sBool(Cut(b, MidKey))
            Alerts_1_Active = sBool(Cut(b, MidKey))
            Alerts_1_Setting = sInt(Cut(b, MidKey))
            Alerts_2_Active = sBool(Cut(b, MidKey))
            Alerts_2_Setting = sInt(Cut(b, MidKey))
            See_Assignments = sBool(Cut(b, MidKey))
            View_Tech_Names = sBool(Cut(b, MidKey))
            Excel_SVC_Export = sBool(Cut(b, MidKey))
            Accounting_Columns = Cut(b, MidKey)
            Treat_Picks_As_LS = sBool(Cut(b, MidKey))
            Accounting_Startday = _sByte(Cut(b, MidKey))
            Accounting_Endday = _sByte(Cut(b, MidKey))
            Accounting_Clear_OOA_For_Accounts = sBool(Cut(b, MidKey))
            Search_Columns = Cut(b, MidKey)

            Area_View = sBool(Cut(b, MidKey))
            Prompt_Account = sBool(Cut(b, MidKey))
            Disable_Chat = sBool(Cut(b, MidKey))
            Call_Screen = Cut(b, MidKey)
            CallList_Color = sInt(Cut(b, MidKey))
            '
            Screen_Settings = Cut(b, MidKey)
            Email_Address = Cut(b, MidKey)
            Include_Digital_Invoices = sInt(Cut(b, MidKey))

            ' An empty stored segment gets the same 40-zero default that Compile and Check_Setting
            ' use, so Screen_Settings stays indexable after loading.
            If String.IsNullOrEmpty(Screen_Settings) Then Screen_Settings = "0000000000000000000000000000000000000000"


            Alerts_3_Active = sBool(Cut(b, MidKey))
            Alerts_3_Setting = sInt(Cut(b, MidKey))
            Alerts_4_Active = sBool(Cut(b, MidKey))
            Alerts_4_Setting = sInt(Cut(b, MidKey))
            Alerts_5_Active = sBool(Cut(b, MidKey))
            Alerts_5_Setting = sInt(Cut(b, MidKey))
            Treat_Batt_As_LS = sBool(Cut(b, MidKey))
            Treat_Trunk_As_LS = sBool(Cut(b, MidKey))

            Include_All_Messages = sBool(Cut(b, MidKey))
            Messages__Show_Only_Filtered = sBool(Cut(b, MidKey))
        End Sub
        '
        Public Sub DeCompile(ByRef s As String)
            If Not String.IsNullOrEmpty(s) Then
                Try
                    '
                    If s.Contains(EndKey) And s.Contains(MidKey) Then
                        Decompile_v2(s)
                        Exit Sub
                    Else
                        DeCompile_v1(s)
                    End If
                    '
                Catch ex As Exception
                    ' A parse failure in either routine is logged instead of raised. Fields
                    ' assigned before the failing one keep their new values.
                    Loggingx.Logger.Record(ex, "My Settings - Unload", FILE_TAG, False)
                End Try
            End If
        End Sub
        '' ''
        Public Sub DeCompile_v1(ByRef s As String)
            Dim a As Integer
            Dim c As Integer
            Dim b() As String
            '
            s = s.Replace("?", Chr(1))
            'userspecific
            a = Val(CutIt(s, Chr(1)))
            c = a
            ' The count, kept in c, limits the split to c + 1 parts. Indexes 0 to c - 1 are
            ' fields, and b(c) is the rest, written back to s for the caller.
            b = s.Split(New Char() {Chr(1)}, a + 1)
            s = b(a)
            a = 0
            SaveID = b(a) : a += 1
            'login for automatic login
            a += 1
            'name to show login screen with last name 
            a += 1
            ' Indexes 1 and 2 are skipped, so Name and Password__PHASEOUT keep their previous
            ' values under this layout. MapPoint is at index 3 and Call_Screen at index 35, so 36
            ' fields are required.
            MapPoint = b(a) : a += 1
            Download_Maps = b(a) : a += 1
            Download_Schs = b(a) : a += 1
            Disable_Encryption = b(a) : a += 1
            Sync_ServerTime = b(a) : a += 1
            Disable_Popup = b(a) : a += 1
            Area_View_Full = b(a) : a += 1
            Payroll_Disable_AlterTax = b(a) : a += 1
            Disable_Sound = b(a) : a += 1
            Disable_Req_Referral = b(a) : a += 1
            WirelessMode = b(a) : a += 1
            StationID = b(a) : a += 1
            Disable_Req_GPS = b(a) : a += 1
            Forum_Registered = b(a) : a += 1
            'Alerts
            Alerts_locations = b(a) : a += 1
            Alerts_Active = b(a) : a += 1
            Alerts_1_Active = b(a) : a += 1
            Alerts_1_Setting = b(a) : a += 1
            Alerts_2_Active = b(a) : a += 1
            Alerts_2_Setting = b(a) : a += 1
            'display
            See_Assignments = b(a) : a += 1
            View_Tech_Names = b(a) : a += 1
            Excel_SVC_Export = b(a) : a += 1
            Accounting_Columns = b(a) : a += 1
            'accounting v1.56
            Treat_Picks_As_LS = b(a) : a += 1
            Accounting_Startday = b(a) : a += 1
            Accounting_Endday = b(a) : a += 1
            Accounting_Clear_OOA_For_Accounts = b(a) : a += 1
            Search_Columns = b(a) : a += 1
            Area_View = b(a) : a += 1
            Prompt_Account = b(a) : a += 1
            Disable_Chat = b(a) : a += 1
            Call_Screen = b(a) : a += 1
            'color if used v3.60.001+
            If c > 36 Then
                ' Trailing fields are optional and chosen by count. With c = 38, for example,
                ' CallList_Color comes from index 36 and Screen_Settings from 37, while
                ' Email_Address and Include_Digital_Invoices stay untouched. All four need c of at
                ' least 40.
                CallList_Color = Val(b(a)) : a += 1
                If c > 37 Then
                    Screen_Settings = b(a) : a += 1
                    If c > 38 Then
                        Email_Address = b(a) : a += 1
                        If c > 39 Then
                            Include_Digital_Invoices = sInt(b(a)) : a += 1
                        End If
                    End If
                End If
            End If
            '
            'make use of this to show the new painted zones
            View_Zone_Names = Check_Setting(Setting_Options.View_ZoneName)
        End Sub
    End Class
End Module
