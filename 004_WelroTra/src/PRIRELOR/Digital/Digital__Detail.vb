Namespace PRIRELOR.Digital
Public Class Digital__Detail
    Public ID As String
    Public [Data] As String
    Public T As Call_old__Detail

    Public Account As String
    Public JobID As String
    Public Location As String
    Public Location_Old_DB As String
    Public Customer_Name_and_Address As String
    Public UT_Stamp As Date
    Public Handled_By As String
    Public Source_Type As Integer
    Public Fax_URL As String
    Public PO As String
    Public Contractor_ID As String
    Public Response_ID As String
    Public Seconds_to_Respond As Integer

    Public AutoNum As Long
    Public Followup As Boolean

    Public Client_ID As String
    Public Club_Loc_ID As String
    Public Digital_UID As Guid
    Public Digital_Account As Account__Detail
    Public Local_Account As WelroTra.PRIRELOR.Accountsx.Account__Detail

    Public Available_After As Date
    Public Is_Hidden As Boolean
    '------------------------------------------------------------
    Public v2 As String
    ''' <summary>The club's dispatch ID, which the offer carries in v2.</summary>
    Public ReadOnly Property DispatchID As String
        Get
            Return v2
        End Get
    End Property
    Public Locked_Location As Boolean
    Public PADD_ID As Long
    Public Created_On As Date = Now()

    Public Loc_ID_OLD As String
    Public Loc_ID As Long
    '------------------------------------------------------------

    Function Is_Torsarix() As Boolean
        ' The comparison ignores case because Account is upper-cased first. Account must be set
        ' before this is called.
        If Account.ToUpper = "TORSARIX" Then Return True Else Return False
    End Function

    Function Is_Sybevia() As Boolean
        If Account.ToUpper = "SYBEVIA" Then Return True Else Return False
    End Function

    Function Is_Swoop() As Boolean
        If Account.ToUpper = "SYBEVIA-SWOOP" Or Account.ToUpper = "SYBEVIA-SWOOP.STAGING" Then Return True Else Return False
    End Function
    Function Is_SELVATIA() As Boolean
        Return SELVATIA.is_SELVATIA(Account)
    End Function
    Public Sub New()
        PADD_ID = Misc.Get_Special_ID()
    End Sub
    Function Is_Expired() As Boolean
        ' Any value that counts as flatlined (under 5) also counts as expired (under 15).
        If Expires_In() < 15 Then Return True Else Return False
    End Function
    Function Is_Flatlined() As Boolean
        If Expires_In() < 5 Then Return True Else Return False
    End Function
    Function Expires_In() As Integer
        ' Gives the seconds left to respond: Seconds_to_Respond minus the seconds between UT_Stamp
        ' in local time and the local clock corrected by Time_Adj. With 60 to respond and 50
        ' elapsed, the result is 10, which is expired but not flatlined.
        Return Seconds_to_Respond - DateDiff(DateInterval.Second, UT_Stamp.ToLocalTime(), Now.AddSeconds(Time_Adj))
    End Function



    Private _Server_Time As Date
    Public Property Server_Time() As Date
        Get
            Return _Server_Time
        End Get
        Set(value As Date)
            _Server_Time = value
            ' The server clock minus the local clock, in seconds. A server running 3 s ahead gives
            ' 3, and Expires_In adds this to Now. The value stays 0 until Server_Time is set.
            Time_Adj = DateDiff(DateInterval.Second, Now, _Server_Time.ToLocalTime())
        End Set
    End Property
    Public Time_Adj As Integer

    Sub Decompile(ByRef batch As String)
        ' Each field is read in the order Compile writes it, so any added or reordered field needs
        ' the same change in both methods. Members outside this list keep their current values.
        Dim Rec As String = Cut(batch, "juAfj4")

        ID = Cut(Rec, "hg95ks")
        Account = Cut(Rec, "hg95ks")
        JobID = Cut(Rec, "hg95ks")
        Customer_Name_and_Address = Cut(Rec, "hg95ks")
        Location = Cut(Rec, "hg95ks")
        UT_Stamp = Date_TS.set_SDT(Cut(Rec, "hg95ks"))
        Source_Type = sInt(Cut(Rec, "hg95ks"))
        Fax_URL = Cut(Rec, "hg95ks")
        PO = Cut(Rec, "hg95ks")
        ' Assigning through the property also recomputes Time_Adj.
        Server_Time = Date_TS.set_SDT(Cut(Rec, "hg95ks"))
        Handled_By = Cut(Rec, "hg95ks")
        Seconds_to_Respond = sInt(Cut(Rec, "hg95ks"))
        Contractor_ID = Cut(Rec, "hg95ks")
        Response_ID = Cut(Rec, "hg95ks")
        AutoNum = sLong(Cut(Rec, "hg95ks"))
        Followup = sBool(Cut(Rec, "hg95ks"))
        Client_ID = Cut(Rec, "hg95ks")
        Club_Loc_ID = Cut(Rec, "hg95ks")
        Locked_Location = sBool(Cut(Rec, "hg95ks"))

    End Sub
    Function Compile() As String
        Dim Rec As String = ""

        Rec += ID & "hg95ks"
        Rec += Account & "hg95ks"
        Rec += JobID & "hg95ks"
        Rec += Customer_Name_and_Address & "hg95ks"
        Rec += Location & "hg95ks"
        Rec += Date_TS.get_SDT(UT_Stamp) & "hg95ks"
        Rec += Source_Type.ToString() & "hg95ks"
        Rec += Fax_URL & "hg95ks"
        Rec += PO & "hg95ks"
        Rec += Date_TS.get_SDT(Server_Time) & "hg95ks"
        Rec += Handled_By & "hg95ks"
        Rec += Seconds_to_Respond.ToString() & "hg95ks"
        Rec += Contractor_ID & "hg95ks"
        Rec += Response_ID & "hg95ks"
        Rec += AutoNum.ToString() & "hg95ks"
        ' Booleans are written as "True" or "False" for sBool to read back.
        Rec += Followup.ToString() & "hg95ks"
        Rec += Client_ID & "hg95ks"
        Rec += Club_Loc_ID & "hg95ks"
        Rec += CStr(Locked_Location) & "hg95ks"
        Rec += "juAfj4"

        Return Rec
    End Function

    Private _MA_ID As Long = 0
    Public Property MA_ID() As Long
        Get
            ' A value of 0 means not loaded yet. If the lookup itself returns 0, it runs again on
            ' every read.
            If _MA_ID = 0 Then
                _MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Loc_ID)
            End If
            Return _MA_ID
        End Get
        Set(value As Long)
            _MA_ID = value
        End Set
    End Property

    Public Vendor_ID_Display As String = ""

    Public isAcceptable As Boolean

    ReadOnly Property From__Proper() As String
        Get
            ' Maps the source code to a sender label. Codes 2, 3, 100 and 110 give the bare
            ' Account, and 5 ignores Account. An unlisted code such as 4 with Account "X" gives
            ' "Unk - X".
            If Source_Type = 0 Or Source_Type = 1 Or Source_Type = 50 Then Return "TM - " & Account
            If Source_Type = 2 Then Return Account
            If Source_Type = 3 Then Return Account
            If Source_Type = 5 Then Return "Offer"


            If Source_Type = 15 Then Return "SELVATIA - " & Account

            If Source_Type = 100 Or Source_Type = 110 Then Return Account
            Return "Unk - " & Account
        End Get

    End Property
End Class
End Namespace
