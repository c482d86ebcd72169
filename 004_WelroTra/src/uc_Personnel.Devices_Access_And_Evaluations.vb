' Handlers for the personnel screen: building a BCC email from the checked people, loading the
' chosen person, assigning devices from a context menu, and setting or clearing a dispatch center.
' It also lays out an hourly login and call log, edits extra info and evaluations as '<'-delimited
' strings, and exports a mass-email list. lvPersonnel_SelectedIndexChanged sets Selected_Per,
' which the device, center and save handlers read. buttCenter_Click disables the list and the
' button after sending, and the Personnel_Action_Update_* callbacks turn them back on. Each CutIt
' call takes the next '<'-delimited field off the front of the string, which the parse loops rely
' on to finish.
Imports WelroTra.PRIRELOR

Imports Newtonsoft.Json
Imports Janus.Data

Imports Newtonsoft.Json.Linq
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab
Imports Microsoft.VisualBasic.FileIO


Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    Private Sub buttEmailer_Click(sender As Object, e As EventArgs) Handles buttEmailer.Click
        If lvPersonnel.CheckedItems.Count = 0 Then
            Exit Sub
        End If
        Dim lvCItem As ListViewItem
        Dim [CInt] As Integer
        Dim EmailList As String = ""
        Dim NotSet As String = ""

        ' Each checked row is matched to Personnel_OLD_LIST by both its name text and its ID
        ' column, so two people with the same name stay apart.
        For Each lvCItem In lvPersonnel.CheckedItems
            Dim emStr As String = ""
            ' Slot 0 of Personnel_OLD_LIST is never searched. When nothing matches, the loop
            ' leaves [CInt] at upper bound + 1, which the next line tests to skip that row.
            For [CInt] = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If lvCItem.Text = Personnel_OLD_LIST([CInt]).Per_Name And lvCItem.SubItems(1).Text = Personnel_OLD_LIST([CInt]).ID Then Exit For
            Next [CInt]
            If [CInt] > Personnel_OLD_LIST.GetUpperBound(0) Then Continue For

            If Personnel_OLD_LIST([CInt]).Contact_Email.IndexOf("@") > -1 And Personnel_OLD_LIST([CInt]).Contact_Email.IndexOf(".") > -1 Then
                emStr &= Personnel_OLD_LIST([CInt]).Per_Name & "<" & Personnel_OLD_LIST([CInt]).Contact_Email.Trim & ">,"
            End If

            If Personnel_OLD_LIST([CInt]).OutBound(1).IndexOf("@") > -1 And Personnel_OLD_LIST([CInt]).OutBound(1).IndexOf(".") > -1 Then
                emStr &= Personnel_OLD_LIST([CInt]).Per_Name & "<" & Personnel_OLD_LIST([CInt]).OutBound(1).Trim & ">,"
            End If

            If Personnel_OLD_LIST([CInt]).OutBound(2).IndexOf("@") > -1 And Personnel_OLD_LIST([CInt]).OutBound(2).IndexOf(".") > -1 Then
                emStr &= Personnel_OLD_LIST([CInt]).Per_Name & "<" & Personnel_OLD_LIST([CInt]).OutBound(2).Trim & ">,"
            End If

            If Personnel_OLD_LIST([CInt]).OutBound(3).IndexOf("@") > -1 And Personnel_OLD_LIST([CInt]).OutBound(3).IndexOf(".") > -1 Then
                emStr &= Personnel_OLD_LIST([CInt]).Per_Name & "<" & Personnel_OLD_LIST([CInt]).OutBound(3).Trim & ">,"
            End If

            If Personnel_OLD_LIST([CInt]).OutBound(4).IndexOf("@") > -1 And Personnel_OLD_LIST([CInt]).OutBound(4).IndexOf(".") > -1 Then
                emStr &= Personnel_OLD_LIST([CInt]).Per_Name & "<" & Personnel_OLD_LIST([CInt]).OutBound(4).Trim & ">,"
            End If

            ' People with none of the five addresses usable are listed in one warning instead of
            ' being added.
            If emStr = "" Then
                NotSet &= Personnel_OLD_LIST([CInt]).Per_Name & vbCrLf
            Else
                EmailList &= emStr
            End If
        Next

        ' Drops the trailing comma left by the last "Name<addr>," entry.
        If EmailList <> "" Then EmailList = EmailList.Substring(0, EmailList.Length - 1)
        EmailList = EmailList.Replace(ControlChars.Quote, "")
        EmailList = EmailList.Replace("'", "")

        If NotSet <> "" Then
            MessageBox.Show("The following people do not have an email address set in the system." & vbCrLf & vbCrLf & NotSet, "Email", MessageBoxButtons.OK)
        End If
        ' The emailer still opens when no address qualified, with an empty bcc list. A False
        ' return means it could not be started.
        If Not Gen.Gen.OpenEmail("?bcc=" & EmailList, "", "") Then
            MessageBox.Show("Could not open your default emailer.", "Send Email", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub lvPersonnel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPersonnel.SelectedIndexChanged

        If lvPersonnel.SelectedItems.Count = 0 Then Exit Sub
        ' Falls back to change-current mode when neither radio button is set, so selecting someone
        ' is treated as an edit.
        If Not rbAddNew.Checked And Not rbChangeCurrent.Checked Then rbChangeCurrent.Checked = True

        ' The person is looked up by the ID column (SubItems(1)), not by the displayed name. If no
        ' match comes back, the screen keeps showing the previous person.
        Selected_Per = Personnel.Mgr.Get_Per(lvPersonnel.SelectedItems(0).SubItems(1).Text)

        If IsNothing(Selected_Per) Then Exit Sub

        ' Profile and access controls stay disabled while a single existing person is shown.
        cmbAC_Cat.Enabled = False
        cmbProfiles.Enabled = False
        buttApplytoall.Enabled = False
        buttDisplay_Access.Enabled = False

        ID_Update = ""
        tcMain.SelectTab("tpDetail")

        Fill_Screen(0)
        uc_Access.New_User_Selected(Selected_MA, Selected_Per)
        uc_SkillSets.New_User_Selected(Selected_MA, Selected_Per)

        ' The skill-set screen is filled at once only when its tab is visible. Otherwise it just
        ' learns of the new user.
        Dim TheTab As String = tbPersonnel.SelectedTab.Name
        Select Case TheTab
            Case "tpSkillSets"
                uc_SkillSets.Fill_Screen()
        End Select

    End Sub


    ''' <summary>
    ''' Finds tpSkillSets among tbPersonnel's controls, then the control keyed "ucSkillSets" inside
    ''' it. It returns that control as a ucGroups. If the key is absent, IndexOfKey gives -1 and the
    ''' indexing fails.
    ''' </summary>
    Private Function ReturnGroups() As ucGroups

        Dim MAIN_TABS As Control.ControlCollection = tbPersonnel.Controls
        Dim TMP_ndx As Integer = MAIN_TABS.IndexOf(tpSkillSets)
        Dim INNER_TABS As Control.ControlCollection = MAIN_TABS(TMP_ndx).Controls
        Dim new_ndx As Integer = INNER_TABS.IndexOfKey("ucSkillSets")

        Return INNER_TABS(new_ndx)


    End Function

    Private Sub txtHouseFilter_TextChanged(sender As Object, e As EventArgs) Handles txtHouseFilter.TextChanged
        ' Refilters on every keystroke, unlike the email filter, which waits for Enter.
        Refresh_Personnel_List()
    End Sub

    'Used
    Private Sub lvDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDevices.SelectedIndexChanged
        ' Keeping the remove button enabled only while a row is selected is what lets
        ' buttRemoveDevice_Click read SelectedItems(0) without a check.
        If lvDevices.SelectedItems.Count = 0 Then
            buttRemoveDevice.Enabled = False
        Else
            buttRemoveDevice.Enabled = True
        End If
    End Sub

    'Used
    Private Sub buttAddDevice_Click(sender As Object, e As EventArgs) Handles buttAddDevice.Click

        If IsNothing(Selected_Per) Then Exit Sub

        Dim theMenu As New System.Windows.Forms.ContextMenu
        theMenu.MenuItems.Add("Primary Devices")
        theMenu.MenuItems.Add("-")
        Dim tInt As Integer
        Dim Found As Boolean = False
        ' Slot 0 of Devices is skipped. Devices with ID 0 or not active never appear.
        For tInt = 1 To Devices.GetUpperBound(0)
            If Devices(tInt).ID = 0 OrElse Not Devices(tInt).Device_Active Then Continue For
            If Devices(tInt).DFunction <> "Primary" Then Continue For
            ' A device is offered only if the person's Location string holds its Loc_ID as "000.0"
            ' followed by "*". For example, Loc_ID 12 must appear as "012.0*".
            If Selected_Per.Location.IndexOf(Format(Devices(tInt).Loc_ID, "000.0") & "*") = -1 Then Continue For
            ' The menu text starts with the Devices array index. Device_Add reads it back with
            ' Val, so that prefix must stay first.
            theMenu.MenuItems.Add(CStr(tInt) & ": " & Devices(tInt).Model & "    " & Devices(tInt).CellNumber & "    " & Devices(tInt).Email, New EventHandler(AddressOf Device_Add))
            Found = True
        Next tInt
        ' The header and placeholder items have no click handler, so choosing them does nothing.
        If Found = False Then theMenu.MenuItems.Add("NONE FOUND")

        theMenu.MenuItems.Add(" ")
        theMenu.MenuItems.Add("Backup Devices")
        theMenu.MenuItems.Add("-")
        Found = False
        For tInt = 1 To Devices.GetUpperBound(0)
            If Devices(tInt).ID = 0 OrElse Not Devices(tInt).Device_Active Then Continue For
            If Devices(tInt).DFunction <> "Backup" Then Continue For
            If Selected_Per.Location.IndexOf(Format(Devices(tInt).Loc_ID, "000.0") & "*") = -1 Then Continue For
            theMenu.MenuItems.Add(CStr(tInt) & ": " & Devices(tInt).Model & "    " & Devices(tInt).CellNumber & "    " & Devices(tInt).Email, New EventHandler(AddressOf Device_Add))
            Found = True
        Next tInt
        If Found = False Then theMenu.MenuItems.Add("NONE FOUND")

        ' Opens the menu at the centre of the button.
        theMenu.Show(buttAddDevice, New Point(buttAddDevice.Width / 2, buttAddDevice.Height / 2))
    End Sub

    'Used
    Private Sub Device_Add(sender As Object, e As EventArgs)
        Dim DID As Integer
        ' Val reads the leading number from text such as "7: Model ...", giving 7. Text without
        ' leading digits gives 0, which is rejected below.
        DID = Val(DirectCast(sender, System.Windows.Forms.MenuItem).Text)

        If DID = 0 Then Exit Sub

        Dim Cnt As ListViewItem
        ' A device is unique per person. The duplicate test compares the first column, which holds
        ' the Devices index.
        For Each Cnt In lvDevices.Items
            If Val(Cnt.Text) = DID Then
                MsgBox("Device already added to this employee", vbOKOnly, "Add Device")
                Exit Sub
            End If
        Next Cnt

        ' Row columns are index, model, cell number and email, the same order the menu text shows.
        Cnt = New ListViewItem(CStr(DID))
        Cnt.SubItems.Add(Devices(DID).Model)
        Cnt.SubItems.Add(Devices(DID).CellNumber)
        Cnt.SubItems.Add(Devices(DID).Email)
        lvDevices.Items.Add(Cnt)
    End Sub


    Private Sub buttRemoveDevice_Click(sender As Object, e As EventArgs) Handles buttRemoveDevice.Click
        lvDevices.Items.Remove(lvDevices.SelectedItems(0))
    End Sub

    'Used
    Public Sub Personnel_Action_Update_Center(ByVal iPer As Integer)
        ' The centre is saved; the list and the button are free again.
        lvPersonnel.Enabled = True
        buttCenter.Enabled = True
    End Sub
    'Used
    Public Sub Personnel_Action_Update_Failed()
        ' Called when a center update is reported as failed, so the center button can be used
        ' again.
        buttCenter.Enabled = True
    End Sub
    'Used
    Public Sub Personnel_Action_Log_Arrived(ByVal sData As String)
        ' An empty reply re-enables refresh and shows a single placeholder row instead of a
        ' timeline.
        If sData = "" Then
            act_buttRefreshAct.Enabled = True

            lvLoggedAct.Items.Clear()
            lvLoggedAct.Items.Add("No Data Found")
            Exit Sub
        End If

        Dim VerInd(0) As Date
        Dim OutVerInd(0) As Date
        Dim Calls(23) As Integer
        Dim tInt As Integer

        ' The first 24 fields are call counts for hours 0 through 23, in order.
        For tInt = 0 To 23
            Calls(tInt) = Val(CutIt(sData, "<"))
        Next tInt

        ' The remaining fields come in login/logoff pairs. Index 0 of both date arrays is unused,
        ' so tInt ends as the pair count and sizes the flag arrays.
        tInt = 0
        Do While sData <> ""
            tInt = tInt + 1
            ReDim Preserve VerInd(tInt)
            ReDim Preserve OutVerInd(tInt)
            VerInd(tInt) = CutIt(sData, "<")
            OutVerInd(tInt) = CutIt(sData, "<")
        Loop
        Dim LoggedOut(tInt) As Boolean
        Dim OutLoggedout(tInt) As Boolean

        Dim lvItm As ListViewItem
        lvLoggedAct.Items.Clear()
        ' Rows are written hour by hour: logins in that hour, then the call-count row, then
        ' logoffs in that hour. Only the Hour of each timestamp is compared, so times from
        ' different days fall into the same hour slot.
        For tInt = 0 To 23
            For j = 1 To LoggedOut.GetUpperBound(0)
                ' The flags mark timestamps already written, so each login or logoff is listed
                ' once.
                If LoggedOut(j) = False Then
                    If VerInd(j).Hour = tInt Then
                        lvItm = New ListViewItem(CStr(VerInd(j)))
                        lvItm.SubItems.Add("Logged In")
                        lvItm.SubItems.Add("-")
                        lvLoggedAct.Items.Add(lvItm)
                        LoggedOut(j) = True
                    End If
                End If
            Next j

            If Calls(tInt) > 0 Then
                ' Gives a row such as "9:00 AM to 9:59 AM" for hour 9, shown in the machine's
                ' short time format. Hours with zero calls get no row.
                lvItm = New ListViewItem(CDate(CStr(tInt) & ":00").ToShortTimeString & " to " & CDate(CStr(tInt) & ":59").ToShortTimeString)
                lvItm.SubItems.Add("Call Count")
                lvItm.SubItems.Add(CStr(Calls(tInt)))
                lvLoggedAct.Items.Add(lvItm)
            End If

            For j = 1 To LoggedOut.GetUpperBound(0)
                If OutLoggedout(j) = False Then
                    If OutVerInd(j).Hour = tInt Then
                        lvItm = New ListViewItem(CStr(OutVerInd(j)))
                        lvItm.SubItems.Add("Logged Off")
                        lvItm.SubItems.Add("-")
                        lvLoggedAct.Items.Add(lvItm)
                        OutLoggedout(j) = True
                    End If
                End If
            Next j
        Next tInt

        act_buttRefreshAct.Enabled = True

    End Sub
    'Used
    Private Sub buttCenter_Click(sender As Object, e As EventArgs) Handles buttCenter.Click
        If IsNothing(Selected_Per) Then Exit Sub
        ' The button caption picks the mode. "Set Center" assigns one; any other caption offers
        ' removal.
        If buttCenter.Text = "Set Center" Then
            Dim cID As String = InputBox("Enter the ID of the center you want assigned.", "Set Center").Trim
            If cID = "" Then Exit Sub
            Dim Cent As Dispatch_Centers.Dispatch_Center__Detail
            ' The typed ID must equal a Center_ID in Dispatch_Centers.Main_List. The center name,
            ' not the ID, is what gets sent.
            For Each Cent In Dispatch_Centers.Main_List
                If Cent.Center_ID = cID Then
                    ' Message 5113 carries the center name, the employee ID, the master location
                    ' and the person's UID.
                    WCF_Engine.Send_Data__Phaseout(5113, Selected_Per.MA_ID, WCF_Engine.Sections.Personnel, My_ID, New String() {Cent.Center_Name}, New Long() {Selected_Per.Emp_ID, Selected_Per.Master_Location_New}, New Guid() {Selected_Per.UID})
                    ' The list and button stay locked until Personnel_Action_Update_Center or
                    ' Personnel_Action_Update_Failed runs.
                    lvPersonnel.Enabled = False
                    buttCenter.Enabled = False

                    Exit Sub
                End If
            Next Cent
            MessageBox.Show("Invalid ID", "Set Center")
        Else
            ' Only Yes removes the center. No and Cancel leave everything unchanged.
            If MessageBox.Show("Would you like to remove this center?", "Change Center", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                buttCenter.Enabled = False
                lvPersonnel.Enabled = False
                ' Removal uses the same 5113 message with an empty center name.
                WCF_Engine.Send_Data__Phaseout(5113, Selected_Per.MA_ID, WCF_Engine.Sections.Personnel, My_ID, New String() {""}, New Long() {Selected_Per.Emp_ID, Selected_Per.Master_Location_New}, New Guid() {Selected_Per.UID})
            End If
        End If


    End Sub


    Private Sub txtFilterEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFilterEmail.KeyDown
        ' Only the Enter key refreshes the list, so typing in the box does not refilter on each
        ' keystroke.
        If e.KeyCode <> Keys.Enter Then Exit Sub

        Refresh_Personnel_List()
    End Sub

    'Used
    Private Sub cbOnlyAccess_CheckedChanged(sender As Object, e As EventArgs) Handles cbOnlyAccess.CheckedChanged
        Refresh_Personnel_List()
    End Sub

    Private Sub buttHelp_MouseDown(sender As Object, e As MouseEventArgs) Handles buttHelp.MouseDown
        ' A right-click opens the help page in edit mode; any other button opens it for viewing.
        Dim Edit As Boolean = (e.Button = Windows.Forms.MouseButtons.Right)

        Dim x As New frm_Discussion_WebView("http://help.example/apps/help/Personnel_Search.aspx", Edit, False)
        x.Visible = True
    End Sub

    'Used
    Private Sub cmbAccess_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccess.SelectedIndexChanged
    End Sub
    'Used
    Private Sub Refresh_AccessList()


    End Sub
    'Used
    Private Sub lvAccessLevels_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvAccessLevels.ItemChecked

    End Sub
    'Used
    Private Sub txtDID_TextChanged(sender As Object, e As EventArgs) Handles txtDID.TextChanged
        Update_Addnew()
        ' Update_Addnew runs on every change. Changes are flagged only while the box has focus, so
        ' text set by code without focus is not counted as an edit.
        If sender.Focused Then Changes_Made()
    End Sub


    Private Sub extra_pEdit_Click(sender As Object, e As EventArgs) Handles extra_pEdit.Click
        ' The read-only state of the SS box shows which mode the section is in. Clicking while
        ' locked unlocks it and turns the icon into a save button.
        If per_txtSS_Num.ReadOnly = True Then
            extra_pEdit.Image = My.Resources.pSave
            per__adv_extra_info_Enable(True)
        Else
            ' The fields are locked again only when the save succeeds. On failure they stay
            ' editable so the input is not lost.
            If per__adv_extra_info_Save() Then
                per__adv_extra_info_Enable(False)
                extra_pEdit.Image = My.Resources.pEdit
            End If
        End If
    End Sub

    Private Sub per__adv_extra_info_Enable(ByVal oON As Boolean)
        per_txtSS_Num.ReadOnly = Not oON
        per_txtDL_Num.ReadOnly = Not oON
        per_txtAddress.ReadOnly = Not oON
        per_txtCity.ReadOnly = Not oON
        per_txtState.ReadOnly = Not oON

        per_txtEm_Con_Name.ReadOnly = Not oON
        per_txtEm_Con_Number.ReadOnly = Not oON
        per_txtPhone.ReadOnly = Not oON
    End Sub
    Private Function per__adv_extra_info_Save() As Boolean
        ' Writes eight '<'-terminated fields in the same order per__adv_extra_info_Load reads
        ' them, so the two must change together.
        Dim UpdStr As String = ""
        UpdStr &= per_txtSS_Num.Text & "<"
        UpdStr &= per_txtDL_Num.Text & "<"
        UpdStr &= per_txtAddress.Text & "<"
        UpdStr &= per_txtCity.Text & "<"
        UpdStr &= per_txtState.Text & "<"

        UpdStr &= per_txtEm_Con_Name.Text & "<"
        UpdStr &= per_txtEm_Con_Number.Text & "<"
        UpdStr &= per_txtPhone.Text & "<"

        Dim ServerData As String = ""
        ' Success means the reply echoes the sent string exactly. Any other reply is shown as the
        ' error text.
        If ServerData = UpdStr Then
            MessageBox.Show("Section Updated.", Selected_Per.Display_Name)
            Return True
        Else
            MessageBox.Show(ServerData, Selected_Per.Display_Name)
            Return False
        End If
    End Function

    Private Sub Refresh_App_Digital_Check()
        ' Digital invoices need an invoice book, a pricing group and a vehicle group, each not
        ' blank and not "Not Set". The first one missing sets the red warning.
        If cmbApp__Invoicing_Book.Text = "" Or cmbApp__Invoicing_Book.Text = "Not Set" Then
            lblApp__Digital.Text = "This tech can NOT create digital Invoices unless a Pricing Group, Vehicle, and a Invoice Book is selected."
            lblApp__Digital.ForeColor = Color.DarkRed
            Exit Sub
        End If
        If cmbApp__Pricing_Group.Text = "" Or cmbApp__Pricing_Group.Text = "Not Set" Then
            lblApp__Digital.Text = "This tech can NOT create digital Invoices unless a Pricing Group, Vehicle, and a Invoice Book is selected."
            lblApp__Digital.ForeColor = Color.DarkRed
            Exit Sub
        End If
        If cmbApp__Vehicle_Group.Text = "" Or cmbApp__Vehicle_Group.Text = "Not Set" Then
            lblApp__Digital.Text = "This tech can NOT create digital Invoices unless a Pricing Group, Vehicle, and a Invoice Book is selected."
            lblApp__Digital.ForeColor = Color.DarkRed
            Exit Sub
        End If

        lblApp__Digital.Text = "This tech can create digital Invoices."
        lblApp__Digital.ForeColor = Color.DarkGreen

    End Sub

    Private Sub per__adv_extra_info_Load(ByVal sBox As String)
        ' Fields are read in the order per__adv_extra_info_Save writes them.
        per_txtSS_Num.Text = CutIt(sBox, "<")
        per_txtDL_Num.Text = CutIt(sBox, "<")
        per_txtAddress.Text = CutIt(sBox, "<")
        per_txtCity.Text = CutIt(sBox, "<")
        per_txtState.Text = CutIt(sBox, "<")

        per_txtEm_Con_Name.Text = CutIt(sBox, "<")
        per_txtEm_Con_Number.Text = CutIt(sBox, "<")
        per_txtPhone.Text = CutIt(sBox, "<")

    End Sub
    'Used
    Public Sub Add_to_LV_Evaluations(The_Data As String)
        Dim lvItmEvaluations As ListViewItem
        Dim [cDate] As String = "00:00:00 AM"

        lvItmEvaluations = New ListViewItem
        lvItmEvaluations.Text = CutIt(The_Data, "<")
        [cDate] = CutIt(The_Data, "<")
        ' The placeholder time "00:00:00 AM" is replaced by the current time, so a new evaluation
        ' shows when it was added.
        If [cDate] = "00:00:00 AM" Then
            lvItmEvaluations.SubItems.Add(Now)
        Else
            lvItmEvaluations.SubItems.Add([cDate])
        End If

        ' Twenty more fields follow, giving a row of 22 columns with indexes 0 to 21.
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))
        lvItmEvaluations.SubItems.Add(CutIt(The_Data, "<"))

        ' A record whose first field is empty is still consumed but is not shown.
        If lvItmEvaluations.Text <> "" Then cmon__lvEvaluations.Items.Add(lvItmEvaluations)
    End Sub
    Private Sub per__adv_Evaluations_Load(ByVal sBox As String)
        Dim lvItmEvaluations As ListViewItem
        ' Both the write-ups list and the evaluations list are cleared before reloading, so
        ' reloading does not duplicate rows.
        wu_lvWrite_Ups.Items.Clear()
        cmon__lvEvaluations.Items.Clear()
        Do While sBox <> ""
            lvItmEvaluations = New ListViewItem
            ' Each record takes 21 fields, columns 0 to 20. Column 20 is the last one the
            ' selection handler reads.
            lvItmEvaluations.Text = CutIt(sBox, "<")
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))
            lvItmEvaluations.SubItems.Add(CutIt(sBox, "<"))

            ' A record whose first field is empty is skipped, but parsing continues with the next
            ' record.
            If lvItmEvaluations.Text <> "" Then cmon__lvEvaluations.Items.Add(lvItmEvaluations)
        Loop
    End Sub

    Private Sub cmon__lvEvaluations_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmon__lvEvaluations.SelectedIndexChanged

        If cmon__lvEvaluations.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Selected_Eval keeps the row index of the chosen evaluation. Columns 17 and 20 fill the
        ' request and exceptional-call boxes.
        Selected_Eval = cmon__lvEvaluations.SelectedItems(0).Index
        cmon__txtEval_Req.Text = cmon__lvEvaluations.SelectedItems(0).SubItems(17).Text
        cmon__txtExceptional_Call_Info.Text = cmon__lvEvaluations.SelectedItems(0).SubItems(20).Text

    End Sub

    Private Sub Evaluations_pEdit_Click(sender As Object, e As EventArgs) Handles wu_pEdit.Click
        ' An enabled New Evaluation button marks edit mode. The click switches between edit and
        ' view, changing the icon to match.
        If cmon__buttNew_Evaluation.Enabled = False Then
            cmon_pEdit.Image = My.Resources.pSave
            per__adv_Evaluations_Enable(True)
        Else
            per__adv_Evaluations_Enable(False)
            cmon_pEdit.Image = My.Resources.pEdit
        End If


    End Sub


    Private Sub per__adv_Evaluations_Enable(ByVal oON As Boolean)
        cmon__buttNew_Evaluation.Enabled = oON


    End Sub

    'Used
    Private Sub buttLoadAdvanced_Click(sender As Object, e As EventArgs) Handles buttLoadAdvanced.Click
        ' Disabling the button and pumping messages lets "Loading..." paint before the loads
        ' start.
        buttLoadAdvanced.Enabled = False
        buttLoadAdvanced.Refresh()
        buttLoadAdvanced.Text = "Loading..."
        DoEvents()

        Dim ServerData As String
        ' Each section loads in its own Try, so a failure marks only that section's icon with
        ' pError and the others still load.
        Try
            ServerData = ""
            per__adv_extra_info_Load(ServerData)
            extra_pEdit.Image = My.Resources.pEdit

        Catch ex As Exception
            extra_pEdit.Image = My.Resources.pError
        End Try

        Try
            ServerData = ""

            wu_pEdit.Image = My.Resources.pEdit
        Catch ex As Exception
            MessageBox.Show("Error Loading, " & ex.Message, "Advanced Location Info", MessageBoxButtons.OK)
            wu_pEdit.Image = My.Resources.pError
        End Try

        Try
            ServerData = ""

            per__adv_Evaluations_Load(ServerData)
            cmon_pEdit.Image = My.Resources.pEdit
        Catch ex As Exception
            MessageBox.Show("Error Loading, " & ex.Message, "Personnel - Evaluations", MessageBoxButtons.OK)
            cmon_pEdit.Image = My.Resources.pError
        End Try

        buttLoadAdvanced.Enabled = True
        ' The button is hidden after one run, so the advanced section loads once per screen.
        buttLoadAdvanced.Visible = False
        buttLoadAdvanced.Text = "Load Advanced Section"

        com_pEdit.Visible = True
    End Sub

    Private Sub buttMassEmail_Click(sender As Object, e As EventArgs) Handles buttMassEmail.Click
        Mass_Email(True)
    End Sub

    Private Sub Mass_Email(ByVal oUpdate As Boolean)
        Dim Data As String = ""
        For Each p In Personnel.Mgr.Personnel_List()
            ' oUpdate True collects people who take update alerts; False collects those who take
            ' emergency alerts.
            If oUpdate Then
                If Not p.Alert_Updates Then Continue For
            Else
                If Not p.Alert_Emergency Then Continue For
            End If
            Dim Email As String = p.Contact_Email
            If Email.Contains("@") And Email.Contains(".") Then
                Data &= p.Contact_Email & "," & p.Get_Name__First &
                         "," & p.Get_Name__Last & vbCrLf
            End If
        Next
        ' Clipboard.SetText throws on an empty string, so the clipboard is left alone when nobody
        ' qualifies. The beep sounds either way.
        If Data <> "" Then Clipboard.SetText(Data)
        Beep()
    End Sub
End Class
