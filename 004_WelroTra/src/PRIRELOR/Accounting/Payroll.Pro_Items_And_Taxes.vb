Namespace PRIRELOR.Accounting
Public Class Payroll_Pro_Item__Detail
    Public Title As String
    Public Amount As String
    Public Amount_Is_Percent As Boolean
    Public Amount_Value As Decimal
    Public All_Public As Boolean
    Public All_Accounts As Boolean
    Public Accounts As String
    Public All_Services As Boolean
    Public Services As String
    Public All_TCs As Boolean
    Public TCs As String
    Public Labor_Type As String
    Public Collection_Required As Boolean
    Public Zero_Collection_Required As Boolean

    Public Accounts_List As New List(Of String)
    Public TCs_List As New List(Of Integer)
    Public Services_List As New List(Of String)

    Private Const key_mid As String = "he|c"
    Private Const key_end As String = "cnwzu"

    Public Sub New()
    End Sub
    ''' <summary>
    ''' An empty Services or TCs string sets the matching All_ flag, and a non-empty one leaves it
    ''' False. Accounts and the two collection flags are not set here. Amount_Is_Percent is True
    ''' whenever Amount contains a percent sign, as in "15%".
    ''' </summary>
    Public Sub New(ByVal _Amount As String, ByVal _Title As String, _All_Public As Boolean, _All_Accounts As Boolean, ByVal _Services As String, ByVal _Labor_Type As String, ByVal _TCs As String)
        Amount = _Amount
        Amount_Is_Percent = Amount.Contains("%")
        Amount_Value = Currency.Cleand(Amount)
        Title = _Title
        All_Public = _All_Public
        All_Accounts = _All_Accounts
        Services = _Services
        If String.IsNullOrEmpty(Services) Then All_Services = True
        Labor_Type = _Labor_Type
        TCs = _TCs
        If String.IsNullOrEmpty(TCs) Then All_TCs = True
    End Sub
    Public Function Compile() As String
        Dim s As String = ""

        s += Title & key_mid
        s += Amount & key_mid
        s += All_Public & key_mid
        s += All_Accounts & key_mid
        s += Accounts & key_mid
        s += All_Services & key_mid
        s += Services & key_mid
        s += All_TCs & key_mid
        s += TCs & key_mid
        s += Amount_Is_Percent.ToString & key_mid
        s += Amount_Value.ToString & key_mid
        s += Labor_Type & key_mid
        s += Collection_Required.ToString & key_mid
        s += Zero_Collection_Required.ToString & key_mid

        Return s & key_end
    End Function
    ''' <summary>
    ''' sBlock is ByRef so that cutting through key_end can shorten the caller's string, which lets
    ''' records written back to back be read one at a time. The first Boolean flags are converted
    ''' implicitly from their True or False text.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)

        Me.Title = Cut(s, key_mid)
        Me.Amount = Cut(s, key_mid)
        Me.All_Public = Cut(s, key_mid)
        Me.All_Accounts = Cut(s, key_mid)
        Me.Accounts = Cut(s, key_mid)
        Me.All_Services = Cut(s, key_mid)
        Me.Services = Cut(s, key_mid)
        Me.All_TCs = Cut(s, key_mid)
        Me.TCs = Cut(s, key_mid)
        Me.Amount_Is_Percent = sBool(Cut(s, key_mid))
        Me.Amount_Value = sDecimal(Cut(s, key_mid))
        Me.Labor_Type = Cut(s, key_mid)
        Me.Decompile_to_Lists()
        Me.Collection_Required = sBool(Cut(s, key_mid))
        Me.Zero_Collection_Required = sBool(Cut(s, key_mid))

    End Sub
    ''' <summary>
    ''' Rebuilds the strings from the lists, skipping zero TCs and empty names, with each entry
    ''' followed by its separator; for example, TCs_List {3, 0, 7} becomes "3*7*".
    ''' </summary>
    Friend Sub Compile_Items()
        TCs = ""
        For Each n In TCs_List
            If Not n = 0 Then TCs &= n.ToString & "*"
        Next

        Services = ""
        For Each n In Services_List
            If Not String.IsNullOrEmpty(n) Then Services &= n & "!*"
        Next

        Accounts = ""
        For Each n In Accounts_List
            If Not String.IsNullOrEmpty(n) Then Accounts &= n & "!*"
        Next

    End Sub
    ''' <summary>
    ''' This reverses Compile_Items. Entries that parse to zero or are empty are dropped, so
    ''' "3*0*7*" yields {3, 7}.
    ''' </summary>
    Private Sub Decompile_to_Lists()
        Dim x As String = TCs
        TCs_List.Clear()
        Dim n As Integer
        While Not String.IsNullOrEmpty(x)
            n = sInt(Cut(x, "*"))
            If Not n = 0 Then TCs_List.Add(n)
        End While

        x = Services
        Services_List.Clear()
        Dim s As String
        While Not String.IsNullOrEmpty(x)
            s = Cut(x, "!*")
            If Not String.IsNullOrEmpty(s) Then Services_List.Add(s)
        End While

        x = Accounts
        Accounts_List.Clear()
        While Not String.IsNullOrEmpty(x)
            s = Cut(x, "!*")
            If Not String.IsNullOrEmpty(s) Then Accounts_List.Add(s)
        End While


    End Sub

    Friend Function Amount_toString() As String
        If Amount_Is_Percent Then
            Return Amount_Value & " %"
        Else
            Return Amount_Value.ToString("c")
        End If
    End Function

    ''' <summary>
    ''' For example, All_Public False, All_Accounts False and Accounts "A!*B!*" produce "No Public,
    ''' A, B".
    ''' </summary>
    Friend Function Call_Source() As String

        Dim s As String = ""
        If All_Public Then
            s &= "Public"
        Else
            s &= "No Public"
        End If
        If All_Accounts Then
            s &= ", All Accounts"
        ElseIf String.IsNullOrEmpty(Accounts) Then
            s &= ", No Accounts"
        Else
            Dim x As String = Accounts
            While Not String.IsNullOrEmpty(x)
                s &= ", " & Cut(x, "!*")
            End While
        End If

        Return s

    End Function

    Friend Function Is_EDU() As String
        Return Services_List.Contains("EDU CDU")
    End Function
    ''' <summary>
    ''' The separators become commas and the trailing ", " is dropped: "A!*B!*" becomes "A, B, " and
    ''' then "A, B". The length check keeps an empty string from reaching Substring with a negative
    ''' length.
    ''' </summary>
    Friend Function Services__toString() As String
        If All_Services Then Return "All Services"
        Dim x = Me.Services.Replace("!*", ", ")
        If x.Length < 2 Then Return ""
        Return x.Substring(0, x.Length - 2).Trim
    End Function

    ''' <summary>
    ''' This uses the same trimming with a one-character separator, so "3*7*" gives "3, 7".
    ''' </summary>
    Friend Function TCs__toString() As String
        If All_TCs Then Return "All TCs"
        Dim x = TCs.Replace("*", ", ")
        If x.Length < 2 Then Return ""
        Return x.Substring(0, x.Length - 2).Trim
    End Function


End Class

Public Class Storage


    ''' <summary>
    ''' Returns midnight on the first day of the month three months before the current one; any day
    ''' in May gives 1 February.
    ''' </summary>
    Friend Shared Function get_3M() As Date
        Dim d As New Date(Now.Year, Now.Month, 1, 0, 0, 0, 0)
        Return d.AddMonths(-3)
    End Function

    Friend Shared Function get_Target_Table(ByVal dGMT As Date) As Integer
        Return Target_Tables.m3
    End Function
    Public Enum Target_Tables
        m3 = 1
        m3b = 2
        m6 = 3
        Bulk = 10
    End Enum

End Class


End Namespace
Namespace PRIRELOR.Accounting.Taxes

Public Class Tax_Detail
    Public Title As String
    Public Rate As Decimal

    ''' <summary>
    ''' A Rate of 7.25 shows as "7.25" and 12.34567 rounds to "12.346", giving for example "Sales
    ''' (7.25%)".
    ''' </summary>
    Public Function Title_Full() As String
        Return Title & " (" & Rate.ToString("###0.###") & "%)"
    End Function

    Friend Function Compile() As String
        Return Title & "|" & Rate.ToString("##0.###")
    End Function
    Friend Sub Decompile(ByVal s As String)
        Title = Cut(s, "|")
        Rate = sDecimal(Cut(s, "|"))
    End Sub
    Public Shared Function get_Compile(ByVal title As String, rate As Decimal) As String
        Return title & "|" & rate.ToString("##0.###")
    End Function
End Class

End Namespace
