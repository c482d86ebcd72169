Partial Public Class frm_CallScreen_New
    Inherits Form

    ''' <summary>
    ''' Builds a pop-up menu of tech contacts for the selected board entry, grouped by responder
    ''' tag.
    ''' </summary>
    Private Sub buttContactTech_MouseDown(sender As Object, e As MouseEventArgs) Handles buttContactTech.MouseDown
        ' Nothing is shown unless a location is selected and the selected board entry has a
        ' contact list. Selected_Live_BB must be a valid index into Live_BB.
        If Not IsNothing(Selected_Location) AndAlso Live_BB(Selected_Live_BB).LiveText(4) <> "" Then
            Dim cmContacts As New ContextMenu
            ' LiveText(4) is read as pairs split on "*": an ID at each even index and its
            ' responder tag at the next index, so x always steps by 2 and sList(x + 1) is the tag
            ' for sList(x).
            Dim sList() As String = Live_BB(Selected_Live_BB).LiveText(4).Split("*")
            Dim x As Integer
            Dim y As Integer
            Dim s As String
            Dim newmenu As MenuItem
            Dim bFirst As Boolean

            'Primary Tech Contacts
            s = "(P-T)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    ' The scan starts at index 1, so a record at index 0 of Personnel_OLD_LIST is
                    ' never matched.
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' Tech groups leave out anyone whose job title is Locksmith. The
                            ' "(Prim)" and "(Sec)" groups further down have no job-title test, so
                            ' locksmiths do appear there.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then
                                ' The heading is added only when the first contact of the group is
                                ' found, so a group with no contacts adds neither a heading nor a
                                ' separator.
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Tech Contacts")
                                    bFirst = True
                                End If
                                ' Each person becomes a submenu titled with name and ID. Only the
                                ' contact numbers that are filled in are added, followed by a
                                ' message entry.
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                ' Once a match is added the scan does not stop, so a second record
                                ' with the same ID would also be listed in this group.
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                ' Clearing the ID marks this pair as placed, so every later group
                                ' skips it at the "<> """ test without scanning Personnel_OLD_LIST
                                ' again.
                                sList(x) = ""
                            Else
                                ' The first record whose ID matches decides the pair; if its tag
                                ' or job title does not fit this group, the scan stops rather than
                                ' looking for another record with the same ID.
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            ' A separator follows each group that was shown, including the last one, so a
            ' non-empty menu always ends with "-".
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Tech Contacts
            s = "(S-T)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Tech Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Primary Contacts
            s = "(Prim)" 'Responder Type Client Location
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If sList(x + 1) = s Then 'look for type Client Location
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Contacts
            s = "(Sec)" 'Responder Type others
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If sList(x + 1) = s Then 'look for others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Last Resort Contacts
            s = "(LCR)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Locksmith AndAlso sList(x + 1) = s Then 'look for type others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Last Resort Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst = True Then cmContacts.MenuItems.Add("-")

            ' The menu opens at the mouse position, relative to the button that was pressed.
            cmContacts.Show(sender, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Builds a pop-up menu of locksmith contacts for the selected board entry, grouped by
    ''' responder tag.
    ''' </summary>
    Private Sub buttContactLocksmith_MouseDown(sender As Object, e As MouseEventArgs) Handles buttContactLocksmith.MouseDown
        If Not IsNothing(Selected_Location) AndAlso Live_BB(Selected_Live_BB).LiveText(4) <> "" Then
            Dim cmContacts As New ContextMenu
            Dim sList() As String = Live_BB(Selected_Live_BB).LiveText(4).Split("*")
            Dim x As Integer
            Dim y As Integer
            Dim s As String
            Dim newmenu As MenuItem
            Dim bFirst As Boolean

            'Primary Locksmith Contacts
            s = "(P-LS)" 'Responder Type Primary Locksmith
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' This mirrors the tech menu with the filter reversed: anyone whose
                            ' job title is Tech is left out of the locksmith groups.
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Locksmith Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Locksmith Contacts
            s = "(S-LS)" 'Responder Type Secondary Locksmith
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Locksmith Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Primary Contacts
            s = "(Prim)" 'Responder Type Client Location
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            ' As in the tech menu, client-location contacts are listed whatever
                            ' their job title.
                            If sList(x + 1) = s Then 'look for type Client Location
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Primary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Secondary Contacts
            s = "(Sec)" 'Responder Type others
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If sList(x + 1) = s Then 'look for others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Secondary Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst Then cmContacts.MenuItems.Add("-")
            'Last Resort Contacts
            s = "(LCR)"
            bFirst = False
            x = 0
            Do Until x > sList.GetUpperBound(0)
                If sList(x) <> "" Then
                    For y = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(y).ID = sList(x) Then
                            If Personnel_OLD_LIST(y).JobTitle <> Per.mod_Per.Job_Titles.Tech AndAlso sList(x + 1) = s Then 'look for type others
                                If Not bFirst Then
                                    cmContacts.MenuItems.Add("Last Resort Contacts")
                                    bFirst = True
                                End If
                                newmenu = New MenuItem(Personnel_OLD_LIST(y).Per_Name & " (" & Personnel_OLD_LIST(y).ID & ")")
                                If Personnel_OLD_LIST(y).Contact_Work <> "" Then newmenu.MenuItems.Add("Work: " & Personnel_OLD_LIST(y).Contact_Work)
                                If Personnel_OLD_LIST(y).Contact_Per <> "" Then newmenu.MenuItems.Add("Per: " & Personnel_OLD_LIST(y).Contact_Per)
                                If Personnel_OLD_LIST(y).Contact_Home <> "" Then newmenu.MenuItems.Add("Home: " & Personnel_OLD_LIST(y).Contact_Home)
                                newmenu.MenuItems.Add("*Message " & Personnel_OLD_LIST(y).ID & "*", AddressOf Contact_Message)
                                cmContacts.MenuItems.Add(newmenu)
                                sList(x) = ""
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                x += 2
            Loop
            If bFirst = True Then cmContacts.MenuItems.Add("-")

            cmContacts.Show(sender, e.Location)
        End If
    End Sub
    Private Sub txtCarYear_TextChanged(sender As Object, e As EventArgs)
        ' The refresh runs only while the user is typing in the box, so text set by code while the
        ' box has no focus does not trigger it. It fires when the length is exactly 4: typing
        ' "2015" refreshes at the fourth digit, "201" does nothing, and a fifth digit does not
        ' refresh again.
        If txtCarYear.Focused AndAlso txtCarYear.Text.Length = 4 Then
            Check_Model_Selection()
            Refresh__Screen()
        End If
    End Sub
    ''' <summary>
    ''' Counts active calls at the selected location that are not yet on site and are not locksmith
    ''' calls. Selected_Location must be set before calling, because its Loc_ID is read on every
    ''' pass.
    ''' </summary>
    Private Function Other__Get_CallCount() As Integer
        Dim i As Integer
        For Each objCall As IDSS.Calls.Call__Detail In IDSS.Calls.Mgr.Active_Call__List()
            If Not objCall.Status = Pulsar_Call_Screen.Call_Status.On_Site AndAlso objCall.Loc_ID = Selected_Location.Loc_ID Then
                If objCall.is_Locksmith() = False Then
                    i += 1
                End If
            End If
        Next
        Return i
    End Function
    Private Sub buttPhoneLookupA_Click(sender As Object, e As EventArgs) Handles buttPhoneLookupA.Click
        Lookup_PhoneNumber()
    End Sub
    ''' <summary>
    ''' Opens a reverse phone search for the callback number in the built-in browser tab.
    ''' </summary>
    Private Sub Lookup_PhoneNumber()
        Try
            Navigate_To_This("http://www.whitepages.com/5116/search/ReversePhone?phone=" + txtCallBack.Text)
            ' The caption changes only if Navigate_To_This returns without throwing. Any exception
            ' is dropped and the caption keeps its previous text.
            tpBrowser.Text = "Web - Loading"
        Catch ex As Exception
        End Try
    End Sub
End Class
