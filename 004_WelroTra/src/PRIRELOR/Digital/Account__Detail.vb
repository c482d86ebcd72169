Namespace PRIRELOR.Digital
Public Class Account__Detail

    ''' <summary>
    ''' Delimiter written after every field. A field value that contains this text would shift every
    ''' later field when the block is read back.
    ''' </summary>
    Private Const key_mid As String = "kfn{"
    Private Const key_end As String = "d~qkn"

    Public Account_UID As Guid
    Public Auto_Num As Long
    Public Account As String
    Public Loc_ID As Long
    Public Vendor_ID As String
    Public Status As String
    Public Status_Updated As DateTime
    Public Club_Loc_ID As String
    Public Tax_ID As String
    Public Created_On As DateTime
    Public Option1 As String
    Public Client_ID As String
    Public Loc_Name As String
    Public Contact_Name As String
    Public Contact_Phone As String
    Public Provider_Name As String
    Public Provider_Phone As String
    Public Digital_Host As String
    Public Club_Username As String
    Public Club_Password As String
    Public Option2 As String
    Public Email_Address As String
    Public Business_Address As String
    Public MA_ID As Long

    ''' <summary>
    ''' Writes only the first six fields, with Status_Updated as the DateTime.ToBinary number rather
    ''' than Date_TS.get_SDT text, so its layout differs from Compile_v2's.
    ''' </summary>
    Public Function Compile() As String

        Return "" & Auto_Num & key_mid &
               Account & key_mid &
               Loc_ID & key_mid &
               Vendor_ID & key_mid &
               Status & key_mid &
               Status_Updated.ToBinary & key_mid &
               key_end

    End Function

    Public Function Compile_v2() As String

        Return "" & Auto_Num & key_mid &
               Account & key_mid &
               Loc_ID & key_mid &
               Vendor_ID & key_mid &
               Status & key_mid &
               Date_TS.get_SDT(Status_Updated) & key_mid &
               Date_TS.get_SDT(Created_On) & key_mid &
               Option1 & key_mid &
               Club_Loc_ID & key_mid &
               Tax_ID & key_mid &
               Client_ID & key_mid &
               Contact_Name & key_mid &
               Contact_Phone & key_mid &
               Provider_Name & key_mid &
               Provider_Phone & key_mid &
               Digital_Host & key_mid &
               Club_Username & key_mid &
               Club_Password & key_mid &
               Business_Address & key_mid &
               Account_UID.ToString & key_mid &
               Option2 & key_mid &
               Email_Address & key_mid &
               MA_ID & key_mid &
               key_end

    End Function

    Public Sub DeCompile_v2(ByRef sBlock As String)

        ' Separates the field data from the terminator. Each later Cut takes fields from sData in
        ' the order Compile_v2 wrote them.
        Dim sData As String = mod_General.Cut(sBlock, key_end)

        ' CLng throws on empty or non-numeric text, so Auto_Num and Loc_ID must hold numbers in
        ' the block, unlike MA_ID, which goes through sLong.
        Auto_Num = CLng(mod_General.Cut(sData, key_mid))
        Account = mod_General.Cut(sData, key_mid)
        Loc_ID = CLng(mod_General.Cut(sData, key_mid))
        Vendor_ID = mod_General.Cut(sData, key_mid)
        Status = mod_General.Cut(sData, key_mid)
        Status_Updated = Date_TS.set_SDT(mod_General.Cut(sData, key_mid))
        Created_On = Date_TS.set_SDT(mod_General.Cut(sData, key_mid))
        Option1 = mod_General.Cut(sData, key_mid)
        Club_Loc_ID = mod_General.Cut(sData, key_mid)
        Tax_ID = mod_General.Cut(sData, key_mid)
        Client_ID = mod_General.Cut(sData, key_mid)
        Contact_Name = mod_General.Cut(sData, key_mid)
        Contact_Phone = mod_General.Cut(sData, key_mid)
        Provider_Name = mod_General.Cut(sData, key_mid)
        Provider_Phone = mod_General.Cut(sData, key_mid)
        Digital_Host = mod_General.Cut(sData, key_mid)
        Club_Username = mod_General.Cut(sData, key_mid)
        Club_Password = mod_General.Cut(sData, key_mid)
        Business_Address = mod_General.Cut(sData, key_mid)
        Account_UID = mod_General.sGuid(mod_General.Cut(sData, key_mid))

        ' A stored X, in either case, means no club location and is cleared.
        If Club_Loc_ID.ToUpper = "X" Then Club_Loc_ID = ""

        Option2 = mod_General.Cut(sData, key_mid)
        Email_Address = mod_General.Cut(sData, key_mid)
        MA_ID = mod_General.sLong(mod_General.Cut(sData, key_mid))

    End Sub

    Public Function is_Obnolio() As String
        Return Account = "Obnolio"
    End Function

    Friend Function is_Torsarix() As Boolean
        Return Account = "Torsarix"
    End Function

    Public Function is_TowMagic() As String
        Return Account = "Tow Magic"
    End Function

    ''' <summary>
    ''' True for the production name and, through is_Swoop_Test, for the staging name.
    ''' </summary>
    Friend Function is_Swoop() As Boolean

        If Account = "Sybevia-Swoop" Then
            Return True
        Else
            Return is_Swoop_Test()
        End If

    End Function

    Friend Function is_Swoop_Test() As Boolean
        Return Account = "Sybevia-Swoop.STAGING"
    End Function

    ''' <summary>
    ''' Only the staging Swoop account counts as a test account.
    ''' </summary>
    Friend Function is_Test_Account() As Boolean
        Return is_Swoop_Test()
    End Function

    ''' <summary>
    ''' Wraps Option1 and Option2 in asterisks: A and B give *A*B*, and two empty options give ***.
    ''' </summary>
    Friend Function get_Account_Tracking_ID() As String
        Return "*" & Option1 & "*" & Option2 & "*"
    End Function

    ''' <summary>
    ''' Puts JobID before the first asterisk, so J7 with A and B gives J7*A*B*.
    ''' </summary>
    Friend Function get_Account_Tracking_ID(JobID As String) As String
        Return JobID & "*" & Option1 & "*" & Option2 & "*"
    End Function

End Class
End Namespace
