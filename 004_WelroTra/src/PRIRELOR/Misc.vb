' Small shared helpers for formatting day ordinals and phone numbers, simple text checks, a
' time-based numeric ID, search-index building and splitting of "*"-delimited number lists. The
' methods are independent, except that is_PhoneNumber relies on PhoneNumber_Clean.
Namespace PRIRELOR
Public Class Misc

    Friend Shared Sub openFolder_Select(fileName As String)
        Process.Start("explorer.exe", String.Format("/select,""{0}""", fileName))
    End Sub
    Shared Function Day_Pretty(bDay As Byte) As String

        ' For example, 1, 21 and 31 take "st", while 11, 12 and 13 fall in the 4 to 20 range and
        ' take "th". A value of 0, or anything above 31, comes back as the bare number.
        If bDay = 1 Or bDay = 21 Or bDay = 31 Then
            Return bDay & "st"
        ElseIf bDay = 2 Or bDay = 22 Then
            Return bDay & "nd"
        ElseIf bDay = 3 Or bDay = 23 Then
            Return bDay & "rd"
        ElseIf (bDay > 3 And bDay < 21) Then
            Return bDay & "th"
        ElseIf (bDay > 23 And bDay < 31) Then
            Return bDay & "th"
        Else
            Return CStr(bDay)
        End If

    End Function
    Public Shared Function Get_Special_ID() As Long
        Randomize()

        Dim di As Date = Now.ToUniversalTime

        ' Concatenates the UTC year, month, day, hour, minute and second (14 digits) with a
        ' 4-digit random suffix from 0000 to 9998. The result has 18 digits, which fits in a Long.
        Return CLng(di.Year & _
            di.Month.ToString("00") & _
            di.Day.ToString("00") & _
            di.Hour.ToString("00") & _
            di.Minute.ToString("00") & _
            di.Second.ToString("00") & _
            Format(Fix(9999 * Rnd()), "0000"))

    End Function
    Friend Shared Function is_GUID(s As String) As Boolean
        If s.Contains(":") Then Return True Else Return False
    End Function

    Friend Shared Function is_Email(v As String) As Boolean
        If String.IsNullOrEmpty(v) Then Return False
        If v.Contains("..") Then Return False
        If Not v.Contains("@") Then Return False
        If v.Contains(",") Then Return False
        ' Trimming first means leading or trailing spaces pass, and only inner spaces reject the
        ' value.
        If v.Trim.Contains(" ") Then Return False
        Return True
    End Function

    Friend Shared Function is_PhoneNumber(v As String) As Boolean
        If String.IsNullOrEmpty(v) Then Return False
        ' True only for exactly 10 characters after cleaning. "(123) 456-7890" passes, while "+1
        ' 123 456 7890" cleans to 11 characters and fails.
        If PhoneNumber_Clean(v).Length = 10 Then Return True
        Return False

    End Function

    Friend Shared Function Index_This(s As String) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Dim oList As New List(Of String)
        ' Example: "red Blue red true" keeps BLUE and RED once each and drops TRUE, so the result
        ' is "'BLUE'RED'". Input made only of spaces yields a lone quote.
        For Each l In s.ToUpper.Split(New Char() {" "c})
            If String.IsNullOrEmpty(l) = False AndAlso
                Not (l = "TRUE" Or l = "FALSE") AndAlso
                 Not oList.Contains(l) Then
                oList.Add(l)
            End If
        Next
        oList.Sort()
        Dim sRet As String = "'"
        For Each l As String In oList
            sRet &= l & "'"
        Next
        oList.Clear()
        Return sRet

    End Function

    Friend Shared Function get_First_Number(s As String) As Integer
        Dim sRet As String = ""
        For Each c As String In s

            ' Collects the first run of digits and stops at the first non-digit after it, so
            ' "ab12c34" gives "12". A string with no digits passes "" to sInt.
            If Char.IsDigit(CChar(c)) Then sRet &= c Else If Not String.IsNullOrEmpty(sRet) Then Exit For
        Next
        Return mod_General.sInt(sRet)

    End Function

    Friend Shared Function PhoneNumber_Clean(s As String) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Return s.Replace("(", "").Replace(")", "").Replace("-", "").Replace("#", "").Replace(" ", "").Trim.Replace("+", "").Trim

    End Function
    Friend Shared Function PhoneNumber_Pretty(s As String) As String
        ' s must be non-null and already cleaned. Examples: 7 digits give "456-7890", and 10
        ' digits give "(123) 456-7890". "11234567890" keeps its leading 1 as the country code,
        ' giving "+1 (123) 456-7890".
        If s.Length = 7 Then
            Return s.Substring(0, 3) & "-" & s.Substring(3)
        ElseIf s.Length = 10 Then
            Return "(" & s.Substring(0, 3) & ") " & s.Substring(3, 3) & "-" & s.Substring(6)
        ElseIf s.Length > 10 Then
            'Handle Country Code By Stripping it off then adding it back...
            Dim sNum As String = s.Substring(s.Length - 10)
            Return "+" & s.Substring(0, s.Length - sNum.Length) & _
                " (" & sNum.Substring(0, 3) & ") " & sNum.Substring(3, 3) & "-" & sNum.Substring(6)
        Else
            Return s
        End If
    End Function
    ''' <summary>
    ''' Splits on "*" and keeps only the entries that sLong turns into non-zero values, so "5*0*7*"
    ''' yields 5 and 7.
    ''' </summary>
    Friend Shared Function Split__Ignore_Zero(data As String, v As String) As Long()
        Dim sDATA() As String = data.Split(New Char() {"*"c})
        Dim l As New List(Of Long)
        Dim sl As Long
        For Each s As String In sDATA
            sl = mod_General.sLong(s)
            If sl <> 0 Then l.Add(sl)
        Next
        Return l.ToArray
    End Function

    Friend Shared Function Split_Int__Ignore_Zero(data As String, v As String) As Integer()
        Dim sDATA() As String = data.Split(New Char() {"*"c})
        Dim l As New List(Of Integer)
        Dim sl As Integer
        For Each s As String In sDATA
            sl = mod_General.sInt(s)
            If sl <> 0 Then l.Add(sl)
        Next
        Return l.ToArray
    End Function

  
End Class
End Namespace
