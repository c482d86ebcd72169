Imports WelroTra.PRIRELOR.Ecomm
Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR
''' <summary>
''' Pricing profiles kept in memory after they were fetched or saved, so the call screen can price
''' a job without asking the server again. A kept profile counts for Keep_Minutes
''' (Pricing_Profile__Detail.Temp_ExpireTime), then it is fetched anew.
''' </summary>
Public Class Temp_Storage
    Private Const Keep_Minutes As Integer = 60
    Private Shared ReadOnly Profiles As New List(Of Pricing_Profile__Detail)

    ''' <summary>Keeps this profile, in place of any kept one with the same ID.</summary>
    Public Shared Sub update_Profile(pp As Pricing_Profile__Detail)
        If IsNothing(pp) Then Exit Sub
        SyncLock Profiles
            Profiles.RemoveAll(Function(x) x.ID = pp.ID)
            pp.Temp_ExpireTime = Now.AddMinutes(Keep_Minutes)
            Profiles.Add(pp)
        End SyncLock
    End Sub

    ''' <summary>The kept profile with this ID, or Nothing when none is kept or it has expired.</summary>
    Public Shared Function get_Profile(id As Long) As Pricing_Profile__Detail
        SyncLock Profiles
            Dim pp = Profiles.FirstOrDefault(Function(x) x.ID = id)
            If IsNothing(pp) Then Return Nothing
            If pp.Temp_ExpireTime < Now Then
                Profiles.Remove(pp)
                Return Nothing
            End If
            Return pp
        End SyncLock
    End Function

    ''' <summary>Puts the edited group into the profile's group list (by group ID), or adds it.</summary>
    Public Shared Sub update_Profile2(groups As List(Of Pricing__Match_Groups_v3), group As Pricing__Match_Groups_v3)
        If IsNothing(groups) OrElse IsNothing(group) OrElse IsNothing(group.Group) Then Exit Sub
        Dim i As Integer = groups.FindIndex(Function(g) g.Group.ID = group.Group.ID)
        If i >= 0 Then
            groups(i) = group
        Else
            groups.Add(group)
        End If
    End Sub
End Class
End Namespace
