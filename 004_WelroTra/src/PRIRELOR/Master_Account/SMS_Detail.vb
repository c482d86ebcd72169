Namespace PRIRELOR.Master_Account
    Public Class Location_Group__Detail
        ''' <summary>
        ''' Group delimiters differ from the master's key_mid/key_end, so a group's compiled text
        ''' can sit inside one master field without ending it early.
        ''' </summary>
        Const MidKey = "@ka4"
        Const ZndKey = "Z94$1"

        Public ID As Guid
        Public Location_IDs As New List(Of Long)
        Public Title As String

        ''' <summary>
        ''' Joins the full names of the group's locations with ", " and then removes the trailing
        ''' separator. For example, names A and B give "A, B, " and then "A, B". It returns "" when
        ''' no ID resolves to a location.
        ''' </summary>
        Public Function get_Loc_Names() As String
            Dim loc As Location.Location__Detail
            Dim ret = ""
            For Each locID In Location_IDs
                loc = Location.Locations.Get_Location(locID)
                If IsNothing(loc) = False Then
                    ret &= loc.Loc_Name__Full() & ", "
                End If
            Next
            If String.IsNullOrEmpty(ret) = False Then ret = ret.Substring(0, ret.Length - 2).Trim()
            Return ret
        End Function
        Public Function Loc_Names() As String
            Return get_Loc_Names()
        End Function

        Public Function Compile() As String
            Dim ret As String = ""

            For Each LocID In Location_IDs
                ret &= LocID.ToString & "*"
            Next
            ret &= MidKey

            ret &= Title & MidKey
            ret &= ID.ToString & MidKey

            ret &= ZndKey
            Return ret
        End Function

        Public Sub Decompile(ByRef data As String)
            Location_IDs.Clear()
            Dim block = Cut(data, ZndKey)

            Dim locText = Cut(block, MidKey)
            Dim Loc As Long
            ' The loop ends only because each Cut shortens locText. IDs that sLong reads as 0 are
            ' dropped.
            Do Until String.IsNullOrEmpty(locText)
                Loc = sLong(Cut(locText, "*"))
                If Loc = 0 Then Continue Do
                Location_IDs.Add(Loc)
            Loop

            Title = Cut(block, MidKey)
            ID = sGuid(Cut(block, MidKey))
        End Sub

    End Class

    ''' <summary>
    ''' The fields are serialized by Compile in a fixed order. Named settings are stored as
    ''' key/value pairs in Stored_Details and exposed as typed properties.
    ''' </summary>
    Public Class Master_Account__Detail
        Public Title As String
        Public AutoNum As Long
        Public Status As String
        Public Loc_IDs As String 'Related Locations 
        Public TC_Title As String 'Title for Time Clock
        Public Auth_Adjustments As String
        Public Overrides_v2 As String 'New Method
        Private Stored_Details As String
        Public Inv_Tracking_Groups As String

        ''' <summary>
        ''' Another name for AutoNum. Setting either one changes the same value.
        ''' </summary>
        Friend Property MA_ID As Long
            Get
                Return AutoNum
            End Get
            Set(value As Long)
                AutoNum = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as integer text under "SchM". A missing key reads as whatever sInt gives for "".
        ''' </summary>
        Public Property Schedule_Mode As Schedule_Modes
            Get
                Return sInt(Get_Value("SchM"))
            End Get
            Set(value As Schedule_Modes)
                Set_Value("SchM", value)
            End Set
        End Property

        ''' <summary>
        ''' Sends the current EComm__IDKey value with fixed codes, keyed by AutoNum.
        ''' </summary>
        Public Sub Save_Settings_EComm()
            WCF_Engine.SendData(5320, WCF_Engine.Sections.Location_Settings, 0, 0,
                                     {EComm__IDKey,
                                     300},
                                     {AutoNum})
        End Sub
        ''' <summary>
        ''' Sends the setting's key name and the value currently stored for it. Set the property
        ''' before calling this, or the old value is sent.
        ''' </summary>
        Public Sub Save_Settings(ByVal Target_ID As String)
            WCF_Engine.SendData(5350, WCF_Engine.Sections.Location_Settings, 0, 0,
                                     {Target_ID,
                                     Get_Value(Target_ID)},
                                     {AutoNum})
        End Sub
        Public Enum Schedule_Modes
            Slots = 0
            Set_Schedules = 1
        End Enum
        Public Pay_Periods__History As New List(Of Accounting.Pay_Period__Detail)
        Public Pay_Periods__Future As New List(Of Accounting.Pay_Period__Detail)
        ''' <summary>
        ''' Searches the history first, then the future periods, and returns the title of the first
        ''' period that matches. Returns "" when no period covers the date.
        ''' </summary>
        Friend Function get_PayPeriod_Title(pay_Period As Date) As String
            For Each pp In Pay_Periods__History
                If pp.isMatch(pay_Period) Then Return pp.get_PP_Title()
            Next
            For Each pp In Pay_Periods__Future
                If pp.isMatch(pay_Period) Then Return pp.get_PP_Title()
            Next
            Return ""
        End Function
        Friend Function PayPeriod_Title(pay_Period As Date) As String
            Return get_PayPeriod_Title(pay_Period)
        End Function

        ''' <summary>
        ''' Resolves each ID in Loc_List to its full name while holding a lock on Loc_List. IDs that
        ''' no longer resolve are left out, so the result can be shorter than Loc_List.
        ''' </summary>
        Friend Function get_Location_Titles()
            SyncLock Loc_List
                Dim ret As New List(Of String)
                Dim loc As Location.Location__Detail
                For Each locID In Loc_List
                    loc = Location.Locations.Get_Location(locID)
                    If IsNothing(loc) = False Then
                        ret.Add(loc.Loc_Name__Full())
                    End If
                Next
                Return ret
            End SyncLock
        End Function
        Friend Function Location_Titles() As List(Of String)
            Return get_Location_Titles()
        End Function

        ''' <summary>
        ''' Same walk as get_Location_Titles, but returns the location objects themselves.
        ''' </summary>
        Friend Function get_Locations() As List(Of Location.Location__Detail)
            SyncLock Loc_List
                Dim ret As New List(Of Location.Location__Detail)
                Dim loc As Location.Location__Detail
                For Each locID In Loc_List
                    loc = Location.Locations.Get_Location(locID)
                    If IsNothing(loc) = False Then
                        ret.Add(loc)
                    End If
                Next
                Return ret
            End SyncLock
        End Function
        Friend Function Locations() As List(Of Location.Location__Detail)
            Return get_Locations()
        End Function

        ''' <summary>
        ''' Returns only the IDs that still resolve to a location, so stale IDs in Loc_List are
        ''' filtered out.
        ''' </summary>
        Friend Function get_Location_IDs() As List(Of Long)
            SyncLock Loc_List
                Dim ret As New List(Of Long)
                Dim loc As Location.Location__Detail
                For Each locID In Loc_List
                    loc = Location.Locations.Get_Location(locID)
                    If IsNothing(loc) = False Then
                        ret.Add(loc.Loc_ID)
                    End If
                Next
                Return ret
            End SyncLock
        End Function

#Region "SMS"
        Public Property SMS_Cloud__Survey As Boolean
            Get
                Return sBool(Get_Value("SMSS"))
            End Get
            Set(value As Boolean)
                Set_Value("SMSS", value)
            End Set
        End Property

        Public Property SMS_Cloud__Receipt As Boolean
            Get
                Return sBool(Get_Value("SMSR"))
            End Get
            Set(value As Boolean)
                Set_Value("SMSR", value)
            End Set
        End Property

        Public Property SMS_Cloud__Cancel_GOA As Boolean
            Get
                Return sBool(Get_Value("SMSG"))
            End Get
            Set(value As Boolean)
                Set_Value("SMSG", value)
            End Set
        End Property

        Public Property SMS_Cloud__Canned As Boolean
            Get
                Return sBool(Get_Value("SMSC"))
            End Get
            Set(value As Boolean)
                Set_Value("SMSC", value)
            End Set
        End Property

        Public Property Swoop_Processing As Integer
            Get
                Return sInt(Get_Value("SWPC"))
            End Get
            Set(value As Integer)
                Set_Value("SWPC", value)
            End Set
        End Property

        Public Property SMS_Cloud__CustomerPortal As Boolean
            Get
                Return sBool(Get_Value("SMSP"))
            End Get
            Set(value As Boolean)
                Set_Value("SMSP", value)
            End Set
        End Property

        ''' <summary>
        ''' When the customer portal link is sent (SMS_Cloud__CustomerPortal_At).
        ''' </summary>
        Public Enum SMS_Portal_Records
            Enroute = 0
            Accepted = 1
            Dispatched = 2
        End Enum
        ''' <summary>
        ''' Holds an SMS_Portal_Records value stored as an integer.
        ''' </summary>
        Public Property SMS_Cloud__CustomerPortal_At As Integer
            Get
                Return sInt(Get_Value("SMSA"))
            End Get
            Set(value As Integer)
                Set_Value("SMSA", value)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Setting the type rebuilds both pay period lists immediately.
        ''' </summary>
        Public Property Accounting__PP__Type As Accounting.Pay_Period_Types
            Get
                Return sInt(Get_Value("ACPT"))
            End Get
            Set(value As Accounting.Pay_Period_Types)
                Set_Value("ACPT", value)
                Reset_Pay_Periods()
            End Set
        End Property

        ''' <summary>
        ''' The date is stored as text converted through Date_TS on both read and write. Setting it
        ''' rebuilds the pay period lists.
        ''' </summary>
        Public Property Accounting__PP__StartDate As Date
            Get
                Return Date_TS.set_SDT(Get_Value("ACSD"))
            End Get
            Set(value As Date)
                Set_Value("ACSD", Date_TS.get_SDT(value))
                Reset_Pay_Periods()
            End Set
        End Property

        Public Property ScanPay__PrePay As Boolean
            Get
                Return sBool(Get_Value("SPPP"))
            End Get
            Set(value As Boolean)
                Set_Value("SPPP", value)
            End Set
        End Property

        Public Property Show_Disabled_When_Not_Schedule As Boolean
            Get
                Return sBool(Get_Value("SchSDT"))
            End Get
            Set(value As Boolean)
                Set_Value("SchSDT", value)
            End Set
        End Property

        ''' <summary>
        ''' Returns "30 mins" when no value has been stored.
        ''' </summary>
        Public Property Schedule_Range As String
            Get
                Dim ret = Get_Value("SchR")
                If String.IsNullOrEmpty(ret) Then
                    Return "30 mins"
                Else
                    Return ret
                End If
            End Get
            Set(value As String)
                Set_Value("SchR", value)
            End Set
        End Property

        Public Property EComm__IDKey As String
            Get
                Return Get_Value("ECMID")
            End Get
            Set(value As String)
                Set_Value("ECMID", value)
            End Set
        End Property

        Public Property Company_Name As String
            Get
                Return Get_Value("coname")
            End Get
            Set(value As String)
                Set_Value("coname", value)
            End Set
        End Property

        Public Property DD__Enable_LanneRo As Boolean
            Get
                Return sBool(Get_Value("DDKEYME"))
            End Get
            Set(value As Boolean)
                Set_Value("DDKEYME", value)
            End Set
        End Property

        Public Property DD__Numbers As String
            Get
                Return Get_Value("DDSMSN")
            End Get
            Set(value As String)
                Set_Value("DDSMSN", value)
            End Set
        End Property

        ''' <summary>
        ''' The duration properties below fall back to "1 hour" when their key is missing.
        ''' </summary>
        Public Property Schedule_Roadside_Duration As String
            Get
                Dim ret = Get_Value("SchDR")
                If String.IsNullOrEmpty(ret) Then
                    Return "1 hour"
                Else
                    Return ret
                End If
            End Get
            Set(value As String)
                Set_Value("SchDR", value)
            End Set
        End Property
        Public Property Schedule_LS_Auto_Duration As String
            Get
                Dim ret = Get_Value("SchDLSA")
                If String.IsNullOrEmpty(ret) Then
                    Return "1 hour"
                Else
                    Return ret
                End If
            End Get
            Set(value As String)
                Set_Value("SchDLSA", value)
            End Set
        End Property
        Public Property Schedule_LS_Bus_Duration As String
            Get
                Dim ret = Get_Value("SchDLSB")
                If String.IsNullOrEmpty(ret) Then
                    Return "1 hour"
                Else
                    Return ret
                End If
            End Get
            Set(value As String)
                Set_Value("SchDLSB", value)
            End Set
        End Property
        Public Property Schedule_LS_Res_Duration As String
            Get
                Dim ret = Get_Value("SchDLSR")
                If String.IsNullOrEmpty(ret) Then
                    Return "1 hour"
                Else
                    Return ret
                End If
            End Get
            Set(value As String)
                Set_Value("SchDLSR", value)
            End Set
        End Property

        Public Property ScanPay__Status As Integer
            Get
                Return sInt(Get_Value("SP_S"))
            End Get
            Set(value As Integer)
                Set_Value("SP_S", value)
            End Set
        End Property

        Public Property ScanPay__Assignments As String
            Get
                Return Get_Value("SP_A")
            End Get
            Set(value As String)
                Set_Value("SP_A", value)
            End Set
        End Property

        Public Property ScanPay__Accounts As String
            Get
                Return Get_Value("SP_AC")
            End Get
            Set(value As String)
                Set_Value("SP_AC", value)
            End Set
        End Property

        ''' <summary>
        ''' Stores the pair as key ":+:" value "k?v+". Both delimiters are removed from the value
        ''' first so it cannot break the format. If the value is empty after this, nothing is
        ''' written. An existing pair for the key is removed and the new pair is appended at the
        ''' end.
        ''' </summary>
        Private Sub Set_Value(ByVal sKey As String, ByVal sValue As String)
            If IsNothing(Stored_Details) Then Stored_Details = ""
            sValue = sValue.Replace(":+:", "").Replace("k?v+", "")
            If String.IsNullOrEmpty(sValue) = False Then
                If Stored_Details.Contains(sKey & ":+:") Then
                    Dim temp = Stored_Details
                    Dim val As String = ""
                    Dim NewVal As String = ""
                    ' Walks the pairs one at a time. NewVal collects the pairs before the match
                    ' and temp holds those after it, so joining them drops only the old pair.
                    Do Until temp = ""
                        val = Cut(temp, "k?v+")
                        If val.Contains(sKey & ":+:") Then
                            Stored_Details = NewVal & temp & IIf(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                            Exit Sub
                        Else
                            NewVal &= val & "k?v+"
                        End If
                    Loop
                    Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
                Else
                    Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"

                End If
            End If
        End Sub

        ''' <summary>
        ''' Scans the "k?v+"-separated pairs and returns the text after ":+:" in the first pair
        ''' containing the key. Returns "" when the key is missing or nothing is stored.
        ''' </summary>
        Private Function Get_Value(ByVal sKey As String) As String
            Dim temp As String
            Dim val As String
            If IsNothing(Stored_Details) Then
                Stored_Details = ""
                Return ""
            End If
            temp = Stored_Details
            Do Until temp = ""
                val = Cut(temp, "k?v+")
                If val.Contains(sKey & ":+:") Then
                    ' Cut removes the key and separator from val, leaving only the value.
                    Cut(val, ":+:")
                    Return val
                End If
            Loop
            Return ""
        End Function

        Public Loc_List As New List(Of Long)
        Public Loc_Groups As New List(Of Location_Group__Detail)

        ''' <summary>
        ''' Returns False as soon as one resolvable location is enabled. An empty list, or a list
        ''' where no ID resolves, gives True.
        ''' </summary>
        Public Function is_Dsiabled() As Boolean
            For Each locID In Loc_List
                Dim l = Location.Locations.Get_Location(locID)
                If IsNothing(l) Then Continue For

                If l.Disabled = False Then Return False

            Next
            Return True
        End Function

        ''' <summary>
        ''' Returns the first group with this ID, or Nothing.
        ''' </summary>
        Public Function get_Loc_Group(id As Guid) As Location_Group__Detail
            For Each grp In Loc_Groups
                If grp.ID = id Then Return grp
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Matches titles exactly, case included, and returns the first match, so duplicate titles
        ''' hide the later groups.
        ''' </summary>
        Public Function get_Loc_Group(title As String) As Location_Group__Detail
            For Each grp In Loc_Groups
                If grp.Title = title Then Return grp
            Next
            Return Nothing
        End Function
        Public Function Loc_Group(title As String) As Location_Group__Detail
            Return get_Loc_Group(title)
        End Function
        Public Function Loc_Group(id As Guid) As Location_Group__Detail
            Return get_Loc_Group(id)
        End Function

        Private Const key_mid = "xy^x"
        Private Const key_end = "]{vdj"
        ''' <summary>
        ''' Concatenates each group's compiled text. Each group ends with its own terminator, so no
        ''' separator is needed between groups.
        ''' </summary>
        Public Function Complile_Loc_Groups() As String
            Dim ret As String = ""
            For Each grp As Location_Group__Detail In Loc_Groups
                ret &= grp.Compile()
            Next
            Return ret
        End Function

        Public Function Compile() As String
            Dim ret As String = ""

            ret &= Title & key_mid
            ret &= AutoNum & key_mid
            ret &= Status & key_mid
            ret &= Loc_IDs & key_mid
            ret &= Complile_Loc_Groups() & key_mid

            ret &= TC_Title & key_mid

            ret &= Auth_Adjustments & key_mid
            ret &= Overrides_v2 & key_mid
            ret &= Stored_Details & key_mid
            ret &= Inv_Tracking_Groups & key_mid

            ret &= key_end
            Return ret

        End Function
        Public Sub DeCompile__Loc_Group(sData As String)
            Loc_Groups.Clear()
            Dim new_Loc_Grp As Location_Group__Detail
            Do Until String.IsNullOrEmpty(sData)

                new_Loc_Grp = New Location_Group__Detail
                new_Loc_Grp.Decompile(sData)

                Loc_Groups.Add(new_Loc_Grp)
            Loop
        End Sub
        ''' <summary>
        ''' ByRef lets Cut remove this account's text, up to key_end, from the caller's buffer, so
        ''' several accounts can be read one after another.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim Account_String = Cut(sBlock, key_end)

            Title = Cut(Account_String, key_mid)
            ' The text is converted implicitly to Long.
            AutoNum = Cut(Account_String, key_mid)
            Status = Cut(Account_String, key_mid)
            Loc_IDs = Cut(Account_String, key_mid)

            Dim Loc_Grps = Cut(Account_String, key_mid)

            ' Loc_IDs keeps its raw text, and Loc_List is rebuilt from it. Pieces that sLong reads
            ' as 0 are skipped. add_Location wraps each ID in asterisks, so empty pieces appear
            ' between neighbouring IDs.
            Dim sLocation_string = Loc_IDs
            Loc_List.Clear()
            Dim loc_id As Long
            Do Until String.IsNullOrEmpty(sLocation_string)
                loc_id = sLong(Cut(sLocation_string, "*"))
                If loc_id = 0 Then Continue Do
                Loc_List.Add(loc_id)
            Loop

            DeCompile__Loc_Group(Loc_Grps)

            TC_Title = Cut(Account_String, key_mid)
            Auth_Adjustments = Cut(Account_String, key_mid)
            Overrides_v2 = Cut(Account_String, key_mid)
            Stored_Details = Cut(Account_String, key_mid)
            Inv_Tracking_Groups = Cut(Account_String, key_mid)

            ' Pay periods depend on Stored_Details, so they are rebuilt only after it has been
            ' loaded.
            Reset_Pay_Periods()
        End Sub
        Friend Function get_Location_Count() As Integer
            SyncLock Loc_List
                Return Loc_List.Count
            End SyncLock
        End Function

        Friend Sub update_Overrides_V2(selected_Override As Location.Override__Detail)
            Dim temp = Overrides_v2
            Dim ret As String = ""
            Dim ovrd As Location.Override__Detail
            Dim found As Boolean = False
            Do Until String.IsNullOrEmpty(temp)
                ovrd = New Location.Override__Detail
                ovrd.Decompile(temp)
                If ovrd.ID = selected_Override.ID Then
                    ovrd.Decompile(selected_Override.Compile())
                    found = True
                End If
                ret &= ovrd.Compile()
            Loop
            If found = False Then ret &= selected_Override.Compile()
            Overrides_v2 = ret
        End Sub

        ''' <summary>
        ''' Rebuilds Overrides_v2 without any override whose ID matches. If none match, the text is
        ''' re-compiled but keeps the same entries.
        ''' </summary>
        Friend Sub delete_Overrides_V2(selected_Override As Location.Override__Detail)
            Dim temp = Overrides_v2
            Dim ret As String = ""
            Do Until String.IsNullOrEmpty(temp)
                Dim ovrd As New Location.Override__Detail
                ovrd.Decompile(temp)
                If ovrd.ID <> selected_Override.ID Then
                    ret &= ovrd.Compile()
                End If
            Loop
            Overrides_v2 = ret
        End Sub

        Friend Function get_Stored_Details() As String
            Return Stored_Details
        End Function

        Friend Sub set_Stored_Details(v As String)
            Stored_Details = v
        End Sub

        ''' <summary>
        ''' Keeps Loc_List and the Loc_IDs text in step, so the next Compile includes the new
        ''' location.
        ''' </summary>
        Friend Sub add_Location(l As Location.Location__Detail)
            Loc_List.Add(l.Loc_ID)
            Loc_IDs &= "*" & l.Loc_ID & "*"
        End Sub

        ''' <summary>
        ''' Fills the box with group titles first, then location full names, and then sorts it.
        ''' get_Selected_Locations maps the chosen text back to IDs.
        ''' </summary>
        Friend Sub Populate_Locations(cmbLocation As ComboBox)
            cmbLocation.Items.Clear()
            Dim stLoc As Location.Location__Detail

            For Each loc As Location_Group__Detail In Loc_Groups
                cmbLocation.Items.Add(loc.Title)
            Next
            For Each locID In Loc_List
                stLoc = Location.Locations.Get_Location(locID)
                If IsNothing(stLoc) = False Then
                    cmbLocation.Items.Add(stLoc.Loc_Name__Full)
                End If
            Next
            cmbLocation.Sorted = True
        End Sub

        ''' <summary>
        ''' A group title takes precedence over a location with the same full name. A group returns
        ''' all of its IDs; a location returns its single ID. Unknown text gives an empty list.
        ''' </summary>
        Friend Function get_Selected_Locations(vTitle As String) As List(Of Long)
            'Check Groups and Add for Each
            'Then Check add any if matching location
            Dim ret As New List(Of Long)
            For Each grp In Loc_Groups
                If vTitle = grp.Title Then
                    ret.AddRange(grp.Location_IDs.ToArray)
                    Return ret
                End If
            Next
            Dim loc = Location.Locations.Get_Location__By_FullName(vTitle)
            If IsNothing(loc) Then
                Return New List(Of Long)
            Else
                ret.Add(loc.Loc_ID)
                Return ret
            End If
        End Function

        ''' <summary>
        ''' Rebuilds both lists from the type and start date. A start date before the year 2000 is
        ''' replaced by the first day of the current year. For any type other than None, periods are
        ''' generated until the next start is more than one month after now.
        ''' </summary>
        Private Sub Reset_Pay_Periods()
            Pay_Periods__Future.Clear()
            Pay_Periods__History.Clear()
            If Accounting__PP__StartDate.Year < 2000 Then Accounting__PP__StartDate = New Date(Now.Year, 1, 1)

            Dim Sub_ID As Integer
            Dim pay_Year As Integer
            Dim s_Date As Date
            Dim e_Date As Date
            Select Case Accounting__PP__Type
                Case Is <> Accounting.Pay_Period_Types.None
                    'Push to current date
                    Dim sdt = Accounting__PP__StartDate
                    If sdt.Year < 2000 Then Exit Sub

                    ' Sub_ID numbers the periods within a year, starting at 1. When the next start
                    ' falls in a new year, the count resets, so get_PayPeriod can find a period by
                    ' start year and ID.
                    Sub_ID = 0
                    pay_Year = sdt.Year
                    Dim dt_Limit = Now.AddMonths(1)
                    Do Until sdt > dt_Limit
                        Sub_ID += 1
                        push_PP(sdt, Accounting__PP__Type, s_Date, e_Date)

                        Dim PayP As New Accounting.Pay_Period__Detail
                        PayP.DT_Start = s_Date
                        PayP.DT_End = e_Date
                        PayP.ID = Sub_ID

                        ' A period starting after now goes to Future, and any other period goes to
                        ' History. Both lists stay in ascending order.
                        If s_Date > Now Then
                            Pay_Periods__Future.Add(PayP)
                        Else
                            Pay_Periods__History.Add(PayP)
                        End If

                        If pay_Year <> sdt.Year Then
                            pay_Year = sdt.Year
                            Sub_ID = 0
                        End If
                    Loop
            End Select

        End Sub

        Private Sub push_PP_Back(ByRef d As Date, ByVal i As Accounting.Pay_Period_Types, ByRef s As Date, ByRef e As Date)
            Select Case i
                Case Accounting.Pay_Period_Types.Weekly

                    'Round Pay Period Start date
                    s = d
                    e = d.AddDays(-6)
                    d = d.AddDays(-7)
                Case Accounting.Pay_Period_Types.Every_2_Weeks
                    s = d
                    e = d.AddDays(-13)
                    d = d.AddDays(-14)
                Case Accounting.Pay_Period_Types.Twice_A_Month
                    If d.Day < 16 Then
                        s = New Date(d.Year, d.Month, 1)
                        e = New Date(d.Year, d.Month, 15)
                        d = d.AddMonths(-1)
                        d = New Date(d.Year, d.Month, 16)
                    Else
                        s = New Date(d.Year, d.Month, 16)
                        e = New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
                        d = New Date(d.Year, d.Month, 1)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Sets s and e to the bounds of the period that starts at d, then moves d to the next
        ''' period's start. Weekly spans 7 days with e = d+6. Twice_A_Month uses the 1st to the 15th
        ''' and the 16th to the month's last day. For example, the 10th gives the 1st to the 15th
        ''' and the next start on the 16th.
        ''' </summary>
        Private Sub push_PP(ByRef d As Date, ByVal i As Accounting.Pay_Period_Types, ByRef s As Date, ByRef e As Date)
            Select Case i
                Case Accounting.Pay_Period_Types.Weekly

                    'Round Pay Period Start date
                    s = d
                    e = d.AddDays(6)
                    d = d.AddDays(7)
                Case Accounting.Pay_Period_Types.Every_2_Weeks
                    s = d
                    e = d.AddDays(13)
                    d = d.AddDays(14)
                Case Accounting.Pay_Period_Types.Twice_A_Month
                    If d.Day < 16 Then
                        s = New Date(d.Year, d.Month, 1)
                        e = New Date(d.Year, d.Month, 15)
                        d = New Date(d.Year, d.Month, 16)
                    Else
                        s = New Date(d.Year, d.Month, 16)
                        e = New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
                        d = d.AddMonths(1)
                        d = New Date(d.Year, d.Month, 1)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Matches on the start year and the within-year ID assigned by Reset_Pay_Periods. Searches
        ''' Future before History and returns Nothing when no period matches.
        ''' </summary>
        Friend Function get_PayPeriod(last_PP_Year As Integer, last_PP_ID As Integer) As Accounting.Pay_Period__Detail
            For Each pp In Pay_Periods__Future
                If pp.DT_Start.Year = last_PP_Year AndAlso pp.ID = last_PP_ID Then Return pp
            Next
            For Each pp In Pay_Periods__History
                If pp.DT_Start.Year = last_PP_Year AndAlso pp.ID = last_PP_ID Then Return pp
            Next
            Return Nothing
        End Function
    End Class

End Namespace
