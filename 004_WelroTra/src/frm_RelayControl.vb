''' <summary>
''' Lets the user split the locations in the shared Locs.Location array between two relay lists and
''' send that split to the server. Refresh_Screen rebuilds both lists from each location's
''' Target_SMTP_Server. A mouse-up on a list item flips that location's value and then rebuilds the
''' lists. The changes stay in Locs.Location until Update sends them through TCP_Con.
''' </summary>
Public Class frm_RelayControl

    Private Sub frm_RelayControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click
        Refresh_Screen()


    End Sub
    ''' <summary>
    ''' Walks the entries from index 1 upward, so element 0 is never shown; a value of 0 goes to
    ''' list A and any other value goes to list B.
    ''' </summary>
    Private Sub Refresh_Screen()
        Dim I As Integer
        lvRelayA.Items.Clear()
        lvRelayB.Items.Clear()
        For I = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(I).Target_SMTP_Server = 0 Then
                lvRelayA.Items.Add(Locs.Location(I).Loc_Name)
            Else
                lvRelayB.Items.Add(Locs.Location(I).Loc_Name)
            End If
        Next
    End Sub

    Private Sub lvRelayA_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvRelayA.MouseUp
        Dim I As Integer
        If lvRelayA.SelectedItems.Count = 0 Then Exit Sub
        For I = 1 To Locs.Location.GetUpperBound(0)
            ' Matches by name, so only the first location with that name is changed.
            If Locs.Location(I).Loc_Name = lvRelayA.SelectedItem Then
                Locs.Location(I).Target_SMTP_Server = 1
                Refresh_Screen()
                Exit Sub
            End If
        Next
    End Sub
    Private Sub lvRelayB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvRelayB.MouseUp
        Dim I As Integer
        If lvRelayB.SelectedItems.Count = 0 Then Exit Sub
        For I = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(I).Loc_Name = lvRelayB.SelectedItem Then
                Locs.Location(I).Target_SMTP_Server = 0
                Refresh_Screen()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click
        Dim I As Integer
        Dim S As String
        S = ""
        For I = 1 To Locs.Location.GetUpperBound(0)
            ' For locations North (0) and South (1) this builds North<0<South<1<, which is sent as
            ' 12103North<0<South<1<.
            S = S & Locs.Location(I).Loc_Name & "<" & Locs.Location(I).Target_SMTP_Server & "<"
        Next
        TCP_Con.Send_Data("12103" & S)
        MsgBox("Update Sent")
    End Sub

    Private Sub lvRelayA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvRelayA.SelectedIndexChanged

    End Sub
End Class
