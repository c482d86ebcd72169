' Sorts accounts into two list views, road clubs and plain accounts, and keeps road-club
' membership in the RoadClubs setting as "*name*" tokens. The constructor takes the caller's
' lists, Load fills them and the views from Acc.Accounts, and a click on either view moves the
' chosen name across. Each move updates the lists, the views and the saved setting together. The
' caller reads the final split from its own lists.
Namespace PRIRELOR.Master_Account.Royalties
Public Class frm_Royalty_Account_Selection
    Private Road_Club__List As List(Of String) = New List(Of String)
    Private Account__List As List(Of String) = New List(Of String)
    Private Location_IDs As List(Of Long) = New List(Of Long)

    ''' <summary>
    ''' Lists are reference types, so these fields point at the caller's own list objects. Load
    ''' clears and refills them, and each click changes them in place.
    ''' </summary>
    Public Sub New(ByRef rcList As List(Of String), ByRef acList As List(Of String), ByRef locIDList As List(Of Long))

        InitializeComponent()
        Road_Club__List = rcList
        Account__List = acList
        Location_IDs = locIDList
    End Sub

    Private Sub frm_Royalty_Account_Selection_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lvAccounts.Items.Clear()
        lvRoadClubs.Items.Clear()

        Account__List.Clear()
        Road_Club__List.Clear()

        Dim alreadyAdded As List(Of String) = New List(Of String)
        ' When no RoadClubs setting has been saved, every qualifying account goes to the road-club
        ' view instead of the account view.
        Dim allAccounts As Boolean = IsNothing(My.Settings.RoadClubs)

        For Each account In Acc.Accounts
            If Not (account.Account_Type = 1) Then
                If Not (String.IsNullOrEmpty(account.Account_Name.Trim)) Then
                    If Location_IDs.Contains(account.Loc_ID) Then
                        ' Names are compared in upper case, so "Alpha" and "ALPHA" appear only
                        ' once, and the first spelling met is the one shown.
                        If Not (alreadyAdded.Contains(account.Account_Name.ToUpper)) Then
                            alreadyAdded.Add(account.Account_Name.ToUpper)
                            If Not (allAccounts) Then
                                ' Membership is a substring test on the token. For example, the
                                ' setting "*Alpha**Beta*" contains "*Alpha*", so Alpha goes to
                                ' road clubs and Gamma goes to accounts.
                                If My.Settings.RoadClubs.Contains("*" & account.Account_Name & "*") Then

                                    If Not (Road_Club__List.Contains(account.Account_Name)) Then
                                        lvRoadClubs.Items.Add(account.Account_Name)
                                        Road_Club__List.Add(account.Account_Name)
                                    End If

                                Else
                                    If Not (Account__List.Contains(account.Account_Name)) Then
                                        lvAccounts.Items.Add(account.Account_Name)
                                        Account__List.Add(account.Account_Name)
                                    End If
                                End If

                            Else
                                If Not (Road_Club__List.Contains(account.Account_Name)) Then
                                    lvRoadClubs.Items.Add(account.Account_Name)
                                    Road_Club__List.Add(account.Account_Name)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' This runs on a single click. It moves the selected account into road clubs in both the views
    ''' and the lists, then appends its token to the setting and saves at once.
    ''' </summary>
    Private Sub lvAccounts_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvAccounts.MouseClick
        If (lvAccounts.SelectedItems.Count = 0) Then Exit Sub
        Dim acc_Name = lvAccounts.SelectedItems(0).Text
        lvRoadClubs.Items.Add(acc_Name)
        lvAccounts.SelectedItems(0).Remove()
        Road_Club__List.Add(acc_Name)
        Account__List.Remove(acc_Name)

        My.Settings.RoadClubs &= "*" & acc_Name & "*"
        My.Settings.Save()

    End Sub

    Private Sub lvRoadClubs_MouseDoubleClickk(sender As Object, e As MouseEventArgs) Handles lvRoadClubs.MouseClick
        If (lvRoadClubs.SelectedItems.Count = 0) Then Exit Sub
        Dim acc_name = lvRoadClubs.SelectedItems(0).Text
        lvAccounts.Items.Add(acc_name)
        lvRoadClubs.SelectedItems(0).Remove()
        Road_Club__List.Remove(acc_name)
        Account__List.Add(acc_name)

        If Not (IsNothing(My.Settings.RoadClubs)) Then
            ' Replace removes every copy of the token. For example, dropping "*Beta*" from
            ' "*Alpha**Beta*" leaves "*Alpha*".
            My.Settings.RoadClubs = My.Settings.RoadClubs.Replace("*" & acc_name & "*", "")
            My.Settings.Save()
        End If
    End Sub

    Private Sub lvAccounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAccounts.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Closing needs no extra save, because each click already updated the setting and the shared
    ''' lists.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
