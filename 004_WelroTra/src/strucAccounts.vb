Public Class strucAccounts
    'Level 1
    Public ID__PHASEOUT As Guid
    Public Account_Name As String
    Public Account_Type As Byte
    Public Business As String
    Public Address As String
    Public Cross_Street As String
    Public Location As String
    Public Area As String
    ''' <summary>
    ''' Both record formats write and read this value, and it is parsed back with Val.
    ''' </summary>
    Public Loc_ID__OLD As Single
    Public Loc_ID As Long
    Public Business_CB As String
    Public Init As String 'may depreciate in the future
    Public COD As Boolean
    Public Date_Signed As Date
    Public Terms As String
    Public Resale_Number As String
    Public IsRC As Boolean
    'Charge
    Public Charge_Air As Double
    Public Charge_CDU As Double
    Public Charge_JS As Double
    Public Charge_Tire As Double
    Public Charge_LockPick As Double
    Public Charge_Gas As Double
    Public Charge_GOA As Double
    Public Charge_Battery As Double
    ''' <summary>
    ''' Unlike the other charges, this is kept as text, so both formats copy it through without
    ''' numeric parsing.
    ''' </summary>
    Public Charge_Discount As String
    'Site Specifications
    Public Accept_LS As Boolean
    Public Accept_Pick As Boolean
    Public Show_Charge As Boolean
    Public Send_Price As Boolean
    Public Requirements As String
    ''' <summary>
    ''' Read back through Val, whose Double result is narrowed to Byte on assignment; a stored value
    ''' outside 0 to 255 cannot be held here, and the conversion throws.
    ''' </summary>
    Public Gas_Delivery As Byte
    Public Gas_Collect As Double
    'Estimated Timmes
    Public ETA_TC1 As String
    Public ETA_TC2 As String
    Public ETA_TC3 As String
    Public ETA_TC4 As String
    Public ETA_TC5 As String
    'Other
    Public Account_Active As Boolean
    Public Account_Category As String
    Public Account_SignedUp As Boolean
    Public Account_AutoFill As String
    Public Msg_To_Tech As String
    Public Account_Field_Disable As String
    Public Account_Notes As String
    Public Account_Pricing As String
    Public Acc_ID As Long

    Public Complete_Restriction As Boolean
    Public Alert_Everyone As Boolean

    Public Auth_Adj As String

    ''' <summary>
    ''' Key-value store behind Contact_Name, Contact_Number, Weblink, InState, SendoutInfo_Title and
    ''' SendoutInfo, held as repeated KEY:+:valuek?v+ entries. It is private, but both formats still
    ''' write and read it as one ordinary field.
    ''' </summary>
    Private Stored_Details As String

    ''' <summary>
    ''' Writes 49 fields, each followed by hg95ks, and ends the record with juAfj4 so several
    ''' records can be joined in one string. Charges and Gas_Collect are written in the invariant
    ''' culture (a dot before the fraction); other numbers and booleans take their default string
    ''' form, so booleans go out as True or False.
    ''' </summary>
    Public Function Compile() As String
        Dim sTemp As String = ""
        sTemp &= Account_Name & "hg95ks"
        sTemp &= Account_Type & "hg95ks"
        sTemp &= Business & "hg95ks"
        sTemp &= Address & "hg95ks"
        sTemp &= Cross_Street & "hg95ks"
        sTemp &= Location & "hg95ks"
        sTemp &= Area & "hg95ks"
        sTemp &= Loc_ID__OLD & "hg95ks"
        sTemp &= Business_CB & "hg95ks"
        sTemp &= Init & "hg95ks"
        sTemp &= COD & "hg95ks"
        sTemp &= fDate_toString(Date_Signed) & "hg95ks"
        sTemp &= Terms & "hg95ks"
        sTemp &= Resale_Number & "hg95ks"
        sTemp &= IsRC & "hg95ks"
        sTemp &= Charge_Air.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_CDU.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_JS.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Tire.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_LockPick.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Gas.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_GOA.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Battery.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Discount & "hg95ks"
        sTemp &= Accept_LS & "hg95ks"
        sTemp &= Accept_Pick & "hg95ks"
        sTemp &= Show_Charge & "hg95ks"
        sTemp &= Send_Price & "hg95ks"
        sTemp &= Requirements & "hg95ks"
        sTemp &= Gas_Delivery & "hg95ks"
        sTemp &= Gas_Collect.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= ETA_TC1 & "hg95ks"
        sTemp &= ETA_TC2 & "hg95ks"
        sTemp &= ETA_TC3 & "hg95ks"
        sTemp &= ETA_TC4 & "hg95ks"
        sTemp &= ETA_TC5 & "hg95ks"
        sTemp &= Account_Active & "hg95ks"
        sTemp &= Account_Category & "hg95ks"
        sTemp &= Account_SignedUp & "hg95ks"
        sTemp &= Account_AutoFill & "hg95ks"
        sTemp &= Msg_To_Tech & "hg95ks"
        sTemp &= Account_Field_Disable & "hg95ks"
        sTemp &= Account_Notes & "hg95ks"
        sTemp &= Account_Pricing & "hg95ks"
        sTemp &= Acc_ID & "hg95ks"
        ' Stored_Details sits between Acc_ID and Complete_Restriction, and moving it would shift
        ' every later field that the readers take by position.
        sTemp &= Stored_Details & "hg95ks"
        sTemp &= Complete_Restriction & "hg95ks"
        sTemp &= Alert_Everyone & "hg95ks"
        sTemp &= Auth_Adj & "hg95ks"
        Return sTemp & "juAfj4"
    End Function
    Public Function Compile_v5() As String
        Dim sTemp As String = ""
        sTemp &= Account_Name & "hg95ks"
        sTemp &= Account_Type & "hg95ks"
        sTemp &= Business & "hg95ks"
        sTemp &= Address & "hg95ks"
        sTemp &= Cross_Street & "hg95ks"
        sTemp &= Location & "hg95ks"
        sTemp &= Area & "hg95ks"
        sTemp &= Loc_ID__OLD & "hg95ks"
        sTemp &= Business_CB & "hg95ks"
        sTemp &= Init & "hg95ks"
        sTemp &= COD & "hg95ks"
        sTemp &= IDSS.Date_TS.get_SDT(Date_Signed) & "hg95ks"
        sTemp &= Terms & "hg95ks"
        sTemp &= Resale_Number & "hg95ks"
        sTemp &= IsRC & "hg95ks"
        sTemp &= Charge_Air.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_CDU.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_JS.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Tire.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_LockPick.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Gas.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_GOA.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Battery.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= Charge_Discount & "hg95ks"
        sTemp &= Accept_LS & "hg95ks"
        sTemp &= Accept_Pick & "hg95ks"
        sTemp &= Show_Charge & "hg95ks"
        sTemp &= Send_Price & "hg95ks"
        sTemp &= Requirements & "hg95ks"
        sTemp &= Gas_Delivery & "hg95ks"
        sTemp &= Gas_Collect.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks"
        sTemp &= ETA_TC1 & "hg95ks"
        sTemp &= ETA_TC2 & "hg95ks"
        sTemp &= ETA_TC3 & "hg95ks"
        sTemp &= ETA_TC4 & "hg95ks"
        sTemp &= ETA_TC5 & "hg95ks"
        sTemp &= Account_Active & "hg95ks"
        sTemp &= Account_Category & "hg95ks"
        sTemp &= Account_SignedUp & "hg95ks"
        sTemp &= Account_AutoFill & "hg95ks"
        sTemp &= Msg_To_Tech & "hg95ks"
        sTemp &= Account_Field_Disable & "hg95ks"
        sTemp &= Account_Notes & "hg95ks"
        sTemp &= Account_Pricing & "hg95ks"
        sTemp &= Acc_ID & "hg95ks"
        sTemp &= Stored_Details & "hg95ks"
        sTemp &= Complete_Restriction & "hg95ks"
        sTemp &= Alert_Everyone & "hg95ks"
        sTemp &= Auth_Adj & "hg95ks"
        sTemp &= Loc_ID.ToString & "hg95ks"
        Return sTemp & "juAfj4"
    End Function
    ''' <summary>
    ''' Reads the layout written by Compile. Only the text before the first juAfj4 is taken as this
    ''' record, and each later Cut on sTemp takes the next hg95ks-separated field in turn.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTemp As String = Cut(sBlock, "juAfj4")
        'This format is used for the DCR DataSync
        'If the database ever updates (a new field is added), all other systems can generate 
        'the new db if the fields are added on every new occurence of the DB.
        'Make sure to add the new field or modification to the Compile Function and follow the order
        'of the compile function.
        ID__PHASEOUT = Guid.NewGuid
        Account_Name = Cut(sTemp, "hg95ks")
        Account_Type = _sByte(Cut(sTemp, "hg95ks"))
        Business = Cut(sTemp, "hg95ks")
        Address = Cut(sTemp, "hg95ks")
        Cross_Street = Cut(sTemp, "hg95ks")
        Location = Cut(sTemp, "hg95ks")
        Area = Cut(sTemp, "hg95ks")
        ' Val reads a leading number and gives 0 for text that does not start with one, so an
        ' empty field decodes to 0 instead of failing.
        Loc_ID__OLD = Val(Cut(sTemp, "hg95ks"))
        Business_CB = Cut(sTemp, "hg95ks")
        Init = Cut(sTemp, "hg95ks")
        COD = sBool(Cut(sTemp, "hg95ks"))
        Date_Signed = fDate(Cut(sTemp, "hg95ks"))
        Terms = Cut(sTemp, "hg95ks")
        Resale_Number = Cut(sTemp, "hg95ks")
        IsRC = sBool(Cut(sTemp, "hg95ks"))
        ' Compile wrote the charges in the invariant culture, but ParseCharge tries the current
        ' culture first and falls back to Val.
        Charge_Air = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_CDU = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_JS = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Tire = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_LockPick = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Gas = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_GOA = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Battery = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Discount = Cut(sTemp, "hg95ks")
        Accept_LS = sBool(Cut(sTemp, "hg95ks"))
        Accept_Pick = sBool(Cut(sTemp, "hg95ks"))
        Show_Charge = sBool(Cut(sTemp, "hg95ks"))
        Send_Price = sBool(Cut(sTemp, "hg95ks"))
        Requirements = Cut(sTemp, "hg95ks")
        Gas_Delivery = Val(Cut(sTemp, "hg95ks"))
        ' Val always treats a dot as the decimal separator, so an invariant-culture value such as
        ' 2.5 decodes to 2.5 whatever the current culture is.
        Gas_Collect = Val(Cut(sTemp, "hg95ks"))
        ETA_TC1 = Cut(sTemp, "hg95ks")
        ETA_TC2 = Cut(sTemp, "hg95ks")
        ETA_TC3 = Cut(sTemp, "hg95ks")
        ETA_TC4 = Cut(sTemp, "hg95ks")
        ETA_TC5 = Cut(sTemp, "hg95ks")
        Account_Active = sBool(Cut(sTemp, "hg95ks"))
        Account_Category = Cut(sTemp, "hg95ks")
        Account_SignedUp = sBool(Cut(sTemp, "hg95ks"))
        Account_AutoFill = Cut(sTemp, "hg95ks")
        Msg_To_Tech = Cut(sTemp, "hg95ks")
        Account_Field_Disable = Cut(sTemp, "hg95ks")
        Account_Notes = Cut(sTemp, "hg95ks")
        Account_Pricing = Cut(sTemp, "hg95ks")
        Acc_ID = Gen.Gen.sLong(Cut(sTemp, "hg95ks"))
        ' The whole key-value string comes back as one field, which restores all six bag-backed
        ' properties at once.
        Stored_Details = Cut(sTemp, "hg95ks")
        Complete_Restriction = sBool(Cut(sTemp, "hg95ks"))
        Alert_Everyone = sBool(Cut(sTemp, "hg95ks"))
        Auth_Adj = Cut(sTemp, "hg95ks")
    End Sub
    ''' <summary>
    ''' Tries the current culture first and falls back to Val. For example, under a culture whose
    ''' decimal separator is a comma, 12.5 fails TryParse because NumberStyles.Float allows no group
    ''' separators, and Val then returns 12.5; under a culture that uses a dot, it parses directly.
    ''' Text with no leading number ends as 0.
    ''' </summary>
    Private Shared Function ParseCharge(ByVal sText As String) As Double
        Dim d As Double
        If Double.TryParse(sText, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(sText)
    End Function
    Public Sub DeCompile_v5(ByRef sBlock As String)
        Dim sTemp As String = Cut(sBlock, "juAfj4")
        'This format is used for the DCR DataSync
        'If the database ever updates (a new field is added), all other systems can generate 
        'the new db if the fields are added on every new occurence of the DB.
        'Make sure to add the new field or modification to the Compile Function and follow the order
        'of the compile function.
        Account_Name = Cut(sTemp, "hg95ks")
        Account_Type = _sByte(Cut(sTemp, "hg95ks"))
        Business = Cut(sTemp, "hg95ks")
        Address = Cut(sTemp, "hg95ks")
        Cross_Street = Cut(sTemp, "hg95ks")
        Location = Cut(sTemp, "hg95ks")
        Area = Cut(sTemp, "hg95ks")
        Loc_ID__OLD = Val(Cut(sTemp, "hg95ks"))
        Business_CB = Cut(sTemp, "hg95ks")
        Init = Cut(sTemp, "hg95ks")
        COD = sBool(Cut(sTemp, "hg95ks"))
        ' set_SDT is the reading counterpart of the get_SDT call in Compile_v5.
        Date_Signed = IDSS.Date_TS.set_SDT(Cut(sTemp, "hg95ks"))
        Terms = Cut(sTemp, "hg95ks")
        Resale_Number = Cut(sTemp, "hg95ks")
        IsRC = sBool(Cut(sTemp, "hg95ks"))
        Charge_Air = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_CDU = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_JS = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Tire = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_LockPick = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Gas = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_GOA = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Battery = ParseCharge(Cut(sTemp, "hg95ks"))
        Charge_Discount = Cut(sTemp, "hg95ks")
        Accept_LS = sBool(Cut(sTemp, "hg95ks"))
        Accept_Pick = sBool(Cut(sTemp, "hg95ks"))
        Show_Charge = sBool(Cut(sTemp, "hg95ks"))
        Send_Price = sBool(Cut(sTemp, "hg95ks"))
        Requirements = Cut(sTemp, "hg95ks")
        Gas_Delivery = Val(Cut(sTemp, "hg95ks"))
        Gas_Collect = Val(Cut(sTemp, "hg95ks"))
        ETA_TC1 = Cut(sTemp, "hg95ks")
        ETA_TC2 = Cut(sTemp, "hg95ks")
        ETA_TC3 = Cut(sTemp, "hg95ks")
        ETA_TC4 = Cut(sTemp, "hg95ks")
        ETA_TC5 = Cut(sTemp, "hg95ks")
        Account_Active = sBool(Cut(sTemp, "hg95ks"))
        Account_Category = Cut(sTemp, "hg95ks")
        Account_SignedUp = sBool(Cut(sTemp, "hg95ks"))
        Account_AutoFill = Cut(sTemp, "hg95ks")
        Msg_To_Tech = Cut(sTemp, "hg95ks")
        Account_Field_Disable = Cut(sTemp, "hg95ks")
        Account_Notes = Cut(sTemp, "hg95ks")
        Account_Pricing = Cut(sTemp, "hg95ks")
        Acc_ID = sLong(Cut(sTemp, "hg95ks"))
        Stored_Details = Cut(sTemp, "hg95ks")
        Complete_Restriction = sBool(Cut(sTemp, "hg95ks"))
        Alert_Everyone = sBool(Cut(sTemp, "hg95ks"))
        Auth_Adj = Cut(sTemp, "hg95ks")
        ' Read last, to match its position in Compile_v5.
        Loc_ID = sLong(Cut(sTemp, "hg95ks"))
    End Sub
    ''' <summary>
    ''' Backed by the CNA entry in Stored_Details rather than by a field, so the value travels
    ''' through every writer and reader without changing the field order. The five properties below
    ''' work the same way, each with its own three-letter key.
    ''' </summary>
    Public Property Contact_Name As String
        Get
            Return Get_Value("CNA")
        End Get
        Set(value As String)
            Set_Value("CNA", value)
        End Set
    End Property
    Public Property Contact_Number As String
        Get
            Return Get_Value("CNU")
        End Get
        Set(value As String)
            Set_Value("CNU", value)
        End Set
    End Property
    Public Property Weblink As String
        Get
            Return Get_Value("WLK")
        End Get
        Set(value As String)
            Set_Value("WLK", value)
        End Set
    End Property
    Public Property InState As String
        Get
            Return Get_Value("INS")
        End Get
        Set(value As String)
            Set_Value("INS", value)
        End Set
    End Property
    Public Property SendoutInfo_Title As String
        Get
            Return Get_Value("SOT")
        End Get
        Set(value As String)
            Set_Value("SOT", value)
        End Set
    End Property
    Public Property SendoutInfo As String
        Get
            Return Get_Value("SOI")
        End Get
        Set(value As String)
            Set_Value("SOI", value)
        End Set
    End Property
    ''' <summary>
    ''' Replaces, adds or removes the entry for sKey. Both separator strings are stripped from the
    ''' value first so that it cannot split an entry or fake one. An empty value removes the key,
    ''' which is why Get_Value cannot tell an empty value from a missing one.
    ''' </summary>
    Private Sub Set_Value(sKey As String, sValue As String)
        If Stored_Details Is Nothing Then Stored_Details = ""
        If sValue Is Nothing Then sValue = ""
        sValue = sValue.Replace(":+:", "").Replace("k?v+", "")
        ' If the key is already present, the string is rebuilt around its entry; otherwise the
        ' Else branch only appends a new entry, and only when the value is not empty.
        If Stored_Details.Contains(sKey & ":+:") = True Then
            Dim sTemp As String = Stored_Details
            Dim sHolder As String = ""
            Dim sBigHolder As String = ""
            ' Walks the entries in order, collecting those before the match in sBigHolder; the
            ' loop ends only because each Cut takes text off sTemp.
            While sTemp <> ""
                sHolder = Cut(sTemp, "k?v+")
                If sHolder.Contains(sKey & ":+:") Then
                    ' Example: with CNA:+:abck?v+CNU:+:123k?v+, setting CNA to xyz makes sHolder
                    ' CNA:+:abc and leaves CNU:+:123k?v+ in sTemp, so the result is
                    ' CNU:+:123k?v+CNA:+:xyzk?v+. The updated key moves to the end, and an empty
                    ' value simply drops it.
                    Stored_Details = sBigHolder & sTemp & If(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                    Exit Sub
                Else
                    sBigHolder &= sHolder & "k?v+"
                End If
            End While
            ' Reached only when no single entry matched the key; the value is then added as a new
            ' entry.
            If sValue <> "" Then Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
        Else
            If sValue <> "" Then Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
        End If
    End Sub
    ''' <summary>
    ''' Returns the value of the first entry that contains sKey followed by :+:, or an empty string
    ''' when the store is Nothing, empty or lacks the key. A Nothing store is set to an empty string
    ''' on the way.
    ''' </summary>
    Private Function Get_Value(sKey As String) As String
        If Stored_Details Is Nothing Then
            Stored_Details = ""
            Return ""
        Else
            Dim sTemp As String = Stored_Details
            While sTemp <> ""
                Dim sHolder As String = Cut(sTemp, "k?v+")
                If sHolder.Contains(sKey & ":+:") Then
                    ' Drops the key and :+: from the entry, leaving only the value in sHolder; for
                    ' example, INS:+:yes becomes yes.
                    Cut(sHolder, ":+:")
                    Return sHolder
                End If
            End While
            Return ""
        End If
    End Function
End Class
