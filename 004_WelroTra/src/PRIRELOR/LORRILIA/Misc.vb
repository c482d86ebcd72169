' Expands a short model year in place: one digit gets "200" prefixed, and two digits become 19xx
' when above next year's last two digits, otherwise 20xx.
Namespace PRIRELOR.LORRILIA
Public Class Misc

    Public Shared Sub Car_Year(ByRef s As String)
        If String.IsNullOrEmpty(s) = False Then
            If (s.Trim.Length = 2) AndAlso sInt(s.Trim) > 0 Then
                If sInt(s.Trim) > sInt((Now.Year + 1).ToString.Substring(2)) Then
                    s = "19" & s.Trim
                Else
                    s = "20" & s.Trim
                End If
            ElseIf s.Trim.Length = 1 Then
                s = "200" & s.Trim
            End If
        End If
    End Sub

End Class
End Namespace
