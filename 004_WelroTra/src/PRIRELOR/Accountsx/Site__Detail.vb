Namespace PRIRELOR.Accountsx
Public Class Site__Detail

    ' ---------------------------------------------------------
    ' ----- Addresses and Meta data ---------------------------
    ' ---------------------------------------------------------
    Public ANum As Long
    Public Account_ID As Guid
    Public Address As String, GPS_Lat As Decimal, GPS_Lon As Decimal
    Public Title As String, Notes As String
    Public Loc_ID As Long
    Public Cross1, Cross2 As String
    Public Business, State, Zipcode, SubArea As String
    Public Extra_Info, Phone_Callback, Email_Address As String


#Region "Save and Load"

    Function is_GPSed() As Boolean
        ' A coordinate of exactly zero counts as not located, so Lat 40.7 with Lon 0 returns
        ' False.
        If GPS_Lat = 0 Or GPS_Lon = 0 Then Return False
        Return True
    End Function

    ' ----- Save and Load
    Private Const key_mid As String = "[<ae"
    Private Const key_end As String = "XuQQ`"
    Function Compile() As String
        Dim s As String = ""
        s &= ANum & key_mid
        s &= Account_ID.ToString & key_mid
        s &= Address & key_mid
        s &= GPS_Lat.ToString & key_mid
        s &= GPS_Lon.ToString & key_mid
        s &= Title & key_mid
        s &= Notes & key_mid
        s &= Loc_ID & key_mid
        s &= Cross1 & key_mid
        s &= Cross2 & key_mid
        s &= Business & key_mid
        s &= State & key_mid
        s &= Zipcode & key_mid
        s &= SubArea & key_mid
        s &= Extra_Info & key_mid
        s &= Phone_Callback & key_mid
        s &= Email_Address & key_mid
        s &= key_end
        Return s
    End Function
    Sub DeCompile(ByRef sBlock As String)
        Dim _data As String
        ' First takes this record up to key_end, then each Cut below takes the next
        ' key_mid-separated field in Compile's order.
        _data = Cut(sBlock, key_end)
        ANum = sLong(Cut(_data, key_mid))
        Account_ID = sGuid(Cut(_data, key_mid))
        Address = Cut(_data, key_mid)
        GPS_Lat = sDecimal(Cut(_data, key_mid))
        GPS_Lon = sDecimal(Cut(_data, key_mid))
        Title = Cut(_data, key_mid)
        Notes = Cut(_data, key_mid)
        Loc_ID = sLong(Cut(_data, key_mid))
        Cross1 = Cut(_data, key_mid)
        Cross2 = Cut(_data, key_mid)
        Business = Cut(_data, key_mid)
        State = Cut(_data, key_mid)
        Zipcode = Cut(_data, key_mid)
        SubArea = Cut(_data, key_mid)
        Extra_Info = Cut(_data, key_mid)
        Phone_Callback = Cut(_data, key_mid)
        Email_Address = Cut(_data, key_mid)
    End Sub

#End Region

    ' ----------------------------------------
    ' ----- For display only -----------------
    ' ----------------------------------------
    Friend Function Display() As String
        Dim sections As String = ""
        Dim s As String = ""
        s = Address.Trim
        ' Each part is appended after a space and then trimmed, so empty parts leave no stray
        ' spaces: Address "12 Main", empty cross streets and State "TX" give "12 Main TX".
        s = (s & " " & Cross1).Trim
        s = (s & " " & Cross2).Trim
        s = (s & " " & State).Trim
        s = (s & " " & Zipcode).Trim
        ' When Business is present it appears in parentheses before SubArea, for example "(Cafe)
        ' North".
        sections = IIf(String.IsNullOrEmpty(Business), "", "(" & Business & ") ") & SubArea

        Return Title & ": " & sections & vbCrLf & s
    End Function
    '
End Class
End Namespace
