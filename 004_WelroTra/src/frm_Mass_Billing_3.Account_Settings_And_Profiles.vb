' Manages billing accounts and pricing profiles on the mass billing form by sending add, update
' and remove requests through Send_Data__Phaseout and applying each reply in a matching result
' method. Each click handler disables its button while a request is pending, and the result method
' for that request enables it again. The form keeps shared state in My_Accounts, My_Profile_List,
' Selected_BAccount and Selected_PProfile, and the grids and text boxes are rebuilt from that
' state. Both account keys and profile call types are stored as strings where each entry ends in
' "*".
Imports WelroTra.Gen
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up an account by an exact match on its whole LocMA_ID string. An account built from
    ''' several checked keys, such as "A*B*", is found only by that same full string. Returns
    ''' Nothing when no account matches.
    ''' </summary>
    Private Function get_Account_Setting_By_LocMA_ID(ByVal LocMA_ID As String) As WelroTra.PRIRELOR.Billing.Billing_Account__Detail
        For Each i As WelroTra.PRIRELOR.Billing.Billing_Account__Detail In My_Accounts
            If i.LocMA_ID = LocMA_ID Then Return i
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the account already in My_Accounts that has this LocMA_ID. Otherwise it builds a new
    ''' account with empty notes, address and self-dispatch values, sends it with request 9080, and
    ''' returns that local object straight away without waiting for the reply.
    ''' </summary>
    Private Function get_Account_Setting__and_Create(ByVal LocMAID As String, ByVal LocMA_Title As String) As WelroTra.PRIRELOR.Billing.Billing_Account__Detail
        For Each i As WelroTra.PRIRELOR.Billing.Billing_Account__Detail In My_Accounts
            If i.LocMA_ID = LocMAID Then Return i
        Next

        Dim r As New WelroTra.PRIRELOR.Billing.Billing_Account__Detail

        r.ID = Get_Special_ID_NEW()
        r.Name = LocMA_Title
        r.LastBilled = Now
        r.Notes = ""
        r.Address = ""
        r.Self_Dispatch = ""
        r.LocMA_ID = LocMAID

        ' This is the same add request that buttAdd_Click sends, so any reply goes through the
        ' normal add-account reply path.
        IDSS.WCF_Engine.Send_Data__Phaseout(9080, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {r.Compile}, {Center_ID})

        Return r
    End Function



    Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click
        ' The button stays disabled until Account_Add__Result runs. The validation branch below
        ' has to re-enable it itself.
        buttAdd.Enabled = False

        If txtName.Text = "" Or txtAddress1.Text = "" Then
            MessageBox.Show("Please include something in the name and address fields.")
            buttAdd.Enabled = True
            Exit Sub
        End If

        Dim t As New WelroTra.PRIRELOR.Billing.Billing_Account__Detail

        t.ID = Get_Special_ID_NEW()
        t.Name = txtName.Text
        t.LastBilled = Now
        ' Removes backticks and angle brackets from the text and trims it. For example, "  <Main
        ' St>  " becomes "Main St".
        t.Notes = txtAccNotes.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        t.Address = txtAddress1.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim

        t.Self_Dispatch = cmbSetting_SelfDispatch.SelectedItem

        Dim s As String = ""
        ' Joins the second column of each checked key row, ending each value with "*". Checking
        ' keys 12 and 40 gives "12*40*". With nothing checked the result is an empty string.
        For c As Integer = 0 To lvKeys.CheckedItems.Count - 1
            s &= lvKeys.CheckedItems(c).SubItems(1).Text & "*"
        Next
        t.LocMA_ID = s

        IDSS.WCF_Engine.Send_Data__Phaseout(9080, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {t.Compile}, {Center_ID})

    End Sub

    ''' <summary>
    ''' Rebuilds the account from the serialized string in the reply. It then makes that account the
    ''' current selection and appends it to My_Accounts before refreshing, so the refreshed view
    ''' includes it. The add button is re-enabled whether the add succeeded or failed.
    ''' </summary>
    Private Sub Account_Add__Result(ByRef r As WelroTra.PRIRELOR.WCF_Engine.Request_Details)
        If r.Result_to_Boolean Then
            Dim a As New WelroTra.PRIRELOR.Billing.Billing_Account__Detail
            a.DeCompile(r.s(0).ToString)
            Selected_BAccount = a
            My_Accounts.Add(a)
            Refresh_All()
        Else
            MessageBox.Show("Account could not be added", "Add Account", MessageBoxButtons.OK)
        End If
        buttAdd.Enabled = True

    End Sub

    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click
        If IsNothing(Selected_BAccount) Then
            Exit Sub
        End If
        buttUpdate.Enabled = False

        Dim t As New WelroTra.PRIRELOR.Billing.Billing_Account__Detail
        t.DeCompile(Selected_BAccount.Compile)
        ' An account copy with a blank ID is treated as no selection.
        If t.ID = "" Then
            MessageBox.Show("Nothing Selected", "Update")
            Exit Sub
        End If
        t.Name = txtName.Text
        t.LastBilled = Now
        t.Notes = txtAccNotes.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        t.Address = txtAddress1.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        t.Billing_Pref = txtBillingPref.Text.Trim

        t.Self_Dispatch = cmbSetting_SelfDispatch.SelectedItem

        Dim s As String = ""
        For c As Integer = 0 To lvKeys.CheckedItems.Count - 1
            s &= lvKeys.CheckedItems(c).SubItems(1).Text & "*"
        Next
        t.LocMA_ID = s


        ' Unlike the add request, this update sends no Center_ID array.
        IDSS.WCF_Engine.Send_Data__Phaseout(9040, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {t.Compile})

    End Sub
    ''' <summary>
    ''' On success it overwrites the selected account in place with the string the server returned,
    ''' so the object in My_Accounts changes with it.
    ''' </summary>
    Private Sub Update_Account__Result(ByVal oResponce As Boolean, ByVal s As String)
        If oResponce Then
            Selected_BAccount.DeCompile(s)
            MessageBox.Show("Updated", "Update Account", MessageBoxButtons.OK)
            Refresh_All()
        Else
            MessageBox.Show("Could Not Update", "Update Account", MessageBoxButtons.OK)
        End If
        buttUpdate.Enabled = True
    End Sub

    Private Sub buttRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove.Click
        If IsNothing(Selected_BAccount) Then Exit Sub
        buttRemove.Enabled = False
        ' With YesNoCancel, any answer other than Yes restores the button and sends nothing. That
        ' includes No, Cancel and closing the dialog.
        If MessageBox.Show("Are you sure you want to remove this account?" & vbCrLf & vbCrLf & Selected_BAccount.Name, "Remove Account", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
            buttRemove.Enabled = True
            Exit Sub
        End If

        IDSS.WCF_Engine.Send_Data__Phaseout(9050, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {Selected_BAccount.ID})

    End Sub

    ''' <summary>
    ''' Clears the selection before Refresh_All so the refreshed screen no longer shows the removed
    ''' account.
    ''' </summary>
    Private Sub Remove_Account__Result(ByVal oResponce As Boolean)
        If oResponce Then
            My_Accounts.Remove(Selected_BAccount)
            Selected_BAccount = Nothing
            Refresh_All()
            MessageBox.Show("Account Removed", "Remove Account", MessageBoxButtons.OK)
        Else
            MessageBox.Show("Could Not Remove", "Remove Account", MessageBoxButtons.OK)
        End If
        buttRemove.Enabled = True
    End Sub

    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click
        Selected_BAccount = Nothing
        ' Only the boxes that are currently checked are visited. The note and address fields are
        ' cleared inside this loop.
        For Each l As ListViewItem In lvKeys.CheckedItems
            l.Checked = False
            txtAccNotes.Text = ""
            txtAddress1.Text = ""
        Next
    End Sub

    Private Sub buttP_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Add.Click
        If txtTitle.Text = "" Then
            Exit Sub
        End If
        ' "11" is refused because Refresh_Profiles never shows a profile with that title. A
        ' profile saved under it would not appear in the grid.
        If txtTitle.Text.Trim = "11" Then
            MessageBox.Show("You can not title a profile ""11"".  Please enter another.", "Add Profile", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim r As New WelroTra.PRIRELOR.Billing.Profile__Detail
        Dim s As String = ""

        r.Title = txtTitle.Text.Trim
        ' Val reads only the leading numeric part and gives 0 for text that has none. For example,
        ' "$12.50" becomes 12.5 and "abc" becomes 0.
        r.Rate = Val(txtRate.Text.Replace("$", "").Trim)


        ' Builds the call type string from the Selected grid in row order. Choosing Free and
        ' Charged gives "0*2*".
        For Each l As Janus.Windows.GridEX.GridEXRow In gxCats_Selected.GetRows
            s &= l.Cells("CallType").Text & "*"
        Next

        r.Call_Types = s

        ' The payload order is title, call types, then rate. Add_Profile_Result reads the reply
        ' strings back in that same order.
        IDSS.WCF_Engine.Send_Data__Phaseout(9030, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {r.Title, r.Call_Types, r.Rate}, {Center_ID})

    End Sub

    ''' <summary>
    ''' The new profile's number comes from r.Results. A value that reads as 0 is treated as a
    ''' failed add, and nothing is added to the list or the grid.
    ''' </summary>
    Private Sub Add_Profile_Result(ByRef r As WelroTra.PRIRELOR.WCF_Engine.Request_Details)
        Dim l As New WelroTra.PRIRELOR.Billing.Profile__Detail

        l.Title = r.s(0)
        l.Call_Types = r.s(1)
        l.Rate = sDecimal(r.s(2))
        l.AutoNum = sLong(r.Results)


        If l.AutoNum = 0 Then
            MessageBox.Show("Error Adding", "Add New")
            Exit Sub
        End If

        My_Profile_List.Add(l)

        ' Adds a single grid row instead of calling Refresh_Profiles. The ID and PID cells both
        ' hold the new AutoNum, and the selection and update code read the ID cell.
        Dim w As Janus.Windows.GridEX.GridEXRow = gxProfiles.AddItem

        w.BeginEdit()
        w.Cells("Profile").Value = l.Title
        w.Cells("Rate").Value = l.Rate.ToString("c")
        w.Cells("ID").Value = l.AutoNum
        w.Cells("PID").Value = l.AutoNum
        w.EndEdit()

        Set_Status(l.Title & " has been added")


    End Sub
    Private Sub Set_Status(ByVal s As String)
        ' The timestamp comes from Now, converted to text with the current culture's date format.
        lblStatus.Text = Now & " - " & s
    End Sub

    Private Sub buttP_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Update.Click
        If txtTitle.Text = "" Then Exit Sub
        If IsNothing(Selected_PProfile) Then Exit Sub

        Dim p As New WelroTra.PRIRELOR.Billing.Profile__Detail
        Dim s As String = ""

        ' p points to the selected profile object itself, not a copy. Title, rate and call types
        ' in My_Profile_List therefore change before the server replies.
        p = Selected_PProfile

        p.Title = txtTitle.Text.Trim
        ' CDec converts the rate with the $ sign removed. Unlike Val in the add path, it raises an
        ' exception on text it cannot convert, such as an empty box.
        p.Rate = CDec(txtRate.Text.Replace("$", "").Trim)

        For Each l As Janus.Windows.GridEX.GridEXRow In gxCats_Selected.GetRows
            s &= l.Cells("CallType").Text & "*"
        Next

        p.Call_Types = s

        ' The profile's AutoNum goes in the numeric array. Profile_Update reads it back as r.l(0)
        ' to find the profile to refresh.
        IDSS.WCF_Engine.Send_Data__Phaseout(9070, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, {p.Title, p.Call_Types, p.Rate}, {p.AutoNum})

        buttP_Update.Enabled = False
    End Sub

    Private Sub Profile_Update(ByRef r As WelroTra.PRIRELOR.WCF_Engine.Request_Details)
        ' The button is re-enabled first so that both the failure path and the success path leave
        ' it usable.
        buttP_Update.Enabled = True
        If Not r.Result_to_Boolean Then
            MessageBox.Show("Error Updating", "Update")
            Exit Sub
        End If

        Dim l As New WelroTra.PRIRELOR.Billing.Profile__Detail

        l.Title = r.s(0)
        l.Call_Types = r.s(1)
        l.Rate = sDecimal(r.s(2))
        l.AutoNum = r.l(0)

        ' This copies the confirmed values into the profile of that AutoNum, which need not be the
        ' one selected now, so My_Profile_List holds what the server returned.
        Dim p As WelroTra.PRIRELOR.Billing.Profile__Detail = My_Profile_List.Find(Function(x) x.AutoNum = l.AutoNum)
        If IsNothing(p) Then Exit Sub
        p.DeCompile(l.Compile)

        For Each w As Janus.Windows.GridEX.GridEXRow In gxProfiles.GetRows
            ' Matches grid rows by converting the ID cell text with CLng. Only the first matching
            ' row is updated.
            If CLng(w.Cells("ID").Text) = p.AutoNum Then
                w.BeginEdit()
                w.Cells("Profile").Value = l.Title
                w.Cells("Rate").Value = l.Rate.ToString("c")
                w.Cells("ID").Value = p.AutoNum
                w.EndEdit()
                Exit For
            End If
        Next

        MessageBox.Show("Updated", "Update")
        Set_Status(p.Title & " has been updated")

    End Sub

    Private Sub buttP_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Remove.Click
        If IsNothing(Selected_PProfile) Then Exit Sub
        buttP_Remove.Enabled = False
        ' The profile is held in Removing_PProfile so the reply acts on the profile chosen at
        ' click time, even if the selection changes before the reply arrives.
        Removing_PProfile = Selected_PProfile

        ' The string array argument is left out. Only the AutoNum is sent.
        IDSS.WCF_Engine.Send_Data__Phaseout(9060, 0, IDSS.WCF_Engine.Sections.Accounting, Me.my_page_id, , {Selected_PProfile.AutoNum})

    End Sub
    Private Removing_PProfile As WelroTra.PRIRELOR.Billing.Profile__Detail

    ''' <summary>
    ''' On success it deletes the first grid row whose ID equals the removed profile's AutoNum.
    ''' </summary>
    Private Sub Profile_Delete(ByVal oResult As Boolean)
        buttP_Remove.Enabled = True
        If Not oResult Then
            MessageBox.Show("Error Removing", "Remove")
            Exit Sub
        End If

        ' A blank title hides the profile removed, because Refresh_Profiles skips empty titles. The
        ' object stays in My_Profile_List.
        Removing_PProfile.Title = ""

        For Each l As Janus.Windows.GridEX.GridEXRow In gxProfiles.GetRows
            If CLng(l.Cells("ID").Text) = Removing_PProfile.AutoNum Then l.Delete() : Exit For
        Next
    End Sub

    Private Sub gxProfiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gxProfiles.SelectionChanged
        ' When the selection is cleared, the current profile and the fields are left as they were.
        If gxProfiles.SelectedItems.Count = 0 Then Exit Sub

        ' Finds the profile by the AutoNum stored in the row's ID cell. If no profile in
        ' My_Profile_List matches, Selected_PProfile is not changed.
        Dim vID As Long = CLng(gxProfiles.SelectedItems(0).GetRow.Cells("ID").Text)

        For Each l As WelroTra.PRIRELOR.Billing.Profile__Detail In My_Profile_List
            If l.AutoNum = vID Then
                Selected_PProfile = l
                Show_Profile()
                Exit Sub
            End If
        Next


    End Sub

    ''' <summary>
    ''' Fills the title and rate boxes and then rebuilds both call type grids. With no profile
    ''' selected, everything is blanked and all call types go back to the available list.
    ''' </summary>
    Private Sub Show_Profile()
        If IsNothing(Selected_PProfile) Then
            txtTitle.Text = ""
            txtRate.Text = ""
        Else
            txtTitle.Text = Selected_PProfile.Title
            txtRate.Text = Selected_PProfile.Rate
        End If


        Show_Profile__SetCats()


    End Sub
    Private Sub Show_Profile__SetCats()
        Dim s As String = ""

        If Not IsNothing(Selected_PProfile) Then s = "*" & Selected_PProfile.Call_Types 'e.g. *1*3*4*



        ' Both grids are emptied before they are filled, so each call type shows up in exactly one
        ' of them.
        gxCats_Avail.ClearItems()
        gxCats_Selected.ClearItems()

        ' Each code is tested with "*" on both sides. For example, a Call_Types value of "18*"
        ' becomes "*18*", which matches "*18*" but not "*1*" or "*8*". The leading "*" added above
        ' is what lets the first code in the list match.
        Setup_Screen__Add_Call_Type(0, "Free", IIf(s.Contains("*0*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(1, "Discounted", IIf(s.Contains("*1*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(2, "Charged", IIf(s.Contains("*2*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(3, "Self Dispatched", IIf(s.Contains("*3*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(4, "Input", IIf(s.Contains("*4*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(5, "Messages", IIf(s.Contains("*5*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(6, "ETA Request", IIf(s.Contains("*6*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(7, "Cancellation", IIf(s.Contains("*7*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(8, "EDU", IIf(s.Contains("*8*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(18, "Nav", IIf(s.Contains("*18*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(20, "RS Complete", IIf(s.Contains("*20*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(21, "RS Cancel", IIf(s.Contains("*21*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(22, "RS GOA", IIf(s.Contains("*22*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(23, "RS Void", IIf(s.Contains("*23*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(24, "RS Quote - ETA", IIf(s.Contains("*24*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(25, "RS Quote - ETA Or Price", IIf(s.Contains("*25*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(26, "RS Quote - Price", IIf(s.Contains("*26*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(27, "RS Quote - No Tech/LS Avail", IIf(s.Contains("*27*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(28, "RS Quote - Not Serviceale", IIf(s.Contains("*28*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(29, "RS Quote - No Coverage", IIf(s.Contains("*29*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(30, "RS Quote - Disconnected", IIf(s.Contains("*30*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(31, "RS Quote - Other", IIf(s.Contains("*31*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(32, "RS Quote - With Callback", IIf(s.Contains("*32*"), gxCats_Selected, gxCats_Avail))


        Setup_Screen__Add_Call_Type(50, "LS Complete", IIf(s.Contains("*50*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(51, "LS Cancel", IIf(s.Contains("*51*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(52, "LS GOA", IIf(s.Contains("*52*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(53, "LS Void", IIf(s.Contains("*53*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(54, "LS Quote - ETA", IIf(s.Contains("*54*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(55, "LS Quote - ETA Or Price", IIf(s.Contains("*55*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(56, "LS Quote - Price", IIf(s.Contains("*56*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(57, "LS Quote - No Tech/LS Avail", IIf(s.Contains("*57*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(58, "LS Quote - Not Serviceale", IIf(s.Contains("*58*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(59, "LS Quote - No Coverage", IIf(s.Contains("*59*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(60, "LS Quote - Disconnected", IIf(s.Contains("*60*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(61, "LS Quote - Other", IIf(s.Contains("*61*"), gxCats_Selected, gxCats_Avail))


    End Sub


    ''' <summary>
    ''' Rebuilds the profile grid from My_Profile_List. Profiles titled "11" or with an empty title
    ''' are skipped, and blank titles are how removed profiles are hidden.
    ''' </summary>
    Private Sub Refresh_Profiles()
        gxProfiles.ClearItems()
        For Each t As WelroTra.PRIRELOR.Billing.Profile__Detail In My_Profile_List
            If t.Title <> "11" AndAlso t.Title <> "" Then
                Dim r As Janus.Windows.GridEX.GridEXRow = gxProfiles.AddItem

                r.BeginEdit()
                r.Cells("Profile").Value = t.Title
                ' Rate is shown as currency text in the current culture, for example 12.5 as
                ' "$12.50" under en-US.
                r.Cells("Rate").Value = t.Rate.ToString("c")
                r.Cells("ID").Value = t.AutoNum
                r.Cells("PID").Value = t.AutoNum
                r.EndEdit()

            End If
        Next
    End Sub

    Private Sub gxProfiles_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)

    End Sub


    ''' <summary>
    ''' Setting the selection to Nothing makes Show_Profile clear the fields and move every call
    ''' type into the available grid.
    ''' </summary>
    Private Sub buttP_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Clear.Click
        Selected_PProfile = Nothing
        Show_Profile()

    End Sub

    Private Sub gxSProfiles_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSProfiles.FormattingRow

    End Sub
End Class
