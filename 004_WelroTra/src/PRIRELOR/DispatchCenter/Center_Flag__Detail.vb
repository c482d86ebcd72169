Imports System.Data.SqlClient

Namespace PRIRELOR.DispatchCenter
Public Class Center_Flag__Detail
    Public AutoNum As Long
    Public Access As String
    Public CenterID As Integer

    Private Const key_Znd As String = "Z,93s"
    Private Const key_Mid As String = "px8q1"

    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_Znd)
        AutoNum = sLong(Cut(s, key_Mid))
        CenterID = sInt(Cut(s, key_Mid))
        Access = Cut(s, key_Mid)

    End Sub
    Public Function Compile() As String
        Dim s As String = ""
        s &= AutoNum.ToString & key_Mid
        s &= CenterID.ToString & key_Mid
        s &= Access.ToString & key_Mid
        Compile = s & key_Znd
    End Function

    Enum Access_Sections '- 40 sections
        Loc_Settings = 1
        Loc_Overrides = 2
        Account_List = 3
        Accounting_Payroll = 4
        Reports = 5
        Call_Search = 6

    End Enum
    Public Function access_Get_Friendly(i As Access_Sections) As String
        access_Get_Friendly = ""
        ' A missing or too-short Access reads as not granted. E.g. with Access "0101",
        ' Account_List (index 3) reads '1', while Call_Search (index 6) is past the end and gives
        ' "".
        If Access Is Nothing OrElse i >= Access.Length Then
            Exit Function
        End If
        access_Get_Friendly = IIf(sBool(Access(i)), "Granted", "")
    End Function
    Public Function access_Get(i As Access_Sections) As Boolean
        access_Get = False
        If Access Is Nothing OrElse i >= Access.Length Then
            Exit Function
        End If
        access_Get = sBool(Access(i))
    End Function
    Public Sub access_Set(i As Access_Sections, value As Boolean)
        If String.IsNullOrEmpty(Access) Then
            ' A blank Access starts as 40 zeros, one position per possible section; the enum
            ' leaves index 0 unused.
            Access = "0000000000000000000000000000000000000000"
        End If

        Dim s As String = Access
        If i = 0 Then
            s = IIf(value, "1", "0") & s.Substring(1)
        Else
            ' Rebuilds the string around position i. E.g. setting Account_List True keeps
            ' characters 0–2, writes '1' at index 3 and keeps everything from index 4 on.
            s = s.Substring(0, i) & IIf(value, "1", "0") & s.Substring(i + 1)
        End If
        Access = s
    End Sub
    ''' <summary>
    ''' Grants only the six listed sections; every other position keeps its current value.
    ''' </summary>
    Public Sub access_Set_All()
        access_Set(Access_Sections.Loc_Settings, True)
        access_Set(Access_Sections.Loc_Overrides, True)
        access_Set(Access_Sections.Account_List, True)
        access_Set(Access_Sections.Accounting_Payroll, True)
        access_Set(Access_Sections.Reports, True)
        access_Set(Access_Sections.Call_Search, True)

    End Sub
    Public Sub access_Set_None()
        Access = "0000000000000000000000000000000000000000"
    End Sub
End Class
End Namespace
