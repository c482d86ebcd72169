Public Structure strucAccounts
    Public ID As Guid
    Public Account_Name As String
    Public Account_Type As Byte
    Public Business As String
    Public Address As String
    Public Cross_Street As String
    Public Location As String
    Public Area As String
    Public Loc_ID As Single
    Public Business_CB As String
    Public Init As String
    Public COD As Boolean
    Public Date_Signed As Date
    Public Terms As String
    Public Resale_Number As String
    Public IsRC As Boolean
    Public Charge_Air As Double
    Public Charge_CDU As Double
    Public Charge_JS As Double
    Public Charge_Tire As Double
    Public Charge_LockPick As Double
    Public Charge_Gas As Double
    Public Charge_GOA As Double
    Public Charge_MDuty As Double
    Public Charge_Discount As String
    Public Accept_LS As Boolean
    Public Accept_Pick As Boolean
    Public Show_Charge As Boolean
    Public Send_Price As Boolean
    Public Requirements As String
    Public Gas_Delivery As Byte
    Public Gas_Collect As Double
    Public ETA_TC1 As String
    Public ETA_TC2 As String
    Public ETA_TC3 As String
    Public ETA_TC4 As String
    Public ETA_TC5 As String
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
    ''' Entries take the form KEY:+:value followed by k?v+, for example CNA:+:Ak?v+CNU:+:5k?v+.
    ''' </summary>
    Private Stored_Details As String 'Extra key/value details
    Public Function Compile() As String 'For Saving
        Dim s As String = ""
        s &= Account_Name & Key_Mid
        s &= Account_Type & Key_Mid
        s &= Business & Key_Mid
        s &= Address & Key_Mid
        s &= Cross_Street & Key_Mid
        s &= Location & Key_Mid
        s &= Area & Key_Mid
        s &= Loc_ID & Key_Mid
        s &= Business_CB & Key_Mid
        s &= Init & Key_Mid
        s &= COD & Key_Mid
        s &= Date_Signed & Key_Mid
        s &= Terms & Key_Mid
        s &= Resale_Number & Key_Mid
        s &= IsRC & Key_Mid
        ' Charges are written with the invariant culture, so the decimal separator is always a
        ' period whatever the machine's settings.
        s &= Charge_Air.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_CDU.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_JS.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_Tire.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_LockPick.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_Gas.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_GOA.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_MDuty.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Charge_Discount & Key_Mid
        s &= Accept_LS & Key_Mid
        s &= Accept_Pick & Key_Mid
        s &= Show_Charge & Key_Mid
        s &= Send_Price & Key_Mid
        s &= Requirements & Key_Mid
        s &= Gas_Delivery & Key_Mid
        s &= Gas_Collect.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= ETA_TC1 & Key_Mid
        s &= ETA_TC2 & Key_Mid
        s &= ETA_TC3 & Key_Mid
        s &= ETA_TC4 & Key_Mid
        s &= ETA_TC5 & Key_Mid
        s &= Account_Active & Key_Mid
        s &= Account_Category & Key_Mid
        s &= Account_SignedUp & Key_Mid
        s &= Account_AutoFill & Key_Mid
        s &= Msg_To_Tech & Key_Mid
        s &= Account_Field_Disable & Key_Mid
        s &= Account_Notes & Key_Mid
        s &= Account_Pricing & Key_Mid
        s &= Acc_ID & Key_Mid
        ' Stored_Details sits between Acc_ID and Complete_Restriction, not at the end. Its k?v+
        ' and :+: markers differ from Key_Mid, so splitting on Key_Mid leaves them intact.
        s &= Stored_Details & Key_Mid
        s &= Complete_Restriction & Key_Mid
        s &= Alert_Everyone & Key_Mid
        s &= Auth_Adj & Key_Mid
        s &= Key_Znd
        Return s
    End Function
    ''' <summary>
    ''' sBlock is passed by reference and loses one record per call, so a caller can read
    ''' concatenated records by calling this repeatedly. If a record ends early, each remaining Cut
    ''' returns "", and those fields fall back to empty text, False, 0 or the 1980 date.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String) 'For Loading
        Dim s As String = Cut(sBlock, Key_Znd)
        ' ID is not part of the saved text, so each load gives the account a new Guid.
        ID = Guid.NewGuid
        Account_Name = Cut(s, Key_Mid)
        Account_Type = _sByte(Cut(s, Key_Mid))
        Business = Cut(s, Key_Mid)
        Address = Cut(s, Key_Mid)
        Cross_Street = Cut(s, Key_Mid)
        Location = Cut(s, Key_Mid)
        Area = Cut(s, Key_Mid)
        Loc_ID = Val(Cut(s, Key_Mid))
        Business_CB = Cut(s, Key_Mid)
        Init = Cut(s, Key_Mid)
        COD = sBool(Cut(s, Key_Mid))
        Date_Signed = sDate(Cut(s, Key_Mid))
        Terms = Cut(s, Key_Mid)
        Resale_Number = Cut(s, Key_Mid)
        IsRC = sBool(Cut(s, Key_Mid))
        ' The text written by Compile uses the invariant culture. When the current culture's
        ' TryParse rejects it, Val, which always reads a period as the decimal point, supplies the
        ' value.
        Charge_Air = ParseCharge(Cut(s, Key_Mid))
        Charge_CDU = ParseCharge(Cut(s, Key_Mid))
        Charge_JS = ParseCharge(Cut(s, Key_Mid))
        Charge_Tire = ParseCharge(Cut(s, Key_Mid))
        Charge_LockPick = ParseCharge(Cut(s, Key_Mid))
        Charge_Gas = ParseCharge(Cut(s, Key_Mid))
        Charge_GOA = ParseCharge(Cut(s, Key_Mid))
        Charge_MDuty = ParseCharge(Cut(s, Key_Mid))
        Charge_Discount = Cut(s, Key_Mid)
        Accept_LS = sBool(Cut(s, Key_Mid))
        Accept_Pick = sBool(Cut(s, Key_Mid))
        Show_Charge = sBool(Cut(s, Key_Mid))
        Send_Price = sBool(Cut(s, Key_Mid))
        Requirements = Cut(s, Key_Mid)
        Gas_Delivery = Val(Cut(s, Key_Mid))
        Gas_Collect = Val(Cut(s, Key_Mid))
        ETA_TC1 = Cut(s, Key_Mid)
        ETA_TC2 = Cut(s, Key_Mid)
        ETA_TC3 = Cut(s, Key_Mid)
        ETA_TC4 = Cut(s, Key_Mid)
        ETA_TC5 = Cut(s, Key_Mid)
        Account_Active = sBool(Cut(s, Key_Mid))
        Account_Category = Cut(s, Key_Mid)
        Account_SignedUp = sBool(Cut(s, Key_Mid))
        Account_AutoFill = Cut(s, Key_Mid)
        Msg_To_Tech = Cut(s, Key_Mid)
        Account_Field_Disable = Cut(s, Key_Mid)
        Account_Notes = Cut(s, Key_Mid)
        Account_Pricing = Cut(s, Key_Mid)
        Acc_ID = sLong(Cut(s, Key_Mid))
        Stored_Details = Cut(s, Key_Mid)
        Complete_Restriction = sBool(Cut(s, Key_Mid))
        Alert_Everyone = sBool(Cut(s, Key_Mid))
        Auth_Adj = Cut(s, Key_Mid)
    End Sub
    Private Shared Function ParseCharge(ByVal sText As String) As Double
        Dim d As Double
        ' The current culture is tried first. Val is the fallback, and it returns 0 for empty
        ' text.
        If Double.TryParse(sText, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(sText)
    End Function
    ''' <summary>
    ''' Each of these properties reads or writes one three-letter key inside Stored_Details. Setting
    ''' an empty string on an existing key removes its entry.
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
    ''' Nothing becomes "", and both marker texts are stripped from the value so the entry can
    ''' always be split back out.
    ''' </summary>
    Private Sub Set_Value(ByVal sKey As String, ByVal sValue As String)
        If Stored_Details Is Nothing Then Stored_Details = ""
        If sValue Is Nothing Then sValue = ""
        sValue = sValue.Replace(":+:", "").Replace("k?v+", "")
        Dim sRest As String
        Dim sLine As String
        Dim sBefore As String
        ' The entries are walked one at a time: sBefore collects the entries already passed and
        ' sRest holds those not yet read.
        If Stored_Details.Contains(sKey & ":+:") Then
            sRest = Stored_Details
            sLine = ""
            sBefore = ""
            Do While sRest <> ""
                sLine = Cut(sRest, "k?v+")
                If sLine.Contains(sKey & ":+:") Then
                    ' The matched entry is dropped and the new one appended, so an update moves
                    ' the key to the end: CNA:+:Ak?v+CNU:+:5k?v+ with CNA set to B becomes
                    ' CNU:+:5k?v+CNA:+:Bk?v+. An empty value leaves the entry out.
                    Stored_Details = sBefore & sRest & IIf(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                    Return
                End If
                sBefore = sBefore & sLine & "k?v+"
            Loop
            ' Runs only when no single entry held the key; the value is then added as a new entry.
            If sValue <> "" Then
                Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
            End If
        ElseIf sValue <> "" Then
            Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
        End If
    End Sub
    ''' <summary>
    ''' Walks a local copy of Stored_Details entry by entry and returns the value of the first entry
    ''' containing KEY:+:. An absent key, or a Stored_Details of Nothing, returns "".
    ''' </summary>
    Private Function Get_Value(ByVal sKey As String) As String
        If Stored_Details Is Nothing Then
            Stored_Details = ""
            Return ""
        End If
        Dim sRest As String = Stored_Details
        Do While sRest <> ""
            Dim sLine As String = Cut(sRest, "k?v+")
            If sLine.Contains(sKey & ":+:") Then
                ' Cut discards everything up to and including :+:, leaving only the value in
                ' sLine.
                Cut(sLine, ":+:")
                Return sLine
            End If
        Loop
        Return ""
    End Function
End Structure
