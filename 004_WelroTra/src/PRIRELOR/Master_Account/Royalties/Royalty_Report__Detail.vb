Namespace PRIRELOR.Master_Account.Royalties
Public Class Royalty_Report__Detail
    Const key_mid As String = "yni{"
    Const key_end As String = "`ess^"

    Public AutoNum As Long
    Public Period As Date
    Public Data As String

    Public ver As Integer
    Public Submitted_By As Guid
    Public GMT_Stamp As Date

    Public Locations As String

    Public MA_ID As Long

    Public Title As String

    Public Status As Integer

    ''' <summary>
    ''' Maps Status 0, 1 and 2 to text. Any other value, including a negative one, falls through to
    ''' "Unknown".
    ''' </summary>
    Public Function Status__To_String() As String
        Select Case Status
            Case 0 : Return "Posted"
            Case 1 : Return "Rejected"
            Case 2 : Return "Accepted"
        End Select
        Return "Unknown"
    End Function

    Function Compile() As String
        Compile = AutoNum & key_mid & Date_TS.SDT(Period) & key_mid & Data & key_mid & ver & key_mid & Submitted_By.ToString & key_mid & Date_TS.SDT(GMT_Stamp) & key_mid & Locations & key_mid & MA_ID & key_mid & Title & key_mid & Status.ToString & key_mid & key_end
    End Function

    Sub DeCompile(ByRef sBlock As String)
        Dim s As String
        ' Cuts at key_end first, so the key_mid splits stay within this record.
        s = Cut(sBlock, key_end)
        AutoNum = Cut(s, key_mid)
        ' Both dates go through Date_TS.SDT on write and on read, so their text form is whatever
        ' that helper gives.
        Period = Date_TS.SDT(Cut(s, key_mid))
        Data = Cut(s, key_mid)

        ver = Cut(s, key_mid)
        Submitted_By = sGuid(Cut(s, key_mid))
        GMT_Stamp = Date_TS.SDT(Cut(s, key_mid))

        Locations = Cut(s, key_mid)

        MA_ID = Cut(s, key_mid)

        Title = Cut(s, key_mid)

        Status = sInt(Cut(s, key_mid))
    End Sub

End Class
End Namespace
