' Runs a form that edits one pricing profile: it loads the profile into grids and combo boxes,
' saves it through WCF_Engine, and pushes the open profile's price groups down into child
' profiles. Every server call goes out through WCF_Engine.Send_Data__Phaseout tagged with
' my_page_id, and each reply comes back through Connection__Response, which switches on the reply
' header. The child update is a chain that runs one profile at a time. A child-list reply fills
' Profiles_To_Update, Child_Profiles__Next asks for the next child, Child_Profiles__Update_Profile
' merges it and sends it back, and a successful send calls Child_Profiles__Next again. Master and
' child copies share the Get_Location_Profile header, so the first string argument tells them
' apart: "1" marks a master copy and "0" marks a child.
Imports WelroTra.PRIRELOR.LORRILIA
Imports Janus.Windows.GridEX
Imports Janus.Windows
Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits System.Windows.Forms.Form

    Private Sub frm_Pricing_Profile_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Selected_PP.Title

        ' The handler is added before any request is sent, so no reply from the calls below can be
        ' missed; Connection__Response drops replies whose Page_ID belongs to another page.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        If No_PW_Required Then SplitContainer4.Panel2Collapsed = True

        ' The grid columns must exist before anything fills rows, because later code addresses
        ' cells by these column names.
        Setup_GX()

        'setup makes
        Dim NewItem As Janus.Windows.EditControls.UIComboBoxItem
        ' Entry 0 ("All Makes") comes first, and each make follows with its MyID as the value.
        NewItem = New Janus.Windows.EditControls.UIComboBoxItem
        NewItem.Text = " All Makes"
        NewItem.Value = 0
        cmbMakes.Items.Add(NewItem)
        For Each Row In MM.Mgr.LSMakes
            NewItem = New Janus.Windows.EditControls.UIComboBoxItem
            NewItem.Text = Row.Name
            NewItem.Value = Row.MyID

            cmbMakes.Items.Add(NewItem)
        Next


        ' The admin tab stays only on the two master profiles (ID 2 and
        ' MASTER_EXCEPTION_PROFILE_ID); for every other profile it is removed from TabPages, not
        ' just hidden.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            tpAdmin.Visible = True
        Else
            tpAdmin.Visible = False
            tcMain.TabPages.Remove(tpAdmin)
        End If

        Show_Selected()


        ' An auto-synced profile requests a fresh copy of the master it follows, flagged "1" so
        ' the reply is stored as Master_Group and used for comparison. Auto_Sync wins when both
        ' flags are set.
        If Selected_PP.Auto_Sync Then
            '' send down fresh copy of master for comparison and subroutine updates
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {"1"}, New Long() {2}, Nothing) '2 IS THE PROFILE ID
        ElseIf Selected_PP.Auto_Sync_Exceptions Then
            '' send down fresh copy of master for comparison and subroutine updates
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {"1"}, New Long() {MASTER_EXCEPTION_PROFILE_ID}, Nothing)

        End If
        ' A master profile cannot pull master changes into itself.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Enabled = False
        End If

        ' Each item's caption becomes the usage key of the price line that buttNew_Markup_Override
        ' adds, so these strings are stored in data exactly as written.
        ToolStripMenuItem1.DropDownItems.Add("Flip Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Fobik", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Ilco Plastic Head Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("ILCO Transponder", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Mechanical Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Plastic Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Prox Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Proxy Part", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Remote", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Remote Head Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Smart Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Transponder Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Vats Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Xhorse Flip Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Xhorse Remote Key", Nothing, AddressOf buttNew_Markup_Override)
        ToolStripMenuItem1.DropDownItems.Add("Xhorse Super Smart Remote Key", Nothing, AddressOf buttNew_Markup_Override)
    End Sub
    ''' <summary>
    ''' Adds a price line keyed by the clicked menu caption. The line goes into the selected vehicle
    ''' group's Price_List and also into a new gxPrices row, then it is selected and the profile is
    ''' marked as changed.
    ''' </summary>
    Private Sub buttNew_Markup_Override(sender As Object, e As System.EventArgs)

        Dim key As String = CType(sender, ToolStripItem).Text
        Dim PPI As New Part_Price__Detail
        PPI.ID_Key = key

        Selected_PPRow = gxPrices.AddItem
        Selected_PPItem = PPI
        Selected_SVP.Price_List.Add(PPI)
        With Selected_PPRow

            ' BeginEdit/EndEdit wrap the cell writes so the row is committed as one edit; the cell
            ' names must match the columns made in Setup_GX.
            .BeginEdit()
            .Cells("Usage Key").Value = PPI.ID_Key
            .Cells("Retail").Value = PPI.Retail.ToString("c")
            .Cells("Markup").Value = PPI.Markup
            .Cells("Labor").Value = PPI.Labor
            .EndEdit()
        End With

        gxPrices.SelectedItems.Clear()
        gxPrices.SelectedItems.Add(Selected_PPRow.Position)

        Changes_Made()
    End Sub

    ''' <summary>
    ''' Copies the selected profile into the form's controls and then rebuilds the group list,
    ''' snapshot and analysis views.
    ''' </summary>
    Private Sub Show_Selected()

        Dim TCR = Selected_PP.TC_Range

        MasterPricingProfileToolStripMenuItem.Checked = Selected_PP.Auto_Sync
        MasterExceptionsProfileToolStripMenuItem1.Checked = Selected_PP.Auto_Sync_Exceptions

        ' Master profiles cannot sync to themselves, so both sync menu items are unchecked and
        ' disabled here, overriding the values set just above.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then

            MasterPricingProfileToolStripMenuItem.Enabled = False
            MasterExceptionsProfileToolStripMenuItem1.Enabled = False


            MasterPricingProfileToolStripMenuItem.Checked = False
            MasterExceptionsProfileToolStripMenuItem1.Checked = False
        End If

        Dim Misc = Selected_PP.Misc
        txtMod_CoG.Text = Selected_PP.Mod_CoG
        txtMod_Labor.Text = Selected_PP.Mod_Labor
        txtMod_Markup_Percents.Text = Selected_PP.Mod_Markup
        txtMod_Svr_Prog.Text = Selected_PP.Mod_ServiceProgramming
        txtMod_Upcharge.Text = Selected_PP.Mod_Upcharge
        txtTitle.Text = Selected_PP.Title
        ' Fills the access grid from Approved_Users; Save_Changes later rebuilds that string from
        ' the grid with Access__Compile.
        Access__Decompile()


        Dim gps As New List(Of String)
        For Each svp In Selected_PP.SVP__List
            If Not gps.Contains(svp.Group) Then gps.Add(svp.Group)
        Next
        Refresh_Group_list()
        Refresh_Snapshot()
        Refresh_Analysis()

    End Sub
#Region "Child Profiles"
    ''' <summary>
    ''' Replies may arrive off the UI thread, so matching replies are passed to
    ''' Connection__Response__Action through Invoke. Any exception from Invoke is discarded.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID = Me.my_page_id Then
            Try
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Select Case r.header


            Case WCF_Engine.Headers.Get_LORRILIA_Profile
                ' An empty result means the requested profile was not found, and nothing is
                ' imported.
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile not found", "Import Profile")
                    Exit Sub
                End If

                Dim PP As New Pricing_Profile__Detail

                PP.Decompile(r.Results.ToString)
                Import__From_PP(PP)

            Case WCF_Engine.Headers.Save_LORRILIA_Profile, WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile
                buttSaveChanges.Text = "Save All Profile Changes"

                ' On failure the profile is marked as changed again, so the unsaved state stays
                ' visible, and the saved baseline is left as it was.
                If Not r.Result_to_Boolean Then MessageBox.Show("Failed to save") : Changes_Made() : Exit Sub

                ' After a good save, Orginal_Profile is rebuilt from the saved profile.
                ' Save_Changes compares against that baseline when it decides whether access
                ' changed.
                Temp_Storage.update_Profile(Selected_PP)
                Orginal_Profile.Decompile(Selected_PP.Compile)

                ' The refresh runs on its own thread with the profile ID as its argument, so the
                ' UI is not blocked.
                Dim Thread1 As System.Threading.Thread = New System.Threading.Thread(AddressOf Mgr.Force_Ecom_Refresh__LORRILIA_Profile)
                Thread1.Start(Selected_PP.ID)

            Case WCF_Engine.Headers.Get_Child_Profile_List, WCF_Engine.Headers.Start_Child_Profile_List_Update 'MSGP THROW
                'Get list of children
                Dim s As String
                s = r.Results
                ' Child IDs come separated by "*", and an entry that converts to 0 is skipped. The
                ' progress bar maximum is the queue length, taken before the first dequeue.
                Do Until String.IsNullOrEmpty(s)
                    Dim PID As Long = sLong(Cut(s, "*"))
                    If PID = Nothing Then Continue Do
                    Profiles_To_Update.Enqueue(PID)
                Loop
                pbUpdate_Child.Value = 0
                pbUpdate_Child.Maximum = Profiles_To_Update.Count
                pbUpdate_Child.Visible = True
                lblUpdate_Child.Visible = True
                lblUpdate_Child.Text = "Starting to update " & Profiles_To_Update.Count & " Profiles"

                Child_Profiles__Next()

            Case WCF_Engine.Headers.Get_Location_Profile 'Throw Master Profile down
                'SIMPLE KEY
                'If master profile isnt selected, we check it against the children, and if it is, we make changes to it
                ' AND we use it as  the "master profile" to update everything else
                Dim s() As String = r.s

                ' "1" marks the master copy requested at load: it becomes Master_Group, and the
                ' current profile is realigned against it. Any other value is a child profile
                ' fetched by Child_Profiles__Next, and it goes into the merge.
                If s(0) = "1" Then
                    Master_Group = New Pricing_Profile__Detail
                    Master_Group.Decompile(r.Results.ToString)
                    ReAlignment()
                    Refresh_Group_list()
                Else

                    Child_Profiles__Update_Profile(r.Results)
                End If

            Case WCF_Engine.Headers.Update_Child_Profile_In_List
                ' A failed child save stops the chain and leaves the rest of the queue; the failed
                ' ID comes from the first Long argument sent, which is the child's profile ID.
                If r.Result_to_Boolean Then
                    Child_Profiles__Next()
                Else
                    lblUpdate_Child.Text = "Failed on " & r.l(0).ToString
                    buttStartUpdate.Enabled = True
                End If

                Exit Select

        End Select
    End Sub
    ''' <summary>
    ''' Sorts the groups by Group text, which changes the order of Selected_PP.SVP__List itself, and
    ''' refills cmbGroups. A group gets the gold star image when Master_Group holds an entry with
    ''' the same Group and the same ID.
    ''' </summary>
    Private Sub Refresh_Group_list()
        'Sort SVP

        Selected_PP.SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))

        cmbGroups.Items.Clear()
        For Each svp In Selected_PP.SVP__List
            Dim I As New Janus.Windows.EditControls.UIComboBoxItem()
            I.Text = svp.Display
            I.Value = svp.ID
            If Not IsNothing(Master_Group) Then
                For Each svp2 In Master_Group.SVP__List
                    If svp.Group = svp2.Group Then
                        If svp.ID = svp2.ID Then
                            I.Image = My.Resources.goldstart_small
                            Exit For
                        End If
                    End If
                Next
            End If

            cmbGroups.Items.Add(I)
        Next
    End Sub
    ''' <summary>
    ''' Merges the open profile's groups into the child profile in data and sends back the child's
    ''' rebuilt group list under the child's own ID. Groups are matched by ID. For example, the open
    ''' profile's group has keys A and B, and the child's group with the same ID has A locked and C
    ''' unlocked. The result keeps the child's locked A, drops C, and adds B.
    ''' </summary>
    Private Sub Child_Profiles__Update_Profile(ByVal data As String)
        'Take new settings from master profile, and carry them over to any matching vehicle pricing groups in ths profile
        'If new vehicle data is found, add to the group list.
        Try
            Dim PD As New Pricing_Profile__Detail
            PD.Decompile(data)

            Dim SVP_List_Compile As String = PD.SVP
            Dim vg As Vehicle_Pricing_Header__Detail
            Dim vg2 As Vehicle_Pricing_Header__Detail
            Dim pp As Part_Price__Detail
            Dim G_List As New List(Of String)
            For Each vg In Selected_PP.SVP__List
                For Each vg2 In PD.SVP__List

                    'Step 1: Find matching SVPs by ID, not by group
                    If vg2.ID = vg.ID Then
                        'step 2, iterate through prices, if they are not lock price, update everythign
                        vg2.Message = vg.Message
                        vg2.Messag_To_Customer = vg.Messag_To_Customer
                        ' The child's group list is replaced wholesale, not merged.
                        vg2.Groups.Clear()
                        vg2.Groups.AddRange(vg.Groups.ToArray)
Top:
                        ' Each unlocked child price takes the open profile's price for the same
                        ' key, or is removed when that key is gone. A removal changes the list
                        ' during For Each, so GoTo Top restarts the scan from the beginning.
                        For Each part_price As Part_Price__Detail In vg2.Price_List
                            If part_price.Lock_Price = False Then
                                pp = collect_Price(vg, part_price.ID_Key)
                                If IsNothing(pp) Then vg2.Price_List.Remove(part_price) : GoTo Top
                                'update part_price with pp data
                                part_price.Decompile(pp.Compile)
                            End If
                        Next
                        For Each pp In vg.Price_List
                            Dim pp2 As Part_Price__Detail = collect_Price(vg2, pp.ID_Key)
                            If IsNothing(pp2) Then
                                'add pp to vg2.price_list
                                vg2.Price_List.Add(pp)
                            End If
                        Next
                        GoTo Skip1
                    End If
                Next
                ' Only reached when no child group has this ID, so the whole group is appended to
                ' the child.
                PD.SVP__List.Add(vg)
Skip1:
                ' G_List collects every group ID in the open profile, matched or not, for the
                ' removal pass below.
                G_List.Add(vg.ID)
            Next
            'to remove delted groups from child, we go back, if a group is not found in new g_list, then we delete
            ''check if pricing group was removed from list
Top2:
            ' Child groups whose ID is not in the open profile are deleted; each removal restarts
            ' the loop, as in the price loop above.
            For Each vg2 In PD.SVP__List
                If Not G_List.Contains(vg2.ID) Then PD.SVP__List.Remove(vg2) : GoTo Top2
            Next

            SVP_List_Compile = ""
            ' The child's SVP string is rebuilt by joining the compiled groups in list order.
            For Each vg2 In PD.SVP__List
                SVP_List_Compile &= vg2.Compile
            Next

            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Update_Child_Profile_In_List, 0, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {SVP_List_Compile}, New Long() {PD.ID}, Nothing)

        Catch ex As Exception
            ' Any failure ends the chain and re-enables the start button so the update can be
            ' started again.
            Loggingx.Logger.Record(ex, "Child_Profiles__Update_Profile", FILE_TAG, True)
            lblUpdate_Child.Text = "Failed to update profile"
            buttStartUpdate.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Linear search that returns the first price whose ID_Key equals id, or Nothing when no price
    ''' matches.
    ''' </summary>
    Private Function collect_Price(ByRef svp As Vehicle_Pricing_Header__Detail, ByVal id As String) As Part_Price__Detail


        For Each pp In svp.Price_List
            If pp.ID_Key = id Then Return pp
        Next
        Return Nothing

    End Function
    Private Sub Child_Profiles__Next()
        ' An empty queue ends the chain: the start button is re-enabled and the progress bar is
        ' set to full.
        If Profiles_To_Update.Count = 0 Then buttStartUpdate.Enabled = True : Beep() : pbUpdate_Child.Value = pbUpdate_Child.Maximum : lblUpdate_Child.Text = "Finished" : Exit Sub
        Dim pid As Long = Profiles_To_Update.Dequeue


        lblUpdate_Child.Text = "Updating profile " & pid.ToString
        ' The value is capped at Maximum, which the progress bar would otherwise reject.
        If pbUpdate_Child.Value < pbUpdate_Child.Maximum Then pbUpdate_Child.Value += 1
        ' "0" marks the reply as a child profile, so Connection__Response__Action sends it to
        ' Child_Profiles__Update_Profile.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {"0"}, New Long() {pid}, Nothing)


    End Sub
#End Region
#Region "Snapshot/Landing Page=Gridex"
    Private Sub Setup_GX()

        'Access
        gxAccess.RootTable = New GridEXTable
        gxAccess.RootTable.Columns.Add("ID").Visible = False
        gxAccess.RootTable.Columns.Add("Title")


        gxVS.RootTable = New GridEXTable
        gxVS.RootTable.Columns.Add("Make")

        gxVS.RootTable.Columns.Add("Model")
        gxVS.RootTable.Columns.Add("Year(s)")
        gxVS.RootTable.Columns.Add("Group")
        gxVS.RootTable.SortKeys.Add("Make")
        gxVS.RootTable.SortKeys.Add("Model")
        gxVS.RootTable.SortKeys.Add("Year(s)")
        gxVS.RootTable.SortKeys.Add("Group")

        'Snapshot
        gxSnapshot.RootTable = New GridEXTable
        gxSnapshot.RootTable.Columns.Add("Group")
        gxSnapshot.RootTable.Columns.Add("Usage Key")
        gxSnapshot.RootTable.Columns.Add("CoG")
        gxSnapshot.RootTable.Columns.Add("Markup")
        gxSnapshot.RootTable.Columns.Add("Parts")
        gxSnapshot.RootTable.Columns.Add("Labor")
        gxSnapshot.RootTable.Columns.Add("Svc and Prog")
        gxSnapshot.RootTable.Columns.Add("Full Smart/RHK")
        gxSnapshot.RootTable.Columns.Add("Upcharge")
        gxSnapshot.RootTable.Columns.Add("Retail")
        gxSnapshot.RootTable.Columns.Add("Quotable")
        gxSnapshot.RootTable.Columns.Add("Notes")
        gxSnapshot.RootTable.Columns.Add("Price Sync")
        gxSnapshot.RootTable.Columns.Add("Message to Op")
        gxSnapshot.RootTable.Columns.Add("Message to Customer")
        'gxPrices
        gxPrices.RootTable = New GridEXTable
        gxPrices.RootTable.Columns.Add("Usage Key")
        gxPrices.RootTable.Columns.Add("CoG")
        gxPrices.RootTable.Columns.Add("Markup")
        gxPrices.RootTable.Columns.Add("Parts")
        gxPrices.RootTable.Columns.Add("Labor")
        gxPrices.RootTable.Columns.Add("Svc and Prog")
        gxPrices.RootTable.Columns.Add("Full Smart/RHK")
        gxPrices.RootTable.Columns.Add("Upcharge")
        gxPrices.RootTable.Columns.Add("Retail")
        gxPrices.RootTable.Columns.Add("Notes")

        gxPrices.RootTable.Columns.Add("Price Sync")


        gxAna.RootTable = New GridEXTable
        gxAna.RootTable.Columns.Add("Make")
        gxAna.RootTable.Columns.Add("Model")
        gxAna.RootTable.Columns.Add("Note").Visible = False


        gxAna.RootTable.SortKeys.Add("Make")
        gxAna.RootTable.SortKeys.Add("Model")
        gxAna.RootTable.Groups.Add("Make")

        gxAna_Dups.RootTable = New GridEXTable
        gxAna_Dups.RootTable.Columns.Add("Make")
        gxAna_Dups.RootTable.Columns.Add("Model")
        gxAna_Dups.RootTable.Columns.Add("Note")
        gxAna_Dups.RootTable.Columns.Add("Groups").Visible = False


        gxAna_Dups.RootTable.SortKeys.Add("Make")
        gxAna_Dups.RootTable.SortKeys.Add("Model")

        gxVehicles.RootTable = New GridEXTable
        Dim C As GridEXColumn = New GridEXColumn("Make")
        gxVehicles.RootTable.Columns.Add(C)
        C = New GridEXColumn("Model")
        gxVehicles.RootTable.Columns.Add(C)

        C = New GridEXColumn("Make_ID")
        C.Visible = False
        gxVehicles.RootTable.Columns.Add(C)
        C = New GridEXColumn("Model_ID")
        C.Visible = False
        gxVehicles.RootTable.Columns.Add(C)
        C = New GridEXColumn("Year Range")
        gxVehicles.RootTable.Columns.Add(C)

        ' Sort keys are applied in order: Make, then Model, then Year Range.
        gxVehicles.AutomaticSort = True

        gxVehicles.RootTable.SortKeys.Add("Make")
        gxVehicles.RootTable.SortKeys.Add("Model")
        gxVehicles.RootTable.SortKeys.Add("Year Range")

    End Sub
    ''' <summary>
    ''' Each access row is written as ID, "(la", Title, "Z4T4@". Row ID 5 with Title "Sales" becomes
    ''' "5(laSalesZ4T4@".
    ''' </summary>
    Private Sub Access__Compile()
        Dim s As String = ""
        For Each r In gxAccess.GetRows
            s &= r.Cells("ID").Value & "(la" & r.Cells("Title").Value & "Z4T4@"
        Next
        Selected_PP.Approved_Users = s
    End Sub
    Private Sub Access__Decompile()
        Dim Data As String = Selected_PP.Approved_Users
        gxAccess.ClearItems()
        ' Each pass takes the next entry from Data with Cut, then splits that entry into ID and
        ' Title at "(la". The loop stops once Data is empty.
        Do Until String.IsNullOrEmpty(Data)
            Dim Current As String = Cut(Data, "Z4T4@")
            Dim r = gxAccess.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = Cut(Current, "(la")
            r.Cells("Title").Value = Cut(Current, "(la")
            r.EndEdit()
        Loop
        gxAccess.AutoSizeColumns()
    End Sub

#End Region
    Private Sub txtCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtCode.TextChanged
        ' The yellow background shows that the change code is still empty, which Save_Changes
        ' rejects unless No_PW_Required is set.
        txtCode.BackColor = IIf(txtCode.Text = "", Color.Yellow, Color.White)
    End Sub
    Private Sub Save_Changes()

        ' Profile ID 1 is the default profile, and only administrators may save it.
        If Selected_PP.ID = 1 Then
            If Not My_Settings.is_Admin Then
                MessageBox.Show("Only administrators can change the default profile")
                Exit Sub
            End If

        End If
        If Not No_PW_Required Then
            If txtCode.Text = "" Then MessageBox.Show(Me, "You must enter the change code.  If you do not know the Change Code you must ask the person who created this profile", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        End If
        ' The grid must be compiled into Approved_Users before the comparison, or edits in the
        ' access grid would be missed.
        Access__Compile()

        Dim Orginal_Access_Compile = Orginal_Profile.Approved_Users
        Dim Access_Changes = Not Selected_PP.Approved_Users = Orginal_Access_Compile

        buttSaveChanges.Text = "Saving Changes, Please Wait.."
        'vbcrlf is compiled text

        'step 4:  Send Vehicle pricing profile
        'change VPP back to compile
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile, 0, WCF_Engine.Sections.Location_Settings, Me.my_page_id, New String() {Selected_PP.Compile_v2(Nothing), CStr(Access_Changes)}, Nothing, Nothing)


        'will respond in Response event

        buttSaveChanges.Enabled = False


    End Sub
    Private Sub buttSaveChanges_Click(sender As System.Object, e As System.EventArgs) Handles buttSaveChanges.Click
        Save_Changes()

    End Sub
#Region "Years TextBoxes"
    ''' <summary>
    ''' When leaving either year box, Car_Year may rewrite the text. The vehicle group's range and
    ''' its grid row are updated only if the text actually changed.
    ''' </summary>
    Private Sub txtYearStart_Leave(sender As Object, e As System.EventArgs) Handles txtYearStart.Leave, txtYearEnd.Leave
        Dim OldText As String = sender.Text
        LORRILIA.Misc.Car_Year(sender.Text)
        If sender.Text <> OldText Then
            If Not IsNothing(Selected_VGroup) Then
                Selected_VGroup.Year_Range = Collect_Year_Range()
                With Selected_VRow
                    .BeginEdit()
                    .Cells("Year Range").Value = Selected_VGroup.Year_Range
                    .EndEdit()
                    Changes_Made()
                End With

            End If
        End If
    End Sub
    Private Sub txtYearStart_TextChanged(sender As Object, e As System.EventArgs) Handles txtYearStart.TextChanged

        lblYearStart.Visible = txtYearStart.Text = ""
        ' Only typing in the focused box counts as an edit, so text that code sets while the box
        ' is unfocused does not mark the profile as changed.
        If txtYearStart.TextBox.Focused = False Then Exit Sub
        If IsNothing(Selected_VGroup) Then Exit Sub
        Selected_VGroup.Year_Range = Collect_Year_Range()
        With Selected_VRow
            .BeginEdit()
            .Cells("Year Range").Value = Selected_VGroup.Year_Range
            .EndEdit()
            Changes_Made()
        End With

    End Sub
    Private Sub txtYearEnd_TextChanged(sender As Object, e As System.EventArgs) Handles txtYearEnd.TextChanged

        ' The label acts as a placeholder that shows while the box is empty; clicking it moves
        ' focus into the box.
        lblYearEnd.Visible = txtYearEnd.Text = ""
        If txtYearEnd.TextBox.Focused = False Then Exit Sub
        If IsNothing(Selected_VGroup) Then Exit Sub
        Selected_VGroup.Year_Range = Collect_Year_Range()
        With Selected_VRow
            .BeginEdit()
            .Cells("Year Range").Value = Selected_VGroup.Year_Range
            .EndEdit()
            Changes_Made()
        End With

    End Sub
    Private Sub lblYearStart_Click(sender As Object, e As System.EventArgs) Handles lblYearStart.Click
        txtYearStart.Focus()
    End Sub
    Private Sub lblYearEnd_Click(sender As Object, e As System.EventArgs) Handles lblYearEnd.Click
        txtYearEnd.Focus()
    End Sub
#End Region


End Class
End Namespace
