' Handles server replies for the pricing-profile form, saves the profile, pushes its vehicle
' entries to child profiles, and edits vehicle year and model entries.
' Connection__Response__Action sorts replies by header. Save_Changes sends the compiled profile,
' and the save reply refreshes the kept copies. The child-profile update runs as a chain: the list
' reply fills Profiles_To_Update, then Child_Profiles__Next, Child_Profiles__Update_Profile and
' the per-child reply each trigger the next request. The year and model handlers share the
' Selected_SVP, Selected_VGroup and Selected_VRow fields and copy each edit into the matching
' entry of Selected_Price_Group.Match_YMM_List.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Ecomm
Imports WelroTra.PRIRELOR.Loggingx

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source tag passed to Logger.Record when Child_Profiles__Update_Profile catches an exception.
    ''' </summary>
    Private Const FILE_TAG = "frm_Pricing_Profile"

    ''' <summary>
    ''' Vehicle header whose Groups list the year and model handlers search with IndexOf, so it must
    ''' hold Selected_VGroup for their index lookups to work.
    ''' </summary>
    Private Selected_SVP As Vehicle_Pricing_Header__Detail
    ''' <summary>
    ''' Grid row shown for the entry being edited; Edit_Selected_Vehicle_Entry sets it, and the year
    ''' and model handlers refuse to run while it is Nothing.
    ''' </summary>
    Private Selected_VRow As GridEXRow
    ''' <summary>
    ''' Vehicle group being edited. Its position in Selected_SVP.Groups is used as the index into
    ''' Selected_Price_Group.Match_YMM_List, so the two lists must stay in the same order.
    ''' </summary>
    Private Selected_VGroup As Vehicle_Pricing___Detail

    ''' <summary>
    ''' Single handler for server replies, chosen by r.header; each case is the second half of a
    ''' request sent elsewhere in this form.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            Case WCF_Engine.Headers.Get_LORRILIA_Profile
                ' An empty result means the server had no such profile, so nothing is imported.
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile not found", "Import Profile")
                Else
                    Dim pp As New Pricing_Profile__Detail
                    pp.Decompile(r.Results.ToString)
                    Import__From_PP(pp)
                End If

            Case WCF_Engine.Headers.Save_LORRILIA_Profile, WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile
                ' The save button text is reset on success and on failure alike.
                buttSaveChanges.Text = "Save All Profile Changes"
                If Not r.Result_to_Boolean() Then
                    MessageBox.Show("Failed to save")
                    ' Marks the form as changed again so the failed edits are not treated as
                    ' saved.
                    Changes_Made()
                Else
                    ' On success the group is compiled into Selected_PP, the cached profile is
                    ' refreshed, and Orginal_Profile is rebuilt from the saved data, so later
                    ' access-change checks in Save_Changes compare against what was saved.
                    Selected_PP.Compile_v2(Selected_Price_Group)
                    Temp_Storage.update_Profile(Selected_PP)
                    Orginal_Profile.Decompile(Selected_PP.Compile)

                    ' Runs the ecommerce refresh on its own thread, with the profile ID as its
                    ' start argument, so the reply handler does not wait for it.
                    Dim t As New Threading.Thread(AddressOf Force_Ecom_Refresh__LORRILIA_Profile)
                    t.Start(Selected_PP.ID)

                    ' Reselects the current group so the controls reload from the saved profile.
                    Select_Group(CStr(cmbGroups.SelectedValue))
                End If

            Case WCF_Engine.Headers.Get_Child_Profile_List, WCF_Engine.Headers.Start_Child_Profile_List_Update
                ' Results hold profile IDs separated by "*"; the loop relies on Cut removing each
                ' piece from data until it is empty. For "12*0*7*", IDs 12 and 7 are queued and
                ' the 0 is skipped.
                Dim data As String = r.Results
                Dim id_ As Long
                While Not String.IsNullOrEmpty(data)
                    id_ = sLong(Cut(data, "*"))
                    If id_ <> 0 Then Profiles_To_Update.Enqueue(id_)
                End While

                ' The progress bar maximum is the queue length, and Child_Profiles__Next adds one
                ' per profile it sends.
                pbUpdate_Child.Value = 0
                pbUpdate_Child.Maximum = Profiles_To_Update.Count
                pbUpdate_Child.Visible = True
                lblUpdate_Child.Visible = True
                lblUpdate_Child.Text = "Starting to update " & CStr(Profiles_To_Update.Count) & " Profiles"
                Child_Profiles__Next()


            Case WCF_Engine.Headers.Get_Location_Profile
                ' A first string of "1" loads the master profile and refreshes the group list with
                ' its markers; any other value treats the result as a child profile to merge and
                ' send back.
                If r.s(0) = "1" Then
                    Master_Group = New Pricing_Profile__Detail
                    Master_Group.Decompile(r.Results.ToString)
                    ReAlignment()
                    Refresh_Group_list()
                Else
                    Child_Profiles__Update_Profile(r.Results)
                End If

            Case WCF_Engine.Headers.Update_Child_Profile_In_List
                ' Success moves the chain to the next queued profile. On failure the chain stops
                ' there and the start button is re-enabled, leaving the remaining IDs in the
                ' queue.
                If r.Result_to_Boolean() Then
                    Child_Profiles__Next()

                Else
                    lblUpdate_Child.Text = "Failed on " & r.l(0).ToString
                    buttStartUpdate.Enabled = True

                End If
            Case WCF_Engine.Headers.Get_Ana_Filter_List__Brand
                If Not String.IsNullOrWhiteSpace(r.Results) Then
                    ' The server sends brand names separated by "|". A new filter control is
                    ' loaded with the selected group's preferred list, exclusion list and
                    ' preferred-only flag, then shown in its own centred non-modal window.
                    Dim s() As String = r.Results.Split("|"c)
                    Dim sList = s.ToList
                    If sList IsNot Nothing AndAlso sList.Count <> 0 Then
                        ucBrandFilter = New uc_Filter
                        If ucBrandFilter.Parent IsNot Nothing Then ucBrandFilter.Parent.Controls.Remove(ucBrandFilter)
                        ucBrandFilter.LoadList(sList, Selected_Price_Group.Group.Perferred_Brand_List, Selected_Price_Group.Group.Exclusion_Brand_List, Selected_Price_Group.Group.Only_Quote_Perferred_Brands, "Brand")
                        ucBrandFilter.filterType = 0 ' brand lists
                        ucBrandFilter.Parent__Form = Me
                        Dim nForm As New Form
                        nForm.Text = "Brand Filter"
                        nForm.Size = ucBrandFilter.Size
                        nForm.StartPosition = FormStartPosition.CenterScreen
                        nForm.Controls.Add(ucBrandFilter)
                        nForm.Show()
                    End If
                End If
            Case WCF_Engine.Headers.Get_Ana_Filter_List__Vendor
                If Not String.IsNullOrWhiteSpace(r.Results) Then
                    ' Same as the brand case, but with the vendor lists and filterType 1.
                    Dim s() As String = r.Results.Split("|"c)
                    Dim sList = s.ToList
                    If sList IsNot Nothing AndAlso sList.Count <> 0 Then
                        ucVendorFilter = New uc_Filter
                        If ucVendorFilter.Parent IsNot Nothing Then ucVendorFilter.Parent.Controls.Remove(ucVendorFilter)
                        ucVendorFilter.LoadList(sList, Selected_Price_Group.Group.Perferred_Vendor_List, Selected_Price_Group.Group.Exclusion_Vendor_List, Selected_Price_Group.Group.Only_Quote_Perferred_Vendors, "Vendor")
                        ucVendorFilter.filterType = 1 ' vendor lists
                        ucVendorFilter.Parent__Form = Me

                        Dim nForm As New Form
                        nForm.Text = "Vendor Filter"
                        nForm.Size = ucVendorFilter.Size
                        nForm.StartPosition = FormStartPosition.CenterScreen
                        nForm.Controls.Add(ucVendorFilter)
                        nForm.Show()

                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Sorts the vehicle headers and price groups by group name, then rebuilds the group combo with
    ''' one item per price group, valued by group ID.
    ''' </summary>
    Private Sub Refresh_Group_list()

        Selected_PP.SVP__List.Sort(Function(xx As Vehicle_Pricing_Header__Detail, y As Vehicle_Pricing_Header__Detail) xx.Group.CompareTo(y.Group))
        Selected_PP.Pricing__List.Sort(Function(xx As Pricing__Match_Groups_v3, y As Pricing__Match_Groups_v3) xx.Group.Group.CompareTo(y.Group.Group))
        cmbGroups.Items.Clear()
        For Each Group_Item In Selected_PP.Pricing__List
            Dim item As New Janus.Windows.EditControls.UIComboBoxItem
            item.Text = Group_Item.Group.Group
            item.Value = Group_Item.Group.ID
            ' A group gets the star image only when Master_Group has a group with both the same
            ' name and the same ID; a name match alone is not enough.
            If Not IsNothing(Master_Group) Then
                For Each cGroup In Master_Group.Pricing__List
                    If Group_Item.Group.Group = cGroup.Group.Group AndAlso Group_Item.Group.ID = cGroup.Group.ID Then
                        item.Image = My.Resources.goldstart_small
                        Exit For
                    End If
                Next
            End If
            cmbGroups.Items.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Merges this profile's vehicle entries into a child profile received from the server, then
    ''' sends the result back under Update_Child_Profile_In_List. The reply to that send continues
    ''' the chain.
    ''' </summary>
    Private Sub Child_Profiles__Update_Profile(ByVal data As String)

        Try
            Dim npp As New Pricing_Profile__Detail
            npp.Decompile(data)

            ' The initial npp.SVP value is never used; s is rebuilt from the merged list before
            ' sending.
            Dim s As String = npp.SVP
            Dim eSVP, nSVP As Vehicle_Pricing_Header__Detail
            Dim ePrice As Part_Price__Detail
            Dim nsvp_id_list As New List(Of String)

            ' Each local header is matched to a child header by ID. When found, its messages and
            ' vehicle groups are copied over and its prices are synced; when not found, the local
            ' header object is added to the child list.
            For Each eSVP In Selected_PP.SVP__List
                For Each nSVP In npp.SVP__List
                    If nSVP.ID = eSVP.ID Then
                        'update object
                        nSVP.Message = eSVP.Message
                        nSVP.Messag_To_Customer = eSVP.Messag_To_Customer
                        nSVP.Groups.Clear()
                        nSVP.Groups.AddRange(eSVP.Groups.ToArray)

                        'sync pricing
SyncPricing:
                        ' Unlocked child prices are overwritten from the local price with the same
                        ' ID_Key, and removed when no local price has that key. Locked prices are
                        ' kept as they are. Removing an item breaks the For Each enumerator, so
                        ' the loop restarts at the label.
                        For Each nPrice In nSVP.Price_List
                            If nPrice.Lock_Price = False Then
                                ePrice = collect_Price(eSVP, nPrice.ID_Key)
                                If IsNothing(ePrice) Then
                                    nSVP.Price_List.Remove(nPrice)
                                    GoTo SyncPricing
                                Else
                                    nPrice.Decompile(ePrice.Compile)
                                End If
                            End If
                        Next

                        'sync pricing for new entries
                        For Each nPrice In eSVP.Price_List
                            ePrice = collect_Price(nSVP, nPrice.ID_Key)
                            If IsNothing(ePrice) Then
                                nSVP.Price_List.Add(nPrice)
                            End If
                        Next

                        ' Skips the append below, so matched headers are not added twice.
                        GoTo Completed_SVP
                    End If
                Next
                npp.SVP__List.Add(eSVP)

Completed_SVP:
                ' Every local header ID is recorded, whether merged or appended; the list marks
                ' which child headers survive.
                nsvp_id_list.Add(eSVP.ID)
            Next

            'check if any vehicle packages were deleted, then remove them
Remove_Vehicle_Loop:
            ' Child headers with no matching local ID are removed. The loop restarts after each
            ' removal because the enumerator cannot continue over a changed list.
            For Each nSVP In npp.SVP__List
                If Not nsvp_id_list.Contains(nSVP.ID) Then
                    npp.SVP__List.Remove(nSVP)
                    GoTo Remove_Vehicle_Loop
                End If
            Next

            'compile
            s = ""
            ' The update sends only the concatenated compiled vehicle headers, keyed by the child
            ' profile ID.
            For Each nSVP In npp.SVP__List
                s &= nSVP.Compile
            Next

            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Update_Child_Profile_In_List, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {s}, {npp.ID}, Nothing)

        Catch ex As Exception
            ' Any failure while merging or sending stops the chain: the message is shown and the
            ' start button is re-enabled.
            Logger.Record(ex, "Child_Profiles__Update_Profile", FILE_TAG, True)
            lblUpdate_Child.Text = "Failed to update profile"
            buttStartUpdate.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Linear search of a header's prices by ID_Key; it returns the first match, or Nothing if none
    ''' matches.
    ''' </summary>
    Private Function collect_Price(ByRef svp As Vehicle_Pricing_Header__Detail, ByVal id As String) As Part_Price__Detail

        For Each ePrice In svp.Price_List
            If ePrice.ID_Key = id Then Return ePrice
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Takes the next child location ID from the queue and asks the server for its profile. The
    ''' Get_Location_Profile reply then leads to Child_Profiles__Update_Profile.
    ''' </summary>
    Private Sub Child_Profiles__Next()

        ' An empty queue ends the run: the button is re-enabled and the bar is filled to its
        ' maximum.
        If Profiles_To_Update.Count = 0 Then
            buttStartUpdate.Enabled = True
            Beep()
            pbUpdate_Child.Value = pbUpdate_Child.Maximum
            lblUpdate_Child.Text = "Finished"
            Exit Sub
        End If

        Dim LocationID As Long = Profiles_To_Update.Dequeue

        lblUpdate_Child.Text = "Updating profile " & LocationID.ToString
        ' Guarded so that the bar value never exceeds its maximum.
        If pbUpdate_Child.Value < pbUpdate_Child.Maximum Then pbUpdate_Child.Value += 1
        ' The string argument "0" is sent with this request; only a "1" in the reply's first
        ' string is treated as the master profile.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {"0"}, {LocationID}, Nothing)

    End Sub

    ''' <summary>
    ''' Builds the column layout for each grid. Other methods look up cells by these exact names
    ''' ("ID", "Title", "Model", "Model_ID", "Year Range"), so renaming a column breaks those
    ''' lookups.
    ''' </summary>
    Private Sub Setup_GX()

        With gxAccess
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("ID").Visible = False
            .RootTable.Columns.Add("Title")
        End With

        With gxVS
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("Make")
            .RootTable.Columns.Add("Model")
            .RootTable.Columns.Add("Year(s)")
            .RootTable.Columns.Add("Group")
            .RootTable.SortKeys.Add("Make")
            .RootTable.SortKeys.Add("Model")
            .RootTable.SortKeys.Add("Year(s)")
            .RootTable.SortKeys.Add("Group")
        End With

        With gxSnapshot
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("Group")

            .RootTable.Columns.Add("Usage Key")
            .RootTable.Columns.Add("CoG")
            .RootTable.Columns.Add("Markup")
            .RootTable.Columns.Add("Parts")
            .RootTable.Columns.Add("Labor")
            .RootTable.Columns.Add("Svc and Prog")
            .RootTable.Columns.Add("Full Smart/RHK")
            .RootTable.Columns.Add("Upcharge")
            .RootTable.Columns.Add("Retail")
            .RootTable.Columns.Add("Quotable")
            .RootTable.Columns.Add("Notes")
            .RootTable.Columns.Add("Price Sync")

            .RootTable.Columns.Add("Message to Op")
            .RootTable.Columns.Add("Message to Customer")
        End With

        With gxPrices
            .RootTable = New GridEXTable
            ' The price grid's columns come from gxColumns, in that order.
            For Each s In gxColumns
                .RootTable.Columns.Add(s)
            Next
        End With


        With gxAna
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("Make")
            .RootTable.Columns.Add("Model")
            .RootTable.Columns.Add("Note").Visible = False
            .RootTable.SortKeys.Add("Make")
            .RootTable.SortKeys.Add("Model")
            .RootTable.Groups.Add("Make")
        End With

        With gxAna_Dups
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("Make")
            .RootTable.Columns.Add("Model")
            .RootTable.Columns.Add("Note")
            .RootTable.Columns.Add("Groups").Visible = False
            .RootTable.SortKeys.Add("Make")
            .RootTable.SortKeys.Add("Model")
        End With

        With gxVehicles
            .RootTable = New GridEXTable
            Dim col As New GridEXColumn("Make")
            .RootTable.Columns.Add(col)
            col = New GridEXColumn("Model")
            .RootTable.Columns.Add(col)
            col = New GridEXColumn("Make_ID")
            col.Visible = False
            .RootTable.Columns.Add(col)
            col = New GridEXColumn("Model_ID")
            col.Visible = False
            .RootTable.Columns.Add(col)
            col = New GridEXColumn("Year Range")
            .RootTable.Columns.Add(col)
            .AutomaticSort = True
            .RootTable.SortKeys.Add("Make")
            .RootTable.SortKeys.Add("Model")
            .RootTable.SortKeys.Add("Year Range")
        End With

    End Sub

    ''' <summary>
    ''' Packs every access-grid row as ID, "(la", Title and "Z4T4@" into Approved_Users. For rows
    ''' 5/Ops and 9/Admin this gives "5(laOpsZ4T4@9(laAdminZ4T4@".
    ''' </summary>
    Private Sub Access__Compile()

        Dim s As String = ""
        For Each oRow In gxAccess.GetRows
            s &= oRow.Cells("ID").Value & "(la" & oRow.Cells("Title").Value & "Z4T4@"
        Next
        Selected_PP.Approved_Users = s

    End Sub
    ''' <summary>
    ''' Reverses Access__Compile: it splits Approved_Users into records at "Z4T4@", then reads ID
    ''' and Title from each record at "(la", rebuilding the grid from empty.
    ''' </summary>
    Private Sub Access__Decompile()

        Dim s As String = Selected_PP.Approved_Users

        gxAccess.ClearItems()

        While Not String.IsNullOrEmpty(s)
            Dim s2 As String = Cut(s, "Z4T4@")

            Dim oRow As GridEXRow = gxAccess.AddItem
            oRow.BeginEdit()
            oRow.Cells("ID").Value = Cut(s2, "(la")
            oRow.Cells("Title").Value = Cut(s2, "(la")
            oRow.EndEdit()

        End While

        gxAccess.AutoSizeColumns()

    End Sub

    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged

        ' The change-code box turns yellow while empty, the same condition Save_Changes checks
        ' when a code is required.
        txtCode.BackColor = IIf(txtCode.Text = "", Color.Yellow, Color.White)

    End Sub

    ''' <summary>
    ''' Validates the change code, then sends the compiled profile. Header messages are copied into
    ''' the groups first, and the message boxes are copied into the selected group before compiling.
    ''' </summary>
    Public Sub Save_Changes()
        Sync_Groups_From_Headers()
        If Selected_Price_Group IsNot Nothing AndAlso Selected_Price_Group.Group IsNot Nothing Then
            Selected_Price_Group.Group.Message_To_Operator = txtMessage.Text
            Selected_Price_Group.Group.Message_To_Customer = txtMessage_To_Customer.Text
        End If
        Selected_PP.Compile()
        ' Profile ID 1 can be saved only by an administrator; this check comes before the
        ' change-code check.
        If Selected_PP.ID = 1 AndAlso
            Not My_Settings.is_Admin Then
            MessageBox.Show("Only administrators can change the default profile")

        ElseIf Not No_PW_Required AndAlso txtCode.Text = "" Then
            MessageBox.Show(Me, "You must enter the change code.  If you do not know the Change Code you must ask the person who created this profile", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim changed__access As Boolean = False
            ' Approved_Users must be recompiled from the grid before comparing, otherwise the
            ' comparison would use stale data. The flag is sent as the string form of the Boolean.
            Access__Compile()
            changed__access = (Selected_PP.Approved_Users <> Orginal_Profile.Approved_Users)

            buttSaveChanges.Text = "Saving Changes, Please Wait.."
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {Selected_PP.Compile_v2(Selected_Price_Group), CStr(changed__access)}, Nothing, Nothing)
            ' The profile's group list is updated before the server replies; the kept copy only
            ' on a successful reply. The button stays disabled until the reply arrives.
            Temp_Storage.update_Profile2(Selected_PP.Pricing__List, Selected_Price_Group)
            buttSaveChanges.Enabled = False

        End If

    End Sub
    Private Sub buttSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSaveChanges.Click
        Save_Changes()
    End Sub

    ''' <summary>
    ''' Shared by both year boxes. Car_Year receives the box text, and work happens only if the text
    ''' differs afterwards; the new range is then written to the vehicle group, the parallel
    ''' Match_YMM_List entry and the grid row.
    ''' </summary>
    Private Sub txtYearStart_Leave(sender As Object, e As EventArgs) Handles txtYearEnd.Leave, txtYearStart.Leave

        Dim s As String = sender.Text
        LORRILIA.Misc.Car_Year(sender.Text)
        If sender.Text <> s AndAlso Not IsNothing(Selected_VGroup) Then
            Selected_VGroup.Year_Range = Collect_Year_Range
            Dim i As Integer = Selected_SVP.Groups.IndexOf(Selected_VGroup)
            Selected_Price_Group.Match_YMM_List(i).Year_Range = Selected_VGroup.Year_Range
            With Selected_VRow
                .BeginEdit()
                .Cells("Year Range").Value = Selected_VGroup.Year_Range
                .EndEdit()
            End With
            Changes_Made()

        End If

    End Sub

    ''' <summary>
    ''' Acts only while the start-year box itself has focus, so text set by code while loading an
    ''' entry is not written back. The label serves as a placeholder shown while the box is empty.
    ''' </summary>
    Private Sub txtYearStart_TextChanged(sender As Object, e As EventArgs) Handles txtYearStart.TextChanged

        If Selected_VRow Is Nothing Then
            MsgBox("Please select a YMM range to edit", MsgBoxStyle.Critical)
            Exit Sub
        End If
        lblYearStart.Visible = (txtYearStart.Text = "")

        If Selected_VRow IsNot Nothing Then
            If Selected_VRow.Cells IsNot Nothing Then
                Dim o As Object = Nothing
                If Selected_VRow.Cells("Year Range") IsNot Nothing Then o = Selected_VRow.Cells("Year Range")
                If o IsNot Nothing AndAlso txtYearStart.TextBox.Focused AndAlso Not IsNothing(Selected_VGroup) Then
                    Selected_VGroup.Year_Range = Collect_Year_Range
                    Dim i As Integer = Selected_SVP.Groups.IndexOf(Selected_VGroup)
                    Selected_Price_Group.Match_YMM_List(i).Year_Range = Selected_VGroup.Year_Range
                    With Selected_VRow
                        .BeginEdit()
                        .Cells("Year Range").Value = Selected_VGroup.Year_Range
                        .EndEdit()
                    End With
                    Changes_Made()

                End If


            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as the start-year handler, but for the end-year box and its placeholder label.
    ''' </summary>
    Private Sub txtYearEnd_TextChanged(sender As Object, e As EventArgs) Handles txtYearEnd.TextChanged

        If Selected_VRow Is Nothing Then
            MsgBox("Please select a YMM range to edit", MsgBoxStyle.Critical)
            Exit Sub
        End If
        lblYearEnd.Visible = (txtYearEnd.Text = "")
        If Selected_VRow IsNot Nothing Then
            If Selected_VRow.Cells IsNot Nothing Then
                If Selected_VRow.Cells("Year Range") IsNot Nothing Then
                    If txtYearEnd.TextBox.Focused AndAlso Not IsNothing(Selected_VGroup) Then
                        Selected_VGroup.Year_Range = Collect_Year_Range
                        Dim i As Integer = Selected_SVP.Groups.IndexOf(Selected_VGroup)
                        Selected_Price_Group.Match_YMM_List(i).Year_Range = Selected_VGroup.Year_Range
                        With Selected_VRow
                            .BeginEdit()
                            .Cells("Year Range").Value = Selected_VGroup.Year_Range
                            .EndEdit()
                        End With
                        Changes_Made()
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking a placeholder label focuses the box under it.
    ''' </summary>
    Private Sub lblYearStart_Click(sender As Object, e As EventArgs) Handles lblYearStart.Click
        txtYearStart.Focus()
    End Sub

    Private Sub lblYearEnd_Click(sender As Object, e As EventArgs) Handles lblYearEnd.Click
        txtYearEnd.Focus()
    End Sub

    ''' <summary>
    ''' True when the selected vehicle header already has a group with this make, model and year
    ''' range. Callers must pass the model ID first, then the make ID.
    ''' </summary>
    Private Function Already_Exists(ByVal sModel As Integer, ByVal sMake As Integer, ByVal Year_Range As String) As Boolean

        For Each oGroup In Selected_SVP.Groups
            If oGroup.Make_ID = sMake AndAlso oGroup.Model_ID = sModel AndAlso oGroup.Year_Range = Year_Range Then Return True
        Next

        Return False

    End Function

    ''' <summary>
    ''' The row's position in gxPrices is used as the index into Match_Items_List, so the grid rows
    ''' must be in the same order as that list.
    ''' </summary>
    Private Sub Edit_Selected_Vehicle_Entry(ByVal oRow As GridEXRow)

        If IsNothing(oRow) Then Exit Sub
        Selected_VRow = oRow
        Dim id As Integer = gxPrices.GetRows.ToList.IndexOf(oRow)
        Selected_Price_Item = Selected_Price_Group.Match_Items_List(id)
        Loaditem(Selected_Price_Item)
    End Sub

    ''' <summary>
    ''' Context-menu handler: the grid row travels in the menu item's Tag, and the item's position
    ''' picks the action (0 edit, 1 remove).
    ''' </summary>
    Private Sub MenuItem_Click(sender As System.Object, e As System.EventArgs)

        Dim oMenuItem As MenuItem = sender
        Dim oRow As GridEXRow = oMenuItem.Tag

        Select Case oMenuItem.Index

            Case 0
                Edit_Selected_Vehicle_Entry(oRow)

            Case 1
                Remove_Selected_Vehicle_Entry(oRow)

        End Select

    End Sub

    ''' <summary>
    ''' Removes the list entry and the grid row at the same position, keeping the two aligned. The
    ''' entry is also stored in Selected_Price_Item before removal.
    ''' </summary>
    Private Sub Remove_Selected_Vehicle_Entry(ByVal oRow As GridEXRow)

        If IsNothing(oRow) Then Exit Sub

        Dim id As Integer = gxPrices.GetRows.ToList.IndexOf(oRow)

        Selected_Price_Item = Selected_Price_Group.Match_Items_List(id)

        Selected_Price_Group.Match_Items_List.RemoveAt(id)

        oRow.Delete()

        Changes_Made()

    End Sub

    ''' <summary>
    ''' Applies a model choice only when the combo has focus and the edited row is still selected,
    ''' so combo reloads done by code change nothing. The model ID is mirrored into Match_YMM_List
    ''' at the group's index, and the row's name and ID cells are both updated.
    ''' </summary>
    Private Sub cmbModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModel.SelectedIndexChanged

        If Selected_VRow Is Nothing Then
            MsgBox("Please select a YMM range to edit", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If cmbModel.Focused AndAlso Not IsNothing(Selected_VGroup) AndAlso Not IsNothing(Selected_VRow) AndAlso Selected_VRow.Selected Then

            Selected_VGroup.Model_ID = cmbModel.SelectedValue
            Selected_VGroup.Model_Name = cmbModel.SelectedItem.Text
            Dim i As Integer = Selected_SVP.Groups.IndexOf(Selected_VGroup)
            Selected_Price_Group.Match_YMM_List(i).Model_ID = cmbModel.SelectedValue
            With Selected_VRow
                .BeginEdit()
                .Cells("Model").Value = Selected_VGroup.Model_Name
                .Cells("Model_ID").Value = Selected_VGroup.Model_ID
                .EndEdit()
            End With
            Changes_Made()


        End If
    End Sub

End Class
End Namespace
