' Turns an access level number into its title, with fixed texts for zero and for levels not in the
' table.
Namespace PRIRELOR.Access
    Partial Public Class Mgr_Access
        Public Shared Function get_Basic_Access_Title(ByVal iWhcih As Integer) As String
            If iWhcih = 0 Then Return "No Access/Assigned Only"
            ' The scan starts at 1, so index 0 of Access_Lvls is never checked.
            For X As Integer = 1 To Access_Lvls.GetUpperBound(0)
                If sInt(Access_Lvls(X).ID) = iWhcih Then Return Access_Lvls(X).Title
            Next
            Return "Unknown"

        End Function


    End Class
End Namespace
