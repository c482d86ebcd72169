Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Miscx
Imports WelroTra.PRIRELOR.Sub_Areas

Namespace PRIRELOR.Location
Public Class Location__Detail

#Region " Public Variables "

    Public Loc_Name As String


#Region "         Canstatus"

    ''' <summary>
    ''' Three-state cache behind canScanPay_PrePay; NotSetup means the master account has not been
    ''' consulted yet.
    ''' </summary>
    Private canScanPay_PrePay_ As NotSetup_True_False = NotSetup_True_False.NotSetup

    ''' <summary>
    ''' The first read looks up the master account by Loc_ID and caches the answer; later reads
    ''' return the cached value. A missing master account caches False. Setting the property
    ''' replaces the cache, so after a set the lookup never runs.
    ''' </summary>
    Public Property canScanPay_PrePay() As Boolean
        Get
            Select Case canScanPay_PrePay_
                Case NotSetup_True_False.NotSetup
                    Dim mad As Master_Account__Detail
                    mad = MA_Mgr.Get_MA__By_Loc_ID(Loc_ID)
                    If IsNothing(mad) Then
                        canScanPay_PrePay_ = NotSetup_True_False.False
                        Return False
                    End If

                    If mad.ScanPay__PrePay Then
                        canScanPay_PrePay_ = NotSetup_True_False.True
                    Else
                        canScanPay_PrePay_ = NotSetup_True_False.False
                    End If
                    Return canScanPay_PrePay_
                Case NotSetup_True_False.True
                    Return True
                Case NotSetup_True_False.False
                    Return False
                Case Else : Return False
            End Select
        End Get
        Set(value As Boolean)
            If value = True Then
                canScanPay_PrePay_ = NotSetup_True_False.True
            Else
                canScanPay_PrePay_ = NotSetup_True_False.False
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Built on first use by Tax_Areas__Collect and refilled by Tax_Areas__Update; Nothing means
    ''' not built yet.
    ''' </summary>
    Private Tax_List_new As List(Of WelroTra.PRIRELOR.Accounting.Taxes.Tax_Detail) = Nothing

    Public Color_Fore As Color, Color_Back As Color
    Public Color_Fore_R As Byte, Color_Fore_G As Byte, Color_Fore_B As Byte
    Public Color_Back_R As Byte, Color_Back_G As Byte, Color_Back_B As Byte
    Public ID_String As String
    Public ID_Num As Single
    Public Loc_ID As Long
    Public TimeAdj As Single
    Public PP As Boolean
    Public State_Initial As String
    Public Loc_Initial As String
    Public ETA_RC As String
    Public Night_Start As Byte
    ''' <summary>
    ''' Sized in New to indexes 0 to 7; the record code reads and writes only 1 to 7, so index 0 is
    ''' never stored.
    ''' </summary>
    Public TC_Day() As Integer
    Public Discount() As Locations.Discount__Detail
    Public Referrals() As String
    Public AcceptCash As Boolean
    Public AcceptChecks As Boolean
    Public AcceptCredit As Boolean
    Public Loc_Info As String
    Public Empty_Not_Used As String
    Public Tax_Name() As String
    Public Tax_Amount() As Double
    Public Tax_List As String = ""
    Public Note_CDU As String
    Public Note_JS As String
    Public Note_LS As String
    Public Note_Pick As String
    Public Note_Gas As String
    Public Note_Trunk As String
    Public Note_Tire As String
    Public Add_Delay_3or4 As Byte
    Public Add_Delay_5or6 As Byte
    Public Add_Delay_7or8 As Byte
    Public Add_Delay_9or10 As Byte
    Public Add_Delay_11or12 As Byte
    Public Add_Delay_13UP As Byte
    Public Pal_Check As String
    Public Social_Sites As String
    Public Biggest_City As String
    Public Country As String
    Public Contact__Motorclub As String
    Public Overrides_v2 As String
    Public TimeZone As String
    Public Bing_Center As String
    Public Auth_Adj As String
    Public Fran_ID As String
    Public Proper_Title As String
    Public Dispatch_Numbers As String
    Public Digital_Accounts As String
    Public MA_ID As Long
    Public Digital_Invoice_Header As String
    Public Status As String
    Public Special_Keys As String
    Public Location_Title As String
    ''' <summary>
    ''' Filled by Update_Services from Services_Block; get_Service and get_Tax search this list in
    ''' order.
    ''' </summary>
    Public Services As List(Of Service_Header__Detail) = New List(Of Service_Header__Detail)
    Public Req_Zones As Boolean
    Public Area_Codes As String
    Public Sch_Name As String
    Public Sch_Date As Date
    Public Block_ETA_Sendouts As Boolean
    Public BB_Send_Assign As Boolean
    Public BB_Send_Cancel As Boolean
    Public BB_Send_Accepted_Close As Boolean
    Public BB_Tech_Assign As Boolean
    Public Target_SMTP_Server As Byte
    Public Tax_Style As TAX.Tax_Types
    Public LS_Instructions As String
    Public Accept_Resendouts As Boolean
    Public Locksmith_Reminder As Boolean
    Public Scheduled_Techs As String
    Public Scheduled_Zones As String
    Public Scheduled_Titles As String
    Public Zone_Details As String
    Public Forced_Payments As Boolean
    Public Tech_Activation As Boolean
    Public Office_Number As String
    Public Office_Fax_Number As String
    Public Techs_Can_Cancel As Boolean
    Public Techs_Can_GOA As Boolean
    Public Techs_Required_Mileage As Boolean
    Public Complaint_EmailAddresses As String
    Public LS_Res_ReKey As String
    Public Single_Accept As Boolean
    Public Location_OPS As String
    Public BlockAccepts As Boolean
    Public Pay_Adjustments As String
    Public Location_Pointer As Single
    Public Map_Overlook As String
    Public TimeCode_Info As String
    ''' <summary>
    ''' One character per Loc_Settings value, read and written by position through Setting_Read,
    ''' Setting_Read_int, Set_Loc and Set_Loc_int.
    ''' </summary>
    Public Settings As String
    Public LS_Res_Active As Boolean
    Public LS_Auto_Active As Boolean
    Public Primary_Center As String
    Public FOO_Adjustment As String
    Public Email_Alerts As String
    Public Services_Block As String
    Public Override As String
    Public Auto_Close_Delay As Integer
    Public Tech_Cancel_Alert As String
    Public Disabled_Message As String
    Public Lanmenix_ID As String
    ''' <summary>
    ''' Menu items owned by this location instance.
    ''' </summary>
    Public call_list_menu__Direct_Tech As New MenuItem("Direct Lead Tech")
    Public call_list_menu__Contact_Tech As New MenuItem("Contact Tech")

    Public floater_menu__Direct_Tech As New MenuItem("Direct Lead Tech")
    Public floater_menu__Contact_Tech As New MenuItem("Contact Tech")
    Public floater_menu__Assign_Tech As New MenuItem("Assign Tech")
    Public LS_Pricing_Codes As String
    Public LS_Pricing__Centers As String
    Public LS_Res_Pricing As String
    Public LS_Auto_Pricing As String
    Public LS_Extras As String
    Public Overall_Price_Increase As Double
    Public Population As Long
    Public Holiday_Extra As String

#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Prefixes the state initial unless the name already carries one. A name with a dash at index
    ''' 3 is treated as already prefixed: "TN - Memphis" is returned unchanged, while "Memphis" with
    ''' State_Initial "tn" gives "TN - Memphis". A blank State_Initial gives "UK - " plus the name.
    ''' The length check keeps Substring(3, 1) inside the string, and three names are mapped to
    ''' fixed results.
    ''' </summary>
    Public Function Loc_Name__Full() As String
        If String.IsNullOrEmpty(State_Initial) Then Return "UK - " & Loc_Name
        If Loc_Name.Length < 4 Then Return State_Initial.ToUpper & " - " & Loc_Name
        If Loc_Name = "Tri-City" Then Return "TN - Tri-City"
        If Loc_Name = "Columbia - SC" Then Return "SC - Columbia"
        If Loc_Name = "West St Tammany - North" Then Return "LA - West St Tammany North"

        If Loc_Name.Substring(3, 1) = "-" Then Return Loc_Name

        Return State_Initial.ToUpper & " - " & Loc_Name
    End Function


    ''' <summary>
    ''' Removes the state prefix that Loc_Name__Full adds. The three fixed names are returned before
    ''' the dash test, so their dashes are kept.
    ''' </summary>
    Public Function Loc_Name__Short() As String
        If Loc_Name = "Columbia - SC" Then Return "Columbia"
        If Loc_Name = "Tri-City" Then Return "Tri-City"
        If Loc_Name = "West St Tammany - North" Then Return "West St Tammany - North"

        If Not Loc_Name.Contains("-") Then Return Loc_Name

        Dim lName As String = Loc_Name
        ' Cut leaves in lName the text after the first dash and its return value is dropped, so
        ' "TN - Memphis" becomes " Memphis" and then "Memphis" after Trim.
        Cut(lName, "-")
        Return lName.Trim
    End Function

    ''' <summary>
    ''' Matches on Title_Full, while Tax_Areas__Get matches on Title; both return the first match in
    ''' the sorted list, or Nothing for a blank title or no match.
    ''' </summary>
    Friend Function Tax_Areas__Get_From_Full(title As String) As Accounting.Taxes.Tax_Detail
        If String.IsNullOrEmpty(title) Then Return Nothing
        For Each tax_area In Tax_Areas__Collect( )
            If tax_area.Title_Full = title Then
                Return tax_area
            End If
        Next

        Return Nothing
    End Function

    Friend Function Tax_Areas__Get(title As String) As Accounting.Taxes.Tax_Detail
        If String.IsNullOrEmpty(title) Then Return Nothing
        For Each tax_area In Tax_Areas__Collect( )
            If tax_area.Title = title Then
                Return tax_area
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the list only when it is Nothing. After that the same list is returned until
    ''' Tax_Areas__Update refills it, so sub-area changes are not seen until Update is called.
    ''' </summary>
    Friend Function Tax_Areas__Collect( ) As List(Of Accounting.Taxes.Tax_Detail)
        If IsNothing(Tax_List_new) Then
            Tax_List_new = New List(Of Accounting.Taxes.Tax_Detail)( )
            Tax_Areas__Update( )
        End If

        Return Tax_List_new
    End Function
    ''' <summary>
    ''' Rebuilds the list in place, so callers holding the list from Tax_Areas__Collect see the new
    ''' contents.
    ''' </summary>
    Friend Sub Tax_Areas__Update( )
        If IsNothing(Tax_List_new) Then
            Tax_List_new = New List(Of Accounting.Taxes.Tax_Detail)( )
        End If
        Tax_List_new.Clear( )

        Dim taxWhat As New List(Of String)( )
        ' Titles are compared in upper case, so "TAX EXEMPT" is seeded here to keep any sub-area
        ' named "tax exempt" from adding a second exempt entry.
        taxWhat.Add("TAX EXEMPT")

        Dim tax_Detail As New Accounting.Taxes.Tax_Detail
        tax_Detail.Title = "Tax Exempt"
        tax_Detail.Rate = 0
        Tax_List_new.Add(tax_Detail)

        ' Only sub-areas of this location with a non-blank Tax_Area count. When two sub-areas
        ' share a tax area name in any letter case, the first one's spelling and rate are kept and
        ' the later one is skipped.
        For Each subArea In Sub_Area_Mgr.SubArea_List
            If subArea.Loc_ID = Loc_ID Then
                If Not String.IsNullOrEmpty(subArea.Tax_Area) Then
                    If Not taxWhat.Contains(subArea.Tax_Area.ToUpper) Then
                        taxWhat.Add(subArea.Tax_Area.ToUpper)

                        tax_Detail = New Accounting.Taxes.Tax_Detail
                        tax_Detail.Title = subArea.Tax_Area
                        tax_Detail.Rate = subArea.Tax_Rate
                        Tax_List_new.Add(tax_Detail)
                    End If
                End If
            End If
        Next

        ' Sorting by Title happens after the exempt entry is added, so "Tax Exempt" takes its
        ' alphabetical place and is not always first.
        Tax_List_new.Sort( _
            Function(x, y) x.Title.CompareTo(y.Title)
        )

    End Sub


    ''' <summary>
    ''' Returns True for a location that should be treated as switched off, unless the global
    ''' include-disabled flag overrides everything.
    ''' </summary>
    Public Function Disabled( ) As Boolean
        If Core.Include_Disabled_Locationas Then Return False
        ' None of the three active-type statuses can equal either of the two later statuses, so
        ' this branch is taken exactly when Status is "Shutdown" or the other named status; any
        ' other status, blank included, falls through.
        If Not (Status = "Active" _
                Or Status = "Test Location" _
                Or Status = "Setting Up") _
                AndAlso (Status = "Shutdown" _
                Or Status = "Doesn't Use Pulsar") Then

            Return True
        End If

        ' A location with no master account, or with this one specific master account ID, also
        ' counts as disabled.
        If MA_ID = 0 Then Return True
        If MA_ID = 100000018 Then Return True


        Return False
    End Function

#End Region

    Public Sub New( )
        MyBase.New( )
        ReDim Me.TC_Day(7)
        ReDim Me.Discount(10)
        ReDim Me.Referrals(15)
        ReDim Me.Tax_Name(10)
        ReDim Me.Tax_Amount(10)
    End Sub

    ''' <summary>
    ''' A matching service's Always_Tax wins over Never_Tax when both are set. With no matching
    ''' service, or neither flag set, the location-wide Tax_Style applies.
    ''' </summary>
    Public Function get_Tax(ByVal task As String, ByVal TC As Integer) As TAX.Tax_Types
        Dim use_Service As TC_Service__Detail = Me.get_Service(task, TC)
        If Not IsNothing(use_Service) Then
            If use_Service.Always_Tax Then Return TAX.Tax_Types.Tax_Everything
            If use_Service.Never_Tax Then Return TAX.Tax_Types.Tax_Nothing
        End If

        Return Me.Tax_Style
    End Function
    ''' <summary>
    ''' The task matches a header when the header's Short_Title appears anywhere inside it, so the
    ''' order of Services decides which header wins when several titles fit. Returns the first
    ''' detail under such a header whose Time_Code_ID equals TC, or Nothing.
    ''' </summary>
    Public Function get_Service(ByVal task As String, ByVal TC As Integer) As TC_Service__Detail
        For Each service_Header As Service_Header__Detail In Me.Services
            If task.Contains(service_Header.Short_Title) Then
                For Each Service As TC_Service__Detail In service_Header.Detail_List

                    If Service.Time_Code_ID = TC Then
                        Return Service
                    End If
                Next
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Needs an exact Short_Title match and picks the first detail that is active at the location's
    ''' current local time and weekday.
    ''' </summary>
    Public Function get_Service(ByVal task As String) As TC_Service__Detail
        Dim Now_ As Date = Get_Local_Now( )

        Dim blackout As Integer = 0

        For Each service_Header As Service_Header__Detail In Me.Services
            If service_Header.Short_Title = task Then
                For Each Service In service_Header.Detail_List

                    ' A detail whose start and end share the same hour and minute is treated as
                    ' running all day and skips the time-window test.
                    If Service.Time_End.Hour = Service.Time_Start.Hour And Service.Time_End.Minute = Service.Time_Start.Minute Then

                    ElseIf Not Time_Within(Now_, Service.Time_Start, Service.Time_End, blackout) Then
                        Continue For
                    End If

                    ' Weekday counts Sunday as 1 by default, so Days is indexed from 0 for Sunday;
                    ' a Wednesday gives 4 and checks Days(3).
                    If Not Service.Days(Weekday(Now_) - 1) Then
                        Continue For
                    End If

                    Return Service

                Next
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 when Settings is blank, because VB treats an empty string as equal to Nothing.
    ''' Otherwise sInt converts the single character at index s.
    ''' </summary>
    Public Function Setting_Read_int(ByVal s As Loc_Settings) As Integer
        If Settings = Nothing Then Return Nothing
        Return sInt(Settings.Substring(s, 1))
    End Function
    ''' <summary>
    ''' Only the character "1" counts as True; a blank Settings string returns False.
    ''' </summary>
    Public Function Setting_Read(ByVal s As Loc_Settings) As Boolean
        If Settings = Nothing Then Return Nothing
        If Settings.Substring(s, 1) = "1" Then Return True
        Return False

    End Function
    ''' <summary>
    ''' Replaces exactly one character at index s. Settings must already be longer than s, otherwise
    ''' Substring throws.
    ''' </summary>
    Public Sub Set_Loc(ByVal s As Loc_Settings, ByVal oChange As Boolean)
        Me.Settings = Me.Settings.Substring(0, s) & IIf(oChange, "1", "0") & Me.Settings.Substring(s + 1)
    End Sub

    ''' <summary>
    ''' Writes the whole ToString text, so a value of 10 or more or a negative value takes more than
    ''' one character and shifts every later setting.
    ''' </summary>
    Public Sub Set_Loc_int(ByVal s As Loc_Settings, ByVal oChange As Integer)
        Me.Settings = Me.Settings.Substring(0, s) & oChange.ToString & Me.Settings.Substring(s + 1)
    End Sub


    ''' <summary>
    ''' key__mid ends each field of the record and key__end closes the whole record; field text must
    ''' not contain either string or the fields would split in the wrong place.
    ''' </summary>
    Private Const key__mid As String = "$sKu"
    Public Const key__end As String = "fSD]1"

    Public Function Compile_v5( ) As String

        Dim returnString As String = ""
        returnString &= Me.Loc_Info & key__mid
        ' Colours are stored as ARGB integers and rebuilt with Color.FromArgb on the way back in.
        returnString &= Color_Back.ToArgb & key__mid
        returnString &= Color_Fore.ToArgb & key__mid
        returnString &= Me.ETA_RC & key__mid
        returnString &= Me.ID_String & key__mid
        returnString &= Me.ID_Num & key__mid
        returnString &= Me.Loc_Name & key__mid
        returnString &= Me.Night_Start & key__mid
        returnString &= Me.PP & key__mid
        returnString &= Me.State_Initial & key__mid
        returnString &= Me.Loc_Initial & key__mid
        returnString &= Me.AcceptCash & key__mid
        returnString &= Me.AcceptChecks & key__mid
        returnString &= Me.AcceptCredit & key__mid
        returnString &= Me.TC_Day(1) & key__mid
        returnString &= Me.TC_Day(2) & key__mid
        returnString &= Me.TC_Day(3) & key__mid
        returnString &= Me.TC_Day(4) & key__mid
        returnString &= Me.TC_Day(5) & key__mid
        returnString &= Me.TC_Day(6) & key__mid
        returnString &= Me.TC_Day(7) & key__mid
        returnString &= Me.Add_Delay_11or12 & key__mid
        returnString &= Me.Add_Delay_13UP & key__mid
        returnString &= Me.Add_Delay_3or4 & key__mid
        returnString &= Me.Add_Delay_5or6 & key__mid
        returnString &= Me.Add_Delay_7or8 & key__mid
        returnString &= Me.Add_Delay_9or10 & key__mid
        returnString &= Me.TimeAdj & key__mid
        ' Only indexes 1 to 10 of Discount and 1 to 15 of Referrals are stored; each discount adds
        ' three fields, so this block is always 30 fields long.
        For i As Byte = 1 To 10
            returnString &= Me.Discount(i).Amount & key__mid
            returnString &= Me.Discount(i).Title & key__mid
            returnString &= Me.Discount(i).Used & key__mid
        Next
        For i As Byte = 1 To 15
            returnString &= Me.Referrals(i) & key__mid
        Next
        returnString &= Me.Sch_Name & key__mid
        returnString &= Date_TS.get_SDT(Me.Sch_Date) & key__mid
        returnString &= Me.Block_ETA_Sendouts & key__mid
        returnString &= Me.BB_Send_Assign & key__mid
        returnString &= Me.BB_Send_Cancel & key__mid
        returnString &= Me.BB_Send_Accepted_Close & key__mid
        returnString &= Me.BB_Tech_Assign & key__mid
        returnString &= Me.Target_SMTP_Server & key__mid
        For i As Byte = 1 To 10
            returnString &= Me.Tax_Name(i) & key__mid
            returnString &= Me.Tax_Amount(i) & key__mid
        Next

        returnString &= Me.Note_CDU & key__mid
        returnString &= Me.Note_Gas & key__mid
        returnString &= Me.Note_JS & key__mid
        returnString &= Me.Note_LS & key__mid
        returnString &= Me.Note_Pick & key__mid
        returnString &= Me.Note_Tire & key__mid
        returnString &= Me.Note_Trunk & key__mid
        returnString &= CInt(Me.Tax_Style) & key__mid
        returnString &= Me.Req_Zones & key__mid
        returnString &= Me.Area_Codes & key__mid
        returnString &= Me.LS_Instructions & key__mid
        returnString &= Me.Locksmith_Reminder & key__mid
        returnString &= Me.Accept_Resendouts & key__mid
        returnString &= Me.Scheduled_Techs & key__mid
        returnString &= Me.Scheduled_Titles & key__mid
        returnString &= Me.Scheduled_Zones & key__mid
        returnString &= Me.Zone_Details & key__mid
        returnString &= Me.Forced_Payments & key__mid
        returnString &= Me.BlockAccepts & key__mid
        returnString &= Me.Office_Number & key__mid
        returnString &= Me.Office_Fax_Number & key__mid
        returnString &= Me.Techs_Can_Cancel & key__mid
        returnString &= Me.Techs_Can_GOA & key__mid
        returnString &= Me.Techs_Required_Mileage & key__mid
        returnString &= Me.Complaint_EmailAddresses & key__mid
        returnString &= Me.LS_Res_ReKey & key__mid
        returnString &= Me.Single_Accept & key__mid
        returnString &= Me.Location_OPS & key__mid
        returnString &= Me.Pay_Adjustments & key__mid
        returnString &= Me.Holiday_Extra & key__mid
        returnString &= Me.Location_Pointer & key__mid
        returnString &= Me.LS_Res_Active & key__mid
        returnString &= Me.LS_Auto_Active & key__mid
        returnString &= Me.LS_Res_Pricing & key__mid
        returnString &= Me.Settings & key__mid
        returnString &= Me.TimeCode_Info & key__mid

        returnString &= Me.Overall_Price_Increase & key__mid
        returnString &= Me.Population & key__mid
        returnString &= Me.Primary_Center & key__mid
        returnString &= Me.FOO_Adjustment & key__mid
        returnString &= Me.Email_Alerts & key__mid
        returnString &= Me.Services_Block & key__mid
        returnString &= Me.Pal_Check & key__mid
        returnString &= Me.Override & key__mid
        returnString &= Me.Disabled_Message & key__mid
        returnString &= Me.Biggest_City & key__mid
        returnString &= Me.Country & key__mid
        returnString &= Me.Tech_Activation & key__mid
        returnString &= Me.LS_Pricing_Codes & key__mid
        returnString &= Me.LS_Pricing__Centers & key__mid
        returnString &= Me.TimeZone & key__mid
        returnString &= Me.Bing_Center & key__mid
        returnString &= Me.Loc_ID.ToString & key__mid
        returnString &= Me.Auth_Adj & key__mid
        returnString &= Me.Stored_Details & key__mid
        returnString &= Me.Fran_ID & key__mid
        returnString &= Me.Proper_Title & key__mid
        returnString &= Me.Dispatch_Numbers & key__mid
        returnString &= Me.Digital_Accounts & key__mid
        returnString &= Me.Social_Sites & key__mid
        returnString &= Me.MA_ID.ToString & key__mid
        returnString &= Me.Auto_Close_Delay.ToString & key__mid
        returnString &= Me.Tech_Cancel_Alert & key__mid
        returnString &= Me.Digital_Invoice_Header & key__mid
        returnString &= Me.Status & key__mid
        returnString &= Me.Special_Keys & key__mid
        returnString &= Me.Contact__Motorclub & key__mid
        returnString &= Me.Overrides_v2 & key__mid
        returnString &= Me.Location_Title & key__mid
        ' No key__mid follows the last field, so key__end alone closes the record.
        returnString &= key__end

        Return returnString

    End Function

    ''' <summary>
    ''' Only the text before key__end belongs to this location. Fields are taken in exactly the
    ''' order Compile_v5 wrote them. Services and Lanmenix_ID are derived fields, so they are rebuilt
    ''' after all stored fields are read.
    ''' </summary>
    Public Sub Decompile_v5(ByRef Loc_Data As String)

        Dim ds As String

        ' Loc_Data is passed ByRef and Cut leaves in it whatever follows key__end, so a caller can
        ' read several location records in a row from one string.
        ds = Cut(Loc_Data, key__end)

        Me.Loc_Info = Cut(ds, key__mid).Trim
        ' sInt converts the stored ARGB integer text before FromArgb rebuilds the colour.
        Me.Color_Back = Color.FromArgb(sInt(Cut(ds, key__mid)))
        Me.Color_Fore = Color.FromArgb(sInt(Cut(ds, key__mid)))
        Me.ETA_RC = Cut(ds, key__mid).Trim
        Me.ID_String = Cut(ds, key__mid).Trim
        Me.ID_Num = sSingle(Cut(ds, key__mid).Trim)
        Me.Loc_Name = Cut(ds, key__mid).Trim
        ' Val reads the leading number from the text, so a blank field gives 0.
        Me.Night_Start = Val(Cut(ds, key__mid))
        Me.PP = sBool(Cut(ds, key__mid).Trim)
        Me.State_Initial = Cut(ds, key__mid).Trim
        Me.Loc_Initial = Cut(ds, key__mid).Trim
        Me.AcceptCash = sBool(Cut(ds, key__mid).Trim)
        Me.AcceptChecks = sBool(Cut(ds, key__mid).Trim)
        Me.AcceptCredit = sBool(Cut(ds, key__mid).Trim)
        Me.TC_Day(1) = Val(Cut(ds, key__mid))
        Me.TC_Day(2) = Val(Cut(ds, key__mid))
        Me.TC_Day(3) = Val(Cut(ds, key__mid))
        Me.TC_Day(4) = Val(Cut(ds, key__mid))
        Me.TC_Day(5) = Val(Cut(ds, key__mid))
        Me.TC_Day(6) = Val(Cut(ds, key__mid))
        Me.TC_Day(7) = Val(Cut(ds, key__mid))
        Me.Add_Delay_11or12 = Val(Cut(ds, key__mid))
        Me.Add_Delay_13UP = Val(Cut(ds, key__mid))
        Me.Add_Delay_3or4 = Val(Cut(ds, key__mid))
        Me.Add_Delay_5or6 = Val(Cut(ds, key__mid))
        Me.Add_Delay_7or8 = Val(Cut(ds, key__mid))
        Me.Add_Delay_9or10 = Val(Cut(ds, key__mid))
        Me.TimeAdj = Val(Cut(ds, key__mid))
        For i As Byte = 1 To 10
            ' A fresh Discount__Detail is created for each slot, replacing whatever the slot held
            ' before.
            Me.Discount(i) = New Locations.Discount__Detail
            Me.Discount(i).Amount = Cut(ds, key__mid).Trim
            Me.Discount(i).Title = Cut(ds, key__mid).Trim
            Me.Discount(i).Used = sBool(Cut(ds, key__mid).Trim)
        Next
        For i As Byte = 1 To 15
            Me.Referrals(i) = Cut(ds, key__mid).Trim
        Next
        Me.Sch_Name = Cut(ds, key__mid).Trim
        Me.Sch_Date = Date_TS.set_SDT(Cut(ds, key__mid).Trim)
        ' These Boolean and enum members are assigned straight from text, relying on VB's implicit
        ' conversion of "True", "False" or number text.
        Me.Block_ETA_Sendouts = Cut(ds, key__mid).Trim
        Me.BB_Send_Assign = Cut(ds, key__mid).Trim
        Me.BB_Send_Cancel = Cut(ds, key__mid).Trim
        Me.BB_Send_Accepted_Close = Cut(ds, key__mid).Trim
        Me.BB_Tech_Assign = Cut(ds, key__mid).Trim
        Me.Target_SMTP_Server = Cut(ds, key__mid).Trim
        For i As Byte = 1 To 10
            Me.Tax_Name(i) = Cut(ds, key__mid).Trim
            Me.Tax_Amount(i) = Cut(ds, key__mid).Trim
        Next
        Me.Note_CDU = Cut(ds, key__mid).Trim
        Me.Note_Gas = Cut(ds, key__mid).Trim
        Me.Note_JS = Cut(ds, key__mid).Trim
        Me.Note_LS = Cut(ds, key__mid).Trim
        Me.Note_Pick = Cut(ds, key__mid).Trim
        Me.Note_Tire = Cut(ds, key__mid).Trim
        Me.Note_Trunk = Cut(ds, key__mid).Trim
        Me.Tax_Style = Cut(ds, key__mid).Trim
        Me.Req_Zones = Cut(ds, key__mid).Trim
        Me.Area_Codes = Cut(ds, key__mid).Trim
        Me.LS_Instructions = Cut(ds, key__mid).Trim
        Me.Locksmith_Reminder = Cut(ds, key__mid).Trim
        Me.Accept_Resendouts = Cut(ds, key__mid).Trim
        Me.Scheduled_Techs = Cut(ds, key__mid).Trim
        Me.Scheduled_Titles = Cut(ds, key__mid).Trim
        Me.Scheduled_Zones = Cut(ds, key__mid).Trim
        Me.Zone_Details = Cut(ds, key__mid).Trim
        Me.Forced_Payments = Cut(ds, key__mid).Trim
        Me.BlockAccepts = Cut(ds, key__mid).Trim
        Me.Office_Number = Cut(ds, key__mid).Trim
        Me.Office_Fax_Number = Cut(ds, key__mid).Trim
        Me.Techs_Can_Cancel = Cut(ds, key__mid).Trim
        Me.Techs_Can_GOA = Cut(ds, key__mid).Trim
        Me.Techs_Required_Mileage = Cut(ds, key__mid).Trim
        Me.Complaint_EmailAddresses = Cut(ds, key__mid).Trim
        Me.LS_Res_ReKey = Cut(ds, key__mid).Trim
        Me.Single_Accept = Cut(ds, key__mid).Trim
        Me.Location_OPS = Cut(ds, key__mid).Trim
        Me.Pay_Adjustments = Cut(ds, key__mid).Trim
        Me.Holiday_Extra = Cut(ds, key__mid).Trim
        Me.Location_Pointer = Val(Cut(ds, key__mid))
        Me.LS_Res_Active = Cut(ds, key__mid).Trim
        Me.LS_Auto_Active = Cut(ds, key__mid).Trim
        Me.LS_Res_Pricing = Cut(ds, key__mid).Trim
        Me.Settings = Cut(ds, key__mid).Trim
        Me.TimeCode_Info = Cut(ds, key__mid).Trim

        ' Fields from here on are not trimmed, so any surrounding spaces written by Compile_v5 are
        ' kept.
        Me.Overall_Price_Increase = Val(Cut(ds, key__mid))
        Me.Population = Val(Cut(ds, key__mid))
        Me.Primary_Center = Cut(ds, key__mid)
        Me.FOO_Adjustment = Cut(ds, key__mid)
        Me.Email_Alerts = Cut(ds, key__mid)
        Me.Services_Block = Cut(ds, key__mid)
        Me.Pal_Check = Cut(ds, key__mid)
        Me.Override = Cut(ds, key__mid)
        Me.Disabled_Message = Cut(ds, key__mid)
        Me.Biggest_City = Cut(ds, key__mid)
        Me.Country = Cut(ds, key__mid)
        Me.Tech_Activation = sBool(Cut(ds, key__mid))
        Me.LS_Pricing_Codes = Cut(ds, key__mid)
        Me.LS_Pricing__Centers = Cut(ds, key__mid)
        Me.TimeZone = Cut(ds, key__mid)
        Me.Bing_Center = Cut(ds, key__mid)
        ' Loc_ID is restored late in the record; code that reads Loc_ID, such as the scan-pay
        ' lookup or the tax-area build, sees the new value only after this line.
        Me.Loc_ID = sLong(Cut(ds, key__mid))
        Me.Auth_Adj = Cut(ds, key__mid)
        Me.Stored_Details = Cut(ds, key__mid)
        Me.Fran_ID = Cut(ds, key__mid)
        Me.Proper_Title = Cut(ds, key__mid)
        Me.Dispatch_Numbers = Cut(ds, key__mid)
        Me.Digital_Accounts = Cut(ds, key__mid)
        Me.Social_Sites = Cut(ds, key__mid)
        Me.MA_ID = sLong(Cut(ds, key__mid))
        Me.Auto_Close_Delay = sInt(Cut(ds, key__mid))
        Me.Tech_Cancel_Alert = Cut(ds, key__mid)
        Me.Digital_Invoice_Header = Cut(ds, key__mid)
        Me.Status = Cut(ds, key__mid)
        Me.Special_Keys = Cut(ds, key__mid)
        Me.Contact__Motorclub = Cut(ds, key__mid)
        Me.Overrides_v2 = Cut(ds, key__mid)
        Me.Location_Title = Cut(ds, key__mid)

        ' These two rebuild derived values from the fields just read, so they must come after
        ' Services_Block and Special_Keys are set.
        Me.Update_Services( )
        Me.Special_Keys__Decompile( )

    End Sub

    ''' <summary>
    ''' Entries are separated by "Mz93g", each written as number, "*", value. Only key 1 is read.
    ''' Lanmenix_ID is reset first so a value from an earlier decode does not survive.
    ''' </summary>
    Private Sub Special_Keys__Decompile( )
        Lanmenix_ID = ""
        Dim Special_Data As String
        Dim SubData As String
        Dim tString As String
        Dim Keys As Integer

        If String.IsNullOrEmpty(Special_Keys) Then Exit Sub

        Special_Data = Special_Keys

        ' Each pass removes one entry from Special_Data; entries with keys other than 1 are read
        ' and ignored, and if key 1 appears twice the later value wins. For example, "1*ABCMz93g"
        ' leaves Lanmenix_ID as "ABC".
        Do While Not String.IsNullOrEmpty(Special_Data)
            SubData = Cut(Special_Data, "Mz93g")
            tString = Cut(SubData, "*")
            Keys = sInt(tString)
            Select Case Keys
                Case 1
                    Lanmenix_ID = SubData
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' Clearing first means a blank Services_Block leaves Services empty, without even the two EDU
    ''' entries added below.
    ''' </summary>
    Friend Sub Update_Services( )
        Services.Clear( )

        If Services_Block = "" Then Exit Sub

        Dim chkString As String = Me.Services_Block
        Do While chkString <> ""
            Dim sh As New Service_Header__Detail
            sh.Decompile(chkString)
            Services.Add(sh)
        Loop

        ' Two built-in headers with ID 0 are appended after the stored ones, so a stored header
        ' with the same Short_Title is found first by get_Service.
        Dim eduService As New Service_Header__Detail
        eduService.ID = 0
        eduService.Short_Title = "EDU.CDU"
        eduService.Title = "EDU CDU"
        eduService.UID = Service_Header__Detail.EDU_CDU_ID
        Services.Add(eduService)

        eduService = New Service_Header__Detail
        eduService.ID = 0
        eduService.Short_Title = "EDU.Pick"
        eduService.Title = "EDU Pick"
        eduService.UID = Service_Header__Detail.EDU_Pick_ID
        Services.Add(eduService)

    End Sub


    ''' <summary>
    ''' These properties keep their values inside Stored_Details under short text keys instead of in
    ''' fields of their own, so they travel in the record as one field.
    ''' </summary>
    Public Property Adv_Webpage As String
        Get
            Return Me.Get_Value("AWP")
        End Get
        Set(value As String)
            Me.Set_Value("AWP", value)
        End Set
    End Property

    Public Property Adv_City As String
        Get
            Return Me.Get_Value("ACY")
        End Get
        Set(value As String)
            Me.Set_Value("ACY", value)
        End Set
    End Property

    Public Property Adv_State As String
        Get
            Return Me.Get_Value("AST")
        End Get
        Set(value As String)
            Me.Set_Value("AST", value)
        End Set
    End Property

    Public Property Adv_Zipcode As String
        Get
            Return Me.Get_Value("AZP")
        End Get
        Set(value As String)
            Me.Set_Value("AZP", value)
        End Set
    End Property

    Public Property Adv_Address As String
        Get
            Return Me.Get_Value("AAD")
        End Get
        Set(value As String)
            Me.Set_Value("AAD", value)
        End Set
    End Property

    Public Property GPS_PW As String
        Get
            Return Me.Get_Value("GPW")
        End Get
        Set(value As String)
            Me.Set_Value("GPW", value)
        End Set
    End Property

    Public Property EI_ConvFee As String
        Get
            Return Me.Get_Value("EICF")
        End Get
        Set(value As String)
            Me.Set_Value("EICF", value)
        End Set
    End Property


    Private Stored_Details As String

    ''' <summary>
    ''' Both separators are removed from the value first, so it cannot break the pair format.
    ''' </summary>
    Private Sub Set_Value(ByVal sKey As String, ByVal sValue As String)
        If Stored_Details Is Nothing Then Stored_Details = ""
        sValue = sValue.Replace(":+:", "").Replace("k?v+", "")

        ' A value that is blank, or becomes blank after the separators are removed, returns here
        ' and leaves any existing entry for the key as it was.
        If String.IsNullOrEmpty(sValue) Then Exit Sub

        ' When the key is present, the old pair is removed and the new pair is added at the end of
        ' the string.
        If Stored_Details.Contains(sKey & ":+:") Then
            Dim chkString As String = Stored_Details
            Dim subString As String = ""
            Dim prevString As String = ""
            Do While chkString <> ""
                subString = Cut(chkString, "k?v+")
                If subString.Contains(sKey & ":+:") Then
                    ' prevString holds the pairs before the match and chkString the pairs after
                    ' it, so the old pair is dropped. Example: "AWP:+:xk?v+ACY:+:yk?v+" set to AWP
                    ' "z" becomes "ACY:+:yk?v+AWP:+:zk?v+".
                    Stored_Details = prevString & chkString & IIf(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                    Exit Sub
                End If
                prevString = prevString & subString & "k?v+"
            Loop
            Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
            Exit Sub
        End If


        ' A key that is not present yet is simply appended.
        Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
    End Sub

    ''' <summary>
    ''' Scans pair by pair and returns the value of the first pair whose text contains the key
    ''' followed by ":+:", or "" when none does.
    ''' </summary>
    Private Function Get_Value(ByVal sKey As String) As String

        ' A Nothing store is replaced with an empty string before returning "", so later Set_Value
        ' calls start from "".
        If Stored_Details Is Nothing Then Stored_Details = "" : Return ""

        Dim chkString As String = Stored_Details
        Dim subString As String = ""

        Do While chkString <> ""
            subString = Cut(chkString, "k?v+")

            If subString.Contains(sKey & ":+:") Then
                ' Cut drops the key and its ":+:" separator, leaving only the value in subString.
                Cut(subString, ":+:")
                Return subString
            End If
        Loop

        Return ""

    End Function


    ''' <summary>
    ''' Parses TimeCode_Info, a "*"-separated list: a format number, five shared values, then one
    ''' group of fields per time code until the text runs out or a name is blank.
    ''' </summary>
    Public Function Decompile_TimeCode( ) As strucTC

        Dim r_Data As New strucTC

        Dim subString As String
        Dim iLoop As Integer

        subString = Me.TimeCode_Info.Trim
        ' This character is converted to the same "*" separator, so both spellings of the
        ' separator parse the same way.
        subString = subString.Replace("ð", "*")
        ' Format 3 adds two fields to each time-code group; any other value reads the shorter
        ' group.
        iLoop = Val(CutIt(subString, "*"))

        Dim TC_Count As Integer = 0

        ' A "%" sign is removed before Val, so "8%" and "8" both give 8.
        r_Data.ReKey_Tax = Val(CutIt(subString, "*").Replace("%", ""))
        r_Data.ExrtaDupCharge = Val(CutIt(subString, "*").Replace("%", ""))
        r_Data.Keys_Per_Job = Val(CutIt(subString, "*").Replace("%", ""))
        r_Data.ReKeyWithOut = Val(CutIt(subString, "*").Replace("%", ""))
        r_Data.ReKeyWith = Val(CutIt(subString, "*").Replace("%", ""))


        ' Time codes fill r_Data.TC from index 1, growing the array by one slot each pass.
        Do Until subString = ""

            TC_Count += 1
            ReDim Preserve r_Data.TC(TC_Count)
            ' DaysAffected gets indexes 0 to 7 and only 1 to 7 are used, matching the 1-to-7 day
            ' numbers read from the text.
            ReDim Preserve r_Data.TC(TC_Count).DaysAffected(7)
            With r_Data.TC(TC_Count)

                Dim EDU_ETA As String

                ' Each group always holds 20 fields in this order, plus two more under format 3; a
                ' blank name ends the parse.
                .Name = CutIt(subString, "*")
                If .Name = "" Then Exit Do
                .Time_Start = CutIt(subString, "*")
                .Time_End = CutIt(subString, "*")
                .Day_Start = CutIt(subString, "*")
                .Day_End = CutIt(subString, "*")

                .Tech_ServiceCharge = Val(CutIt(subString, "*"))
                .LS_ServiceCharge = Val(CutIt(subString, "*"))
                .LS_Avail = CutIt(subString, "*")

                .Core_ETA = CutIt(subString, "*")
                .Account_ETA = CutIt(subString, "*")
                .TC_ID = CutIt(subString, "*")
                .Services = CutIt(subString, "*")

                .ReKey = Val(CutIt(subString, "*"))

                .Charge_CDU = Val(CutIt(subString, "*"))
                .Charge_Jump = Val(CutIt(subString, "*"))
                .Charge_Tire = Val(CutIt(subString, "*"))
                .Charge_Gas = Val(CutIt(subString, "*"))
                .Charge_Trunk = Val(CutIt(subString, "*"))
                .Charge_Pick = Val(CutIt(subString, "*"))
                .Charge_Bat = Val(CutIt(subString, "*"))

                ' Services must be at least seven characters long, each position a "1" or not for
                ' one service in the order shown.
                .Used_CDU = IIf(.Services.Substring(0, 1) = "1", True, False)
                .Used_Jump = IIf(.Services.Substring(1, 1) = "1", True, False)
                .Used_Tire = IIf(.Services.Substring(2, 1) = "1", True, False)
                .Used_Gas = IIf(.Services.Substring(3, 1) = "1", True, False)
                .Used_Trunk = IIf(.Services.Substring(4, 1) = "1", True, False)
                .Used_Pick = IIf(.Services.Substring(5, 1) = "1", True, False)
                .Used_Bat = IIf(.Services.Substring(6, 1) = "1", True, False)


                ' The first extra field is a seven-character day mask, and the second is stored as
                ' EDU_ETA.
                If iLoop = 3 Then
                    EDU_ETA = CutIt(subString, "*")
                    .EDU_ETA = CutIt(subString, "*")
                Else
                    EDU_ETA = ""
                End If


                ' With no day mask, days are marked from Day_Start to Day_End inclusive and wrap
                ' after 7; a start of 6 and an end of 2 marks days 6, 7, 1 and 2.
                If EDU_ETA = "" Then

                    Dim DayNum As Byte = Val(.Day_Start)

                    ' The end day is marked after the loop, so a start equal to the end marks just
                    ' that one day.
                    Do Until DayNum = Val(.Day_End)
                        .DaysAffected(DayNum) = True
                        DayNum += 1
                        If DayNum = 8 Then DayNum = 1
                    Loop

                    .DaysAffected(DayNum) = True

                Else

                    ' Character positions 0 to 6 of the mask map to days 1 to 7.
                    .DaysAffected(1) = IIf(EDU_ETA.Substring(0, 1) = "1", True, False)
                    .DaysAffected(2) = IIf(EDU_ETA.Substring(1, 1) = "1", True, False)
                    .DaysAffected(3) = IIf(EDU_ETA.Substring(2, 1) = "1", True, False)
                    .DaysAffected(4) = IIf(EDU_ETA.Substring(3, 1) = "1", True, False)
                    .DaysAffected(5) = IIf(EDU_ETA.Substring(4, 1) = "1", True, False)
                    .DaysAffected(6) = IIf(EDU_ETA.Substring(5, 1) = "1", True, False)
                    .DaysAffected(7) = IIf(EDU_ETA.Substring(6, 1) = "1", True, False)
                End If

            End With
        Loop

        Return r_Data

    End Function


    ''' <summary>
    ''' Uses Loc_Initial when set, limited to six characters with spaces removed after the cut.
    ''' Otherwise it takes Loc_Name without spaces or dashes, cut to six: "Baton Rouge" gives
    ''' "BatonR".
    ''' </summary>
    Friend Function Get_Initials( ) As String
        Dim use_Initial As String = ""
        If String.IsNullOrEmpty(Loc_Initial) Then
            use_Initial = Loc_Name.Replace(" ", "").Replace("-", "")
            If use_Initial.Length > 6 Then
                use_Initial = use_Initial.Substring(0, 6)
            End If

        ElseIf Loc_Initial.Length > 6 Then
            use_Initial = Loc_Initial.Substring(0, 6).Replace(" ", "")
        Else
            use_Initial = Loc_Initial
        End If

        Return use_Initial
    End Function

    ''' <summary>
    ''' TimeAdj is added only when TimeZone is blank, on top of Central time; a named zone is used
    ''' as is. zero_out_seconds also drops milliseconds, but only on the successful conversion path.
    ''' </summary>
    Friend Function Get_Local_Now(Optional zero_out_seconds As Boolean = False) As Date
        Dim dx As Date
        Dim timeUtc As Date = Date.UtcNow
        Dim tzInfo As TimeZoneInfo

        Try
            Dim use_TimeZone As String = Me.TimeZone
            ' FindSystemTimeZoneById expects a Windows zone ID such as "Central Standard Time".
            If String.IsNullOrEmpty(use_TimeZone) Then
                use_TimeZone = "Central Standard Time"
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                dx = TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo).AddHours(Me.TimeAdj)

            Else
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                dx = TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo)
            End If

            If zero_out_seconds Then
                dx = New Date(dx.Year, dx.Month, dx.Day, dx.Hour, dx.Minute, 0, 0)

            End If
            Return dx

        Catch ex As TimeZoneNotFoundException
        Catch ex As InvalidTimeZoneException
        End Try

        ' If the zone ID is unknown or invalid, the result falls back to the host clock shifted by
        ' the configured My_Settings.Time_Zone hours, plus TimeAdj.
        With Now.AddHours(My_Settings.Time_Zone * -1)
            Return .AddHours(Me.TimeAdj)
        End With

    End Function

    ''' <summary>
    ''' Converts a given UTC instant to the location's time, with the same blank-zone default and
    ''' TimeAdj rule as Get_Local_Now; any exception falls through to that method's host-clock
    ''' estimate.
    ''' </summary>
    Friend Function Get_Local_Time(timeUtc As Date) As Date
        Try
            Dim use_TimeZone As String = Me.TimeZone
            ' The ticks are re-marked as UTC so ConvertTimeFromUtc accepts values whose Kind is
            ' Local or Unspecified, with no shift in the clock value.
            timeUtc = New Date(timeUtc.Ticks, DateTimeKind.Utc)
            Dim tzInfo As TimeZoneInfo
            If String.IsNullOrEmpty(use_TimeZone) Then
                use_TimeZone = "Central Standard Time"
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                Return TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo).AddHours(Me.TimeAdj)
            Else
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                Return TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo)
            End If
        Catch ex As Exception
        End Try

        With Now.AddHours(My_Settings.Time_Zone * -1)
            Return .AddHours(Me.TimeAdj)
        End With
    End Function
    ''' <summary>
    ''' Same conversion as the overload above, and also returns a short zone label through TZ_Ext.
    ''' </summary>
    Friend Function Get_Local_Time(timeUtc As Date, ByRef TZ_Ext As String) As Date
        Try
            Dim use_TimeZone As String = Me.TimeZone
            timeUtc = New Date(timeUtc.Ticks, DateTimeKind.Utc)
            Dim tzInfo As TimeZoneInfo
            Dim dx As Date
            If String.IsNullOrEmpty(use_TimeZone) Then
                use_TimeZone = "Central Standard Time"
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                dx = TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo)
                ' The blank-zone default is always labelled "CST", even when the converted time
                ' falls in daylight saving.
                TZ_Ext = "CST"
                Return dx.AddHours(Me.TimeAdj)
            Else
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                dx = TimeZoneInfo.ConvertTimeFromUtc(timeUtc, tzInfo)
                ' For a named zone the label comes from Date_TS, keyed by the zone's ID.
                TZ_Ext = Date_TS.get_TimeZone_Abbreviation(tzInfo.Id)
                Return dx
            End If
        Catch ex As Exception
        End Try

        With Now.AddHours(My_Settings.Time_Zone * -1)
            Return .AddHours(Me.TimeAdj)
        End With
    End Function

    ''' <summary>
    ''' Reverses Get_Local_Time: for a blank zone, TimeAdj is taken off before converting from
    ''' Central time, so with TimeAdj 1 a local 10:00 is treated as 09:00 Central.
    ''' </summary>
    Friend Function get_UTC_Time(timeLocal As Date) As Date
        Try
            Dim use_TimeZone As String = Me.TimeZone
            Dim tzInfo As TimeZoneInfo
            If String.IsNullOrEmpty(use_TimeZone) Then
                use_TimeZone = "Central Standard Time"
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                ' ConvertTimeToUtc expects timeLocal to have Kind Unspecified or to match the
                ' zone, otherwise it throws and the catch below returns the host-clock estimate.
                Return TimeZoneInfo.ConvertTimeToUtc(timeLocal.AddHours(-Me.TimeAdj), tzInfo)
            Else
                tzInfo = TimeZoneInfo.FindSystemTimeZoneById(use_TimeZone)
                Return TimeZoneInfo.ConvertTimeToUtc(timeLocal, tzInfo)
            End If
        Catch ex As Exception
        End Try

        With Now.AddHours(My_Settings.Time_Zone * -1)
            Return .AddHours(Me.TimeAdj)
        End With
    End Function

    ''' <summary>
    ''' Rebuilds Overrides_v2 entry by entry, replacing the entry whose ID matches and appending
    ''' selected_Override when no entry matches.
    ''' </summary>
    Friend Sub update_Overrides_V2(selected_Override As Override__Detail)

        Dim chkDetail As String = Overrides_v2
        Dim use_Detail As String = ""

        Dim eachOverride As Override__Detail
        Dim hit As Boolean = False
        Do While Not String.IsNullOrEmpty(chkDetail)
            eachOverride = New Override__Detail
            eachOverride.Decompile(chkDetail)
            If eachOverride.ID = selected_Override.ID Then
                eachOverride.Decompile(selected_Override.Compile)
                hit = True
            End If

            use_Detail &= eachOverride.Compile
        Loop

        ' Without a match the new override is added after all existing entries, keeping their
        ' order.
        If Not hit Then
            use_Detail &= selected_Override.Compile
        End If

        Me.Overrides_v2 = use_Detail

    End Sub

    ''' <summary>
    ''' Rebuilds Overrides_v2 without the entries whose ID matches the given override; every entry
    ''' with that ID is removed, and a missing ID leaves the contents unchanged.
    ''' </summary>
    Friend Sub delete_Overrides_V2(selected_Override As Override__Detail)
        Dim chkDetail As String = Overrides_v2
        Dim use_Detail As String = ""

        Dim eachOverride As Override__Detail
        Do While Not String.IsNullOrEmpty(chkDetail)
            eachOverride = New Override__Detail
            eachOverride.Decompile(chkDetail)
            If eachOverride.ID = selected_Override.ID Then
                Continue Do
            End If

            use_Detail &= eachOverride.Compile
        Loop


        Me.Overrides_v2 = use_Detail
    End Sub


End Class

End Namespace
