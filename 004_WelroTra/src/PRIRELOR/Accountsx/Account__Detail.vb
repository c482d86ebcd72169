Imports WelroTra.PRIRELOR.Location

Namespace PRIRELOR.Accountsx
''' <summary>
''' Account__Detail.Account_Type values: 1 is no customer account (a user); from Call_Center up the
''' types are customer accounts offered on the call screen (2 local/core, 3 road club, 4 national,
''' 5 the location's e-commerce account, 6 light-billing accounts left off the billing report).
''' </summary>
Public Enum Account_Types As Byte
    User = 1
    Call_Center = 2
    ''' <summary>
    ''' Shares the value 2 with Call_Center, so a test against either name matches the same
    ''' accounts, and is_Account counts both.
    ''' </summary>
    Customer__Core = 2
    Customer__Road_Club = 3
    Customer__National = 4
    eCommerce = 5
    Light_Billings = 6
End Enum
Public Class Account__Detail
    ''' <summary>
    ''' Key_Mid separates fields in the serialized block and Key_Znd ends it; blocks already written
    ''' can only be read back while both strings stay the same.
    ''' </summary>
    Private Const Key_Mid As String = "hg95ks"
    Public Const Key_Znd As String = "juAfj4"
    Public Account_Name As String
    Public Account_Type As Byte
    Public Business As String
    Public Address As String
    Public Cross_Street As String
    Public Location As String
    Public Area As String
    ''' <summary>
    ''' Loc_ID__Old is a Single that keeps its early position in the block, while Loc_ID is a
    ''' separate Long written near the end.
    ''' </summary>
    Public Loc_ID__Old As Single
    Public Loc_ID As Long
    Public Business_CB As String
    Public Init As String
    Public COD As Boolean
    Public Date_Signed As Date
    Public Terms As String
    Public Resale_Number As String
    Public IsRC As Boolean
    Public Charge_Air As Decimal
    Public Charge_CDU As Decimal
    Public Charge_JS As Decimal
    Public Charge_Tire As Decimal
    Public Charge_LockPick As Decimal
    Public Charge_Gas As Decimal
    Public Charge_GOA As Decimal
    Public Charge_Battery As Decimal
    Public Charge_Discount As String
    Public EcommDiscount As String
    Public EcommDiscount_Hidden As Boolean
    Public EcommDiscount_Reason As String
    Public Accept_LS As Boolean
    Public Accept_Pick As Boolean
    Public Charge_Going_Rate As Boolean
    Public Send_Price As Boolean
    Public Requirements As String
    Public Gas_Delivery As Byte
    Public Gas_Collect As Decimal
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
    Public Req_Images As String
    Public Acc_ID As Long
    Public Complete_Restriction As Boolean
    Public Alert_Everyone As Boolean
    Public Auth_Adj As String
    Public UID As Guid
    Public Locs_Vis As String
    Public Locs_Vis__List As New List(Of Long)
    Public Sites__Included As Boolean
    Public Sites__Dispatch_Allowed As Boolean
    Public Group_UID As Guid
    Public Billing__Email_Address As String
    Public Loc_GPS_Lat As Decimal
    Public Loc_GPS_Lon As Decimal
    Public Loc_Zipcode As String
    Public Non_Billable_Account As Boolean
    Public Loc_State_Province As String
    Public Shopper_Calls As Boolean
    Private get_Locations__Result As String = ""
    ''' <summary>
    ''' Key/value store behind the properties below: each entry is the key, ":+:", the value, then
    ''' "k?v+".
    ''' </summary>
    Public Stored_Details As String
    ''' <summary>
    ''' Who pays on an account job (Pay__Options); Unknown when paying is not set up.
    ''' </summary>
    Public Enum Pay__Options_Types
        Unknown = 0
        Account_Pays = 1
        Customer_Pays = 2
        Either = 3
    End Enum
    ''' <summary>
    ''' Account_Type values as the account screen offers them (2 local, 3 motor club, 4 national);
    ''' None means no type was passed in.
    ''' </summary>
    Public Enum Account_Type_Options
        None = 0
        Comm = 2
        Motor_Club = 3
        National = 4
    End Enum
    ''' <summary>
    ''' Account_Type values as the royalty report groups them: road clubs (motor clubs) and national
    ''' clubs count; road show accounts do not.
    ''' </summary>
    Public Enum Account_Type__enum
        Road_Shows = 1
        Road_Club = 3
        National_Club = 4
    End Enum
    ''' <summary>
    ''' With no explicit values these number 0 to 3, and Digital_Visibility stores that number under
    ''' the DVI key.
    ''' </summary>
    Public Enum Digital_Visibility_Options
        Both
        Dispatch
        Field
        Field_and_Disaptch_Can_See_CDU
    End Enum
    Public Class Settings__Detail
        Public Shopper_Call As Boolean
    End Class

#Region "Compile"
    Public Function Compile_v5() As String
        Return "" & Account_Name & Key_Mid & Account_Type & Key_Mid & Business & Key_Mid & Address & Key_Mid & Cross_Street & Key_Mid & Location & Key_Mid & Area & Key_Mid & Loc_ID__Old & Key_Mid & Business_CB & Key_Mid & Init & Key_Mid & COD & Key_Mid & Date_TS.get_SDT(Date_Signed) & Key_Mid & Terms & Key_Mid & Resale_Number & Key_Mid & IsRC & Key_Mid & Charge_Air.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_CDU.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_JS.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_Tire.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_LockPick.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_Gas.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_GOA.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_Battery.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & Charge_Discount & Key_Mid & Accept_LS & Key_Mid & Accept_Pick & Key_Mid & Charge_Going_Rate & Key_Mid & Send_Price & Key_Mid & Requirements & Key_Mid & Gas_Delivery & Key_Mid & Gas_Collect.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid & ETA_TC1 & Key_Mid & ETA_TC2 & Key_Mid & ETA_TC3 & Key_Mid & ETA_TC4 & Key_Mid & ETA_TC5 & Key_Mid & Account_Active & Key_Mid & Account_Category & Key_Mid & Account_SignedUp & Key_Mid & Account_AutoFill & Key_Mid & Msg_To_Tech & Key_Mid & Account_Field_Disable & Key_Mid & Account_Notes & Key_Mid & Account_Pricing & Key_Mid & Acc_ID & Key_Mid & Stored_Details & Key_Mid & Complete_Restriction & Key_Mid & Alert_Everyone & Key_Mid & Auth_Adj & Key_Mid & Loc_ID.ToString & Key_Mid & UID.ToString & Key_Mid & Locs_Vis & Key_Mid & Sites__Included.ToString & Key_Mid & Sites__Dispatch_Allowed.ToString & Key_Mid & Group_UID.ToString & Key_Mid & Billing__Email_Address & Key_Mid & Loc_GPS_Lat & Key_Mid & Loc_GPS_Lon & Key_Mid & Loc_Zipcode & Key_Mid & Non_Billable_Account & Key_Mid & Loc_State_Province & Key_Mid & EcommDiscount & Key_Mid & EcommDiscount_Hidden & Key_Mid & EcommDiscount_Reason & Key_Mid & Shopper_Calls & Key_Mid & Req_Images & Key_Mid & Key_Znd
    End Function
    ''' <summary>
    ''' Tries the current culture first and falls back to Val, which always reads "." as the decimal
    ''' point. Example: "12.5" fails TryParse in a culture whose decimal mark is a comma, because
    ''' Float styles allow no group separators, and Val then gives 12.5. The Double result becomes
    ''' Decimal when assigned to a charge field.
    ''' </summary>
    Private Shared Function ParseCharge(ByVal sText As String) As Double
        Dim d As Double
        If Double.TryParse(sText, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(sText)
    End Function
    ''' <summary>
    ''' The first Cut takes everything up to Key_Znd as this record's fields, and sBlock is ByRef,
    ''' so the caller's string is shortened by it. Each later Cut takes the next field off sTmp,
    ''' relying on Cut removing what it returns, just as the while loops in this class do.
    ''' </summary>
    Public Sub DeCompile_v5(ByRef sBlock As String)
        Dim sTmp As String = Cut(sBlock, Key_Znd)
        Account_Name = Cut(sTmp, Key_Mid)
        Account_Type = _sByte(Cut(sTmp, Key_Mid))
        Business = Cut(sTmp, Key_Mid)
        Address = Cut(sTmp, Key_Mid)
        Cross_Street = Cut(sTmp, Key_Mid)
        Location = Cut(sTmp, Key_Mid)
        Area = Cut(sTmp, Key_Mid)
        ' Val reads the old ID with "." as the decimal point regardless of culture.
        Loc_ID__Old = Val(Cut(sTmp, Key_Mid))
        Business_CB = Cut(sTmp, Key_Mid)
        Init = Cut(sTmp, Key_Mid)
        COD = sBool(Cut(sTmp, Key_Mid))
        Date_Signed = Date_TS.set_SDT(Cut(sTmp, Key_Mid))
        Terms = Cut(sTmp, Key_Mid)
        Resale_Number = Cut(sTmp, Key_Mid)
        IsRC = sBool(Cut(sTmp, Key_Mid))
        Charge_Air = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_CDU = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_JS = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_Tire = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_LockPick = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_Gas = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_GOA = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_Battery = ParseCharge(Cut(sTmp, Key_Mid))
        Charge_Discount = Cut(sTmp, Key_Mid)
        Accept_LS = sBool(Cut(sTmp, Key_Mid))
        Accept_Pick = sBool(Cut(sTmp, Key_Mid))
        Charge_Going_Rate = sBool(Cut(sTmp, Key_Mid))
        Send_Price = sBool(Cut(sTmp, Key_Mid))
        Requirements = Cut(sTmp, Key_Mid)
        ' Val returns a Double that is narrowed to Byte here; on the next line it becomes a
        ' Decimal for Gas_Collect.
        Gas_Delivery = Val(Cut(sTmp, Key_Mid))
        Gas_Collect = Val(Cut(sTmp, Key_Mid))
        ETA_TC1 = Cut(sTmp, Key_Mid)
        ETA_TC2 = Cut(sTmp, Key_Mid)
        ETA_TC3 = Cut(sTmp, Key_Mid)
        ETA_TC4 = Cut(sTmp, Key_Mid)
        ETA_TC5 = Cut(sTmp, Key_Mid)
        Account_Active = sBool(Cut(sTmp, Key_Mid))
        Account_Category = Cut(sTmp, Key_Mid)
        Account_SignedUp = sBool(Cut(sTmp, Key_Mid))
        Account_AutoFill = Cut(sTmp, Key_Mid)
        Msg_To_Tech = Cut(sTmp, Key_Mid)
        Account_Field_Disable = Cut(sTmp, Key_Mid)
        Account_Notes = Cut(sTmp, Key_Mid)
        Account_Pricing = Cut(sTmp, Key_Mid)
        Acc_ID = sLong(Cut(sTmp, Key_Mid))
        ' Stored_Details comes back as one field, so every property backed by get_Value is
        ' restored with it.
        Stored_Details = Cut(sTmp, Key_Mid)
        Complete_Restriction = sBool(Cut(sTmp, Key_Mid))
        Alert_Everyone = sBool(Cut(sTmp, Key_Mid))
        Auth_Adj = Cut(sTmp, Key_Mid)
        Loc_ID = sLong(Cut(sTmp, Key_Mid))
        UID = sGuid(Cut(sTmp, Key_Mid))
        Locs_Vis = Cut(sTmp, Key_Mid)
        Sites__Included = sBool(Cut(sTmp, Key_Mid))
        Sites__Dispatch_Allowed = sBool(Cut(sTmp, Key_Mid))
        Group_UID = sGuid(Cut(sTmp, Key_Mid))
        Billing__Email_Address = Cut(sTmp, Key_Mid)
        Loc_GPS_Lat = sDecimal(Cut(sTmp, Key_Mid))
        Loc_GPS_Lon = sDecimal(Cut(sTmp, Key_Mid))
        Loc_Zipcode = Cut(sTmp, Key_Mid)
        Non_Billable_Account = sBool(Cut(sTmp, Key_Mid))
        Loc_State_Province = Cut(sTmp, Key_Mid)
        EcommDiscount = Cut(sTmp, Key_Mid)
        EcommDiscount_Hidden = sBool(Cut(sTmp, Key_Mid))
        EcommDiscount_Reason = Cut(sTmp, Key_Mid)
        Shopper_Calls = sBool(Cut(sTmp, Key_Mid))
        Req_Images = Cut(sTmp, Key_Mid)

        ' Rebuilds the ID list from the Locs_Vis text just read and empties the cache, so
        ' get_Locations describes this record rather than an earlier one held by the same object.
        Locs_Vis__Decompile()
        Me.get_Locations__Result = ""
    End Sub

    ''' <summary>
    ''' Example: "12*0*7" yields 12 and 7, because zero entries are skipped; duplicates are kept.
    ''' The loop ends once Cut has consumed the whole string.
    ''' </summary>
    Private Sub Locs_Vis__Decompile()
        Locs_Vis__List.Clear()

        Dim sTmp As String = Locs_Vis
        While Not String.IsNullOrEmpty(sTmp)
            Dim gLocID As Long = sLong(Cut(sTmp, "*"))
            If gLocID <> 0 Then Locs_Vis__List.Add(gLocID)
        End While
    End Sub

#End Region

    ''' <summary>
    ''' User accounts (type 1) belong to no location; any other account matches on its home Loc_ID
    ''' or on any ID in the visible list.
    ''' </summary>
    Public Function is_In_Loc(ByVal locid As Long) As Boolean
        If Account_Type = 1 Then
            Return False
        ElseIf Me.Loc_ID = locid Then
            Return True
        ElseIf Me.Locs_Vis__List.Contains(locid) Then
            Return True
        End If
        Return False
    End Function
    Public Function is_In_Loc(ByVal locids As List(Of Long)) As Boolean
        'CHECKS TO SEE IF THE SPECIFIED LOCIDS IS ASSOCIATED WITH THIS ACCOUNT

        If Me.Account_Type = 1 Then
            Return False
        Else

            ' Returns on the first ID that matches; an empty list gives False.
            For Each locid In locids
                If Me.Loc_ID = locid Then
                    Return True

                ElseIf Me.Locs_Vis__List.Contains(locid) Then
                    Return True
                End If
            Next

            Return False
        End If
    End Function
    ''' <summary>
    ''' Lists the short name of the home location and of each visible location, skipping IDs that
    ''' Locations.Get_Location does not resolve and names already added, then sorts them. Example:
    ''' home "B" with visible "A" and "B" gives "A, B". An account with no resolvable location gets
    ''' "", which is never cached, so the lookups repeat on each call.
    ''' </summary>
    Public Function get_Locations() As String
        If String.IsNullOrEmpty(get_Locations__Result) = False Then
            Return get_Locations__Result
        End If

        Dim sTmp As String = ""
        Dim locs As New List(Of String)
        Dim gLoc As Location__Detail = Locations.Get_Location(Me.Loc_ID)
        If IsNothing(gLoc) = False Then locs.Add(gLoc.Loc_Name__Short)


        For Each locid In Me.Locs_Vis__List
            gLoc = Locations.Get_Location(locid)
            If IsNothing(gLoc) = False Then
                If locs.Contains(gLoc.Loc_Name__Short) = False Then
                    locs.Add(gLoc.Loc_Name__Short)
                End If
            End If
        Next

        locs.Sort()

        For Each sLoc As String In locs
            sTmp &= sLoc & ", "
        Next

        ' Removes the final ", " left by the loop.
        If String.IsNullOrEmpty(sTmp) = False Then sTmp = sTmp.Substring(0, sTmp.Length - 2).Trim

        Me.get_Locations__Result = sTmp
        Return Me.get_Locations__Result
    End Function

    ''' <summary>
    ''' Unlike the public fields, these properties have no position of their own in the block; each
    ''' is kept in Stored_Details under a three-letter key.
    ''' </summary>
    Public Property Digital_Visibility As Digital_Visibility_Options
        Get
            Return sInt(get_Value("DVI"))
        End Get
        Set(ByVal value As Digital_Visibility_Options)
            set_Value("DVI", value)
        End Set
    End Property
    Public Property Contact_Name As String
        Get
            Return get_Value("CNA")
        End Get
        Set(ByVal value As String)
            set_Value("CNA", value)
        End Set
    End Property
    Public Property Contact_Number As String
        Get
            Return get_Value("CNU")
        End Get
        Set(ByVal value As String)
            set_Value("CNU", value)
        End Set
    End Property
    Public Property Charged__LineItem As String
        Get
            Return get_Value("PLI")
        End Get
        Set(ByVal value As String)
            set_Value("PLI", value)
        End Set
    End Property
    ''' <summary>
    ''' Holds a Pay__Options_Types value as an integer; getPay_Option turns it into display text.
    ''' </summary>
    Public Property Pay__Options As Integer
        Get
            Return sInt(get_Value("POP"))
        End Get
        Set(ByVal value As Integer)
            set_Value("POP", value)
        End Set
    End Property
    Public Property Pay__Notes As String
        Get
            Return get_Value("PNO")
        End Get
        Set(ByVal value As String)
            set_Value("PNO", value)
        End Set
    End Property
    Public Property Pay__Tech_Confirm As Boolean
        Get
            Return sBool(get_Value("PTC"))
        End Get
        Set(ByVal value As Boolean)
            set_Value("PTC", value)
        End Set
    End Property
    Public Property Pay__Dispatcher_Decides As Boolean
        Get
            Return sBool(get_Value("PDD"))
        End Get
        Set(ByVal value As Boolean)
            set_Value("PDD", value)
        End Set
    End Property
    Public Property Auto_Populate_Billing_Email As Boolean
        Get
            Return sBool(get_Value("APB"))
        End Get
        Set(ByVal value As Boolean)
            ' False is stored as an empty value, which set_Value treats as removing the key, so a
            ' disabled setting and an unset one look the same in Stored_Details.
            If value = False Then
                set_Value("APB", "")
            Else
                set_Value("APB", value)
            End If
        End Set
    End Property
    Public Property Weblink As String
        Get
            Return get_Value("WLK")
        End Get
        Set(ByVal value As String)
            set_Value("WLK", value)
        End Set
    End Property
    Public Property Logins As String
        Get
            Return get_Value("LGN")
        End Get
        Set(ByVal value As String)
            set_Value("LGN", value)
        End Set
    End Property
    Public Property InState As String
        Get
            Return get_Value("INS")
        End Get
        Set(ByVal value As String)
            set_Value("INS", value)
        End Set
    End Property
    Public Property SendoutInfo_Title As String
        Get
            Return get_Value("SOT")
        End Get
        Set(ByVal value As String)
            set_Value("SOT", value)
        End Set
    End Property
    Public Property SendoutInfo As String
        Get
            Return get_Value("SOI")
        End Get
        Set(ByVal value As String)
            set_Value("SOI", value)
        End Set
    End Property
    ''' <summary>
    ''' Both separator strings are stripped from the value so it cannot split the store. If the key
    ''' exists, blocks before it are kept, its own block is dropped and the blocks after it follow.
    ''' The new entry then goes at the end, and an empty value simply removes the key. Example: with
    ''' "AAA:+:1k?v+BBB:+:2k?v+", setting AAA to 3 gives "BBB:+:2k?v+AAA:+:3k?v+". Boolean and enum
    ''' arguments arrive in string form, such as "True".
    ''' </summary>
    Private Sub set_Value(ByVal sKey As String, ByVal sValue As String)
        If Stored_Details Is Nothing Then Stored_Details = ""
        If sValue Is Nothing Then sValue = ""
        sValue = sValue.Replace(":+:", "").Replace("k?v+", "")
        If Stored_Details.Contains(sKey & ":+:") Then
            Dim xTmp As String = Stored_Details
            Dim lBlock As String = "", lBlock_All As String = ""
            While xTmp <> ""
                lBlock = Cut(xTmp, "k?v+")
                If lBlock.Contains(sKey & ":+:") Then
                    Stored_Details = lBlock_All & xTmp & IIf(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                    Exit Sub
                Else
                    lBlock_All &= lBlock & "k?v+"
                End If
            End While
            If sValue <> "" Then Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
        Else
            If sValue <> "" Then Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
        End If
    End Sub
    ''' <summary>
    ''' Returns the value of the first block containing the key followed by ":+:", or "" when the
    ''' key is missing. A store that is Nothing is set to "" first, so later calls and set_Value
    ''' find a string.
    ''' </summary>
    Private Function get_Value(ByVal sKey As String) As String
        If Stored_Details Is Nothing Then
            Stored_Details = ""
            Return ""
        End If

        Dim sTmp As String = Stored_Details, gBlock As String
        While sTmp <> ""
            gBlock = Cut(sTmp, "k?v+")
            If gBlock.Contains(sKey & ":+:") Then
                ' Cutting at ":+:" throws away the key part and leaves only the value in gBlock.
                Cut(gBlock, ":+:")
                Return gBlock
            End If
        End While

        Return ""
    End Function
    ''' <summary>
    ''' True only for types 2, 3 and 4, so users (1), eCommerce (5) and Light_Billings (6) accounts
    ''' are not counted.
    ''' </summary>
    Public Function is_Account() As Boolean
        If Me.Account_Type = Account_Types.Customer__Core Then
            Return True
        ElseIf Me.Account_Type = Account_Types.Customer__Road_Club Then
            Return True
        ElseIf Me.Account_Type = Account_Types.Customer__National Then
            Return True
        End If

        Return False
    End Function
    Friend Function is_LanneRo() As Boolean
        ' Compares the account's Group_UID with the group ID held by Account__Groups.
        Return Me.Group_UID = Account__Groups.Account_Group__LanneRo
    End Function
    Friend Function getPay_Option() As String
        Select Case Me.Pay__Options
            Case Pay__Options_Types.Unknown : Return "Disabled"
            Case Pay__Options_Types.Account_Pays : Return "Account Pays"
            Case Pay__Options_Types.Customer_Pays : Return "Customer Pays"
            Case Pay__Options_Types.Either : Return "Account or Customer Pays"
            ' Values outside 0 to 3 fall through this empty branch and the function returns
            ' Nothing.
            Case Else
        End Select
        Return Nothing
    End Function
End Class


End Namespace
