' Turns a Long into letters by mapping each decimal digit of its text form to one fixed letter,
' through a single stateless shared function.
Namespace PRIRELOR.Encryption
Public Class SuperSimple_Encryption


    Friend Shared Function SuperSimple(mA_ID As Long) As String
        Dim final = ""
        Dim s = mA_ID.ToString

        ' Each digit maps to one letter, in order; for example, 120 gives "TXO".
        For x = 0 To s.Length - 1
            Select Case s(x)
                Case "1"c : final = final & "T"
                Case "2"c : final = final & "X"
                Case "3"c : final = final & "Y"
                Case "4"c : final = final & "A"
                Case "5"c : final = final & "U"
                Case "6"c : final = final & "B"
                Case "7"c : final = final & "E"
                Case "8"c : final = final & "R"
                Case "9"c : final = final & "P"
                Case "0"c : final = final & "O"
                ' Only the leading minus of a negative value reaches here and is dropped, so -45
                ' and 45 both give "AU".
                Case Else
            End Select
        Next

        ' This is never empty, since zero gives "O".
        Return final
    End Function

End Class
End Namespace
