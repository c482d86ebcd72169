Namespace PRIRELOR
Public Class Logging
    ''' <summary>
    ''' Codes are stored as plain integers in Location_Log__Detail.Header_ID, so a new code must sit
    ''' in the right thousand-range for Target_Name to find its target.
    ''' </summary>
    Enum Header_IDs As Integer
        'UserNames
        Login = 1
        Logoff = 2
        Login_Failed = 3

        Username_Pull = 100
        Username_Updated = 101
        Password_Updated = 102

        pKey_Check_Fail = 999

        'Personnel Logs...
        Personnel_Created = 1019
        Personnel_Updated = 1020
        Personnel_Deleted = 1021
        Personnel_User__Set = 1022
        Personnel_User__Get = 1023
        Personnel_PW__Set = 1024
        Personnel_Stored = 1025
        Personnel_Unstored = 1026

        'Account Logs...
        Account__Created = 2000
        Account__Update = 2001
        Account__Deleted = 2002

        'Location logs...
        Location__Updated = 3001

        Access_Profile_Created = 4000
        Access_Profile_Deleted = 4001
        Access_Profile_Updated = 4002

    End Enum

    ''' <summary>
    ''' Shows the exception message joined to v in an OK-only message box titled with fILE_TAG;
    ''' nothing is logged or rethrown.
    ''' </summary>
    Friend Shared Sub Report_Error(ex As Exception, v As String, fILE_TAG As Object)
        MsgBox(ex.Message & ": " & v, MsgBoxStyle.OkOnly, fILE_TAG)
    End Sub

    ''' <summary>
    ''' The public fields are the serialised data. The read-only properties below are derived for
    ''' display only, and Compile does not write them.
    ''' </summary>
    Public Class Location_Log__Detail
        Const key_mid As String = "{bdu"
        Const key_end As String = "x}na~"

        Public AutoNum As Long
        Public GMT_Stamp As Date

        Public Header_ID As Integer
        Public Target_UID As Guid

        Public Data_Changed As String
        Public Changed_By As Guid
        Public Loc_MA__ID As Long
        Public wasApproved As Boolean
        Public Target_Title As String 'Place to store Assignment titles for Tech_Assignments...

        Public ReadOnly Property Section As String
            Get
                ' Cached after the first non-empty result. A Header_ID not defined in the enum
                ' still casts, and comes back from Header_To_String as its bare number.
                If String.IsNullOrEmpty(_Section) Then _Section = Header_To_String(CType(Header_ID, Header_IDs))
                Return _Section
            End Get
        End Property
        Private _Section As String, _Target_Name, _Changed_By_Name As String
        Public ReadOnly Property Target_Name As String
            Get
                ' Only a non-empty name is cached, so an empty or Nothing Target_Title makes every
                ' read repeat the check. A failed lookup caches "Unknown" instead.
                If String.IsNullOrEmpty(_Target_Name) Then
                    If Header_ID >= 1000 And Header_ID < 2000 Then
                        Dim x As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Target_UID)
                        If Not IsNothing(x) Then _Target_Name = x.Display_Name Else _Target_Name = "Unknown"
                    ElseIf Header_ID >= 2000 And Header_ID < 3000 Then
                        Dim x As Accountsx.Account__Detail = Accounts.Get_Account(Target_UID)
                        If Not IsNothing(x) Then _Target_Name = x.Account_Name Else _Target_Name = "Unknown"
                    ElseIf Header_ID >= 3000 And Header_ID < 4000 Then
                        ' Location entries are resolved through Loc_MA__ID rather than Target_UID.
                        Dim x As Location.Location__Detail = Location.Locations.Get_Location(Loc_MA__ID)
                        If Not IsNothing(x) Then _Target_Name = x.Loc_Name__Full() Else _Target_Name = "Unknown"
                    Else
                        ' Codes outside 1000 to 3999, such as the user name codes below 1000 or
                        ' the access profile codes in the 4000s, show the stored Target_Title as
                        ' given.
                        _Target_Name = Target_Title
                    End If
                End If

                Return _Target_Name
            End Get
        End Property
        Public ReadOnly Property Changed_By_Name As String
            Get
                If String.IsNullOrEmpty(_Changed_By_Name) Then
                    Dim x As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Changed_By)
                    If Not IsNothing(x) Then _Changed_By_Name = x.Display_Name Else _Changed_By_Name = "Unknown"
                End If

                Return _Changed_By_Name
            End Get
        End Property
        Private _Under As String
        Public ReadOnly Property Under As String
            Get
                ' Loc_MA__ID is tried first as a master account ID and only then as a location ID,
                ' so an ID that exists in both shows the master account title.
                If String.IsNullOrEmpty(_Under) Then
                    'Lookup Change to Display in _Under...
                    Dim MA As Master_Account.Master_Account__Detail =
                        Master_Account.MA_Mgr.Get_MA__By_MA_ID(Loc_MA__ID)

                    If IsNothing(MA) Then
                        Dim L As Location.Location__Detail = Location.Locations.Get_Location(Loc_MA__ID)
                        If IsNothing(L) Then _Under = "Unkown" Else _Under = L.Loc_Name__Full()
                    Else
                        _Under = MA.Title
                    End If
                End If
                Return _Under
            End Get
        End Property

        Public Function Compile() As String
            Dim sBlock As String = ""
            sBlock &= AutoNum & key_mid
            sBlock &= Date_TS.get_SDT(GMT_Stamp) & key_mid
            sBlock &= Header_ID & key_mid
            sBlock &= Target_UID.ToString & key_mid
            sBlock &= Data_Changed & key_mid
            sBlock &= Changed_By.ToString & key_mid
            sBlock &= Loc_MA__ID & key_mid
            sBlock &= wasApproved & key_mid
            sBlock &= Target_Title & key_mid
            Return sBlock & key_end
        End Function
        ''' <summary>
        ''' Reads the fields in exactly Compile's order. sBlock is ByRef, and callers such as
        ''' Pricing.Boot loop on the text that remains, so the record read here has to come off it.
        ''' CLng and CInt throw on a field that is not numeric.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = mod_General.Cut(sBlock, key_end)
            AutoNum = CLng(mod_General.Cut(sData, key_mid))
            GMT_Stamp = Date_TS.set_SDT(mod_General.Cut(sData, key_mid))
            Header_ID = CInt(mod_General.Cut(sData, key_mid))
            Target_UID = mod_General.sGuid(mod_General.Cut(sData, key_mid))
            Data_Changed = mod_General.Cut(sData, key_mid)
            Changed_By = mod_General.sGuid(mod_General.Cut(sData, key_mid))
            Loc_MA__ID = CLng(mod_General.Cut(sData, key_mid))
            wasApproved = mod_General.sBool(mod_General.Cut(sData, key_mid))
            Target_Title = mod_General.Cut(sData, key_mid)

        End Sub
    End Class

    Friend Shared Function Header_To_String(x As Header_IDs) As String

        Select Case x
            Case Header_IDs.Personnel_Created : Return "Personnel Create"
            Case Header_IDs.Personnel_Deleted : Return "Personnel Delete"
            Case Header_IDs.Personnel_PW__Set : Return "Personnel Password Change"
            Case Header_IDs.Personnel_Stored : Return "Personnel Store"
            Case Header_IDs.Personnel_Unstored : Return "Personnel Unstore"
            Case Header_IDs.Personnel_Updated : Return "Personnel Update"
            Case Header_IDs.Personnel_User__Get : Return "Personnel Username Lookup"
            Case Header_IDs.Personnel_User__Set : Return "Personnel Username Change"

            Case Header_IDs.Account__Created : Return "Account Create"
            Case Header_IDs.Account__Deleted : Return "Account Delete"
            Case Header_IDs.Account__Update : Return "Account Update"

            Case Header_IDs.Location__Updated : Return "Location Update"

            Case Header_IDs.Access_Profile_Created : Return "Access Profile Created"
            Case Header_IDs.Access_Profile_Deleted : Return "Access Profile Deleted"
            Case Header_IDs.Access_Profile_Updated : Return "Access Profile Updated"


            Case Else : Return x.ToString
        End Select

    End Function

#Region "Tech Activity Tracking"
    Friend Shared Function Tech_Activity__Insert(Call_UID As Guid, Call_ID_Tracker As Long,
                                                 sTech As String, iAction As Calls.Mgr.Tech_Actions,
                                                 sOwner As String, Optional sMsg As String = "") As Boolean

        ' Sends code 4015 in the Active_Jobs section. The arrays carry the strings (tech, owner,
        ' message), the longs (tracker, and the action enum widened to Long) and the call GUID, in
        ' the positions the receiver expects.
        WCF_Engine.Send_Data__Phaseout(4015, 0, WCF_Engine.Sections.Active_Jobs, 0,
                                    New String() {sTech, sOwner, sMsg},
                                    New Long() {Call_ID_Tracker, iAction},
                                    New Guid() {Call_UID})
        ' Nothing converts to False for a Boolean, so every caller gets False whatever the send
        ' did.
        Return Nothing
    End Function


#End Region

End Class
End Namespace
