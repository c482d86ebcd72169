Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.LORRILIA
''' <summary>
''' What the v3 profile editor does its own way: a price group is a Pricing__Match_Groups_v3
''' (Selected_Price_Group) beside its vehicle header (Selected_SVP, same ID); its prices are match
''' items shown in gxPrices and edited in ucOverride; and the menus that v2 has no code for.
''' </summary>
Partial Public Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>The location's e-commerce settings the profile was opened from (uc_EComm_Settings).</summary>
    Public Selected_Settings As EComm_Settings

    Private Dup__Selected_Make As MM.Make__Detail
    Private Dup__Selected_Model As MM.Model__Detail
    Private Search_Terms As String
    Private Search_Terms_New As String

#Region "Groups and items"
    ''' <summary>Selects the group with this ID: its vehicle header and its v3 price group.</summary>
    Private Sub Select_Group(ByVal s As String)
        ' Header and v3 group are looked up by the same string ID, and the first match wins in
        ' each list; either lookup can come back Nothing.
        Selected_SVP = Selected_PP.SVP__List.FirstOrDefault(Function(x) x.ID = s)
        Selected_Price_Group = Selected_PP.Pricing__List.FirstOrDefault(Function(x) x.Group.ID = s)
        If IsNothing(Selected_Price_Group) AndAlso Not IsNothing(Selected_SVP) Then
            ' A header written before the v3 fields gets its group from the header itself.
            Selected_Price_Group = New Pricing__Match_Groups_v3().Decompile(Selected_SVP.Compile).FirstOrDefault
            If Not IsNothing(Selected_Price_Group) Then Selected_PP.Pricing__List.Add(Selected_Price_Group)
        End If
        ' The screen and item selection are cleared before anything loads, so when either lookup
        ' failed the editor stays empty instead of keeping the previous group's values.
        Me.Clear_Screen()
        Selected_Price_Item = Nothing
        If IsNothing(Selected_SVP) OrElse IsNothing(Selected_Price_Group) Then Return
        ' Refresh_SVP dereferences both Selected_SVP and Selected_Price_Group, which the return
        ' above guarantees are set.
        Refresh_SVP()
        ' Select_Usage_Key is a pending match key. After the grid is filled, the row whose Match
        ' Key equals it is selected and its item loaded. The key is then cleared so it applies
        ' once; if no row matches, it stays set for the next selection.
        If Not String.IsNullOrEmpty(Select_Usage_Key) Then
            For Each row In Me.gxPrices.GetRows
                If row.Cells("Match Key").Value = Select_Usage_Key Then
                    Me.gxPrices.SelectedItems.Clear()
                    ' Set before Show_Prices, which finds the item by this row's position in
                    ' gxPrices.
                    Selected_PPRow = row
                    Show_Prices()
                    Select_Usage_Key = ""
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets every group and item control, and loads Nothing into ucOverride so the item editor no
    ''' longer holds an item from the previous group.
    ''' </summary>
    Private Sub Clear_Screen()
        gxVehicles.ClearItems()
        txtGroupTitle.Text = ""
        txtgroupname.Text = ""
        cbNotQuotable.Checked = False
        gxPrices.ClearItems()
        txtMessage.Text = ""
        txtMessage_To_Customer.Text = ""
        cbLockPrice.Checked = False
        ucOverride.Load_Item(Nothing)
    End Sub

    Private Sub Refresh_SVP()
        If IsNothing(Selected_SVP) Then Return
        ' Delete and Clone become available only once a group is actually shown.
        buttDelete_Group.Enabled = True
        buttClone_Group.Enabled = True
        gxVehicles.ClearItems()
        ' The title comes from the header and the name from the v3 group, so the two can differ;
        ' txtgroupname writes both when edited.
        Me.txtGroupTitle.Text = Selected_SVP.Group
        Me.txtgroupname.Text = Selected_Price_Group.Group.Group
        ' The checkbox is the inverse of Quotable: checked means the group cannot be quoted.
        Me.cbNotQuotable.Checked = Not Selected_Price_Group.Group.Quotable
        Me.txtMessage.Text = Selected_Price_Group.Group.Message_To_Operator
        Me.txtMessage_To_Customer.Text = Selected_Price_Group.Group.Message_To_Customer
        ' One vehicle row per header entry, carrying the make and model IDs along with the display
        ' names.
        For Each item In Selected_SVP.Groups
            With gxVehicles.AddItem
                .BeginEdit()
                .Cells("Make").Value = item.Make_Name
                .Cells("Model").Value = item.Model_Name
                .Cells("Make_ID").Value = item.Make_ID
                .Cells("Model_ID").Value = item.Model_ID
                .Cells("Year Range").Value = item.Year_Range
                .EndEdit()
            End With
        Next
        ' The v3 entries follow the header's vehicles one to one.
        Selected_Price_Group.Match_YMM_List.Clear()
        For Each item In Selected_SVP.Groups
            Dim y As New Pricing__Match_YMM_v3.YMMType
            Dim s As String = item.Compile
            y.Decompile(s)
            Selected_Price_Group.Match_YMM_List.Add(y)
        Next
        Refresh_Price_List()
        ' The item panel and price grid are enabled only after a group's data is loaded.
        Me.SplitContainer5.Enabled = True
        Me.gxPrices.Enabled = True
    End Sub

    ''' <summary>One row per match item, in list order (a row's position is its item's index).</summary>
    Private Sub Refresh_Price_List()
        If IsNothing(Selected_Price_Group) Then Return
        Me.gxPrices.ClearItems()
        ' Rows are added in list order, and Show_Prices relies on this to map a row's position to
        ' an item index.
        For Each it In Selected_Price_Group.Match_Items_List
            With Me.gxPrices.AddItem()
                .BeginEdit()
                ' gxColumns and itemNames are parallel arrays: column i shows the public field of
                ' ItemType whose name is itemNames(i), read by reflection.
                For i As Integer = 0 To gxColumns.Count - 1
                    Dim f = GetType(Pricing__Match_Items_v3.ItemType).GetField(itemNames(i))
                    Dim v = f.GetValue(it)
                    ' Action is stored as a number and shown as the actionDesc entry at that
                    ' index.
                    If itemNames(i) = "Action" Then
                        v = IIf(it.Action >= 0 AndAlso it.Action < actionDesc.Count, actionDesc(it.Action), it.Action.ToString)
                    ElseIf TypeOf v Is Decimal AndAlso cbApply_Mods.Checked Then
                        Select Case itemNames(i)
                            Case "Labor" : v = it.Lookup_With_Mod(it.Labor, Selected_PP.Mod_Labor)
                            Case "CoG" : v = it.Lookup_With_Mod(it.CoG, Selected_PP.Mod_CoG)
                            Case "Upcharge" : v = it.Lookup_With_Mod(it.Upcharge, Selected_PP.Mod_Upcharge)
                            Case "ServiceProgramming" : v = it.Lookup_With_Mod(it.ServiceProgramming, Selected_PP.Mod_ServiceProgramming)
                        End Select
                    ElseIf itemNames(i) = "Markup" AndAlso cbApply_Mods.Checked Then
                        ' This branch is reached only when the Markup value is not a Decimal,
                        ' since the branch above takes every decimal.
                        v = it.Markup_With_Mod(Selected_PP.Mod_Markup)
                    End If
                    .Cells(gxColumns(i)).Value = v
                Next
                .EndEdit()
            End With
        Next
        Me.gxPrices.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Maps the selected row back to its item by position. Because Refresh_Price_List adds one row
    ''' per item in order, row 2 is Match_Items_List(2).
    ''' </summary>
    Private Sub Show_Prices()
        If IsNothing(Selected_PPRow) OrElse IsNothing(Selected_Price_Group) Then Return
        Dim id As Integer = gxPrices.GetRows.ToList.IndexOf(Selected_PPRow)
        ' A row that is no longer in the grid (index -1) or lies past the list leaves the current
        ' item unchanged.
        If id < 0 OrElse id >= Selected_Price_Group.Match_Items_List.Count Then Return
        Selected_Price_Item = Selected_Price_Group.Match_Items_List(id)
        Loaditem(Selected_Price_Item)
    End Sub

    ''' <summary>Shows the item in the item editor; edits go straight into it.</summary>
    Private Sub Loaditem(item As Pricing__Match_Items_v3.ItemType)
        ' Nothing empties the editor; the lock box is then unchecked because of the AndAlso guard.
        ucOverride.Load_Item(item)
        cbLockPrice.Checked = Not IsNothing(item) AndAlso item.Lock_Price
    End Sub

    Private Sub ucOverride_Item_Changed()
        ' The profile is marked changed, but gxPrices is not redrawn here.
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Builds a flat table of every item in every group. Unlike gxPrices, values here always have
    ''' the profile modifiers applied, whatever cbApply_Mods says.
    ''' </summary>
    Private Sub Refresh_Snapshot()
        Me.gxSnapshot.ClearItems()
        ' The Price Sync column is visible only while the master pricing menu item (Auto_Sync) is
        ' checked.
        Me.gxSnapshot.RootTable.Columns("Price Sync").Visible = Me.MasterPricingProfileToolStripMenuItem.Checked
        For Each g In Selected_PP.Pricing__List
            For Each it In g.Match_Items_List
                With Me.gxSnapshot.AddItem
                    .BeginEdit()
                    .Cells("Group").Value = g.Group.Group
                    .Cells("Usage Key").Value = it.ID_Key
                    .Cells("Markup").Value = Currency.Empty_Or_Money_Or_Percent(it.Markup_With_Mod(Selected_PP.Mod_Markup))
                    ' Mod_Markup may be Nothing; an empty string is passed in that case.
                    .Cells("Parts").Value = Currency.Empty_Or_Money(it.Parts(If(Selected_PP.Mod_Markup, ""), Selected_PP.Mod_CoG))
                    .Cells("Labor").Value = Currency.Empty_Or_Money(it.Lookup_With_Mod(it.Labor, Selected_PP.Mod_Labor))
                    .Cells("CoG").Value = Currency.Empty_Or_Money(it.Lookup_With_Mod(it.CoG, Selected_PP.Mod_CoG))
                    .Cells("Svc and Prog").Value = Currency.Empty_Or_Money(it.Lookup_With_Mod(it.ServiceProgramming, Selected_PP.Mod_ServiceProgramming))
                    ' The full price is computed once and reused for Retail. For example, a full
                    ' price of 120 and a modified upcharge of 15 give a Retail of 135.
                    Dim full_price = it.get_Full_Price(Selected_PP.Mod_Labor, If(Selected_PP.Mod_Markup, ""), Selected_PP.Mod_CoG, Selected_PP.Mod_ServiceProgramming)
                    .Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(full_price)
                    .Cells("Upcharge").Value = Currency.Empty_Or_Money(it.Lookup_With_Mod(it.Upcharge, Selected_PP.Mod_Upcharge))
                    .Cells("Retail").Value = Currency.Empty_Or_Money(full_price + it.Lookup_With_Mod(it.Upcharge, Selected_PP.Mod_Upcharge))
                    .Cells("Quotable").Value = IIf(g.Group.Quotable, "Quotable", "Refer To Locksmith")
                    .Cells("Notes").Value = it.Notes
                    .Cells("Message to Customer").Value = g.Group.Message_To_Customer
                    .Cells("Message to Op").Value = g.Group.Message_To_Operator
                    ' When the profile is not synced, every row reads Sync Disabled regardless of
                    ' its lock. Otherwise each item's Lock_Price decides.
                    If Selected_PP.is_Synced() = False Then
                        .Cells("Price Sync").Value = "Sync Disabled"
                    Else
                        .Cells("Price Sync").Value = IIf(it.Lock_Price, "Price Locked", "Price will Sync")
                    End If
                    .EndEdit()
                End With
            Next
        Next
        Me.gxSnapshot.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Before saving: every group gets the vehicles and the name of its header (same ID), and a
    ''' header with no group yet gets one.
    ''' </summary>
    Private Sub Sync_Groups_From_Headers()
        For Each svp In Selected_PP.SVP__List
            Dim g = Selected_PP.Pricing__List.FirstOrDefault(Function(x) x.Group.ID = svp.ID)
            If IsNothing(g) Then
                g = New Pricing__Match_Groups_v3().Decompile(svp.Compile).FirstOrDefault
                If IsNothing(g) Then Continue For
                Selected_PP.Pricing__List.Add(g)
            End If
            ' The header's name overwrites the group's name; txtgroupname keeps the two equal
            ' during editing anyway.
            g.Group.Group = svp.Group
            g.Match_YMM_List.Clear()
            For Each item In svp.Groups
                Dim y As New Pricing__Match_YMM_v3.YMMType
                Dim s As String = item.Compile
                y.Decompile(s)
                g.Match_YMM_List.Add(y)
            Next
        Next
    End Sub

    Private Sub Force_Ecom_Refresh__LORRILIA_Profile(ByVal id As Object)
        ' Passes the call through to the e-commerce manager with the given ID.
        Ecomm.Mgr.Force_Ecom_Refresh__LORRILIA_Profile(id)
    End Sub
#End Region

#Region "Menus and boxes v2 has no code for"
    Private Sub frm_Pricing_Profile_v3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' If another handler cancelled the close, the form stays open and keeps its response
        ' handler. Otherwise the handler is detached so the closed form no longer receives WCF
        ' responses.
        If e.Cancel Then Return
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub BrandFilterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrandFilterToolStripMenuItem.Click
        ' Needs a selected group, though the request itself identifies only the profile
        ' (Selected_PP.ID) and this page (my_page_id).
        If IsNothing(Selected_Price_Group) Then Return
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Ana_Filter_List__Brand, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_PP.ID}, Nothing)
    End Sub

    Private Sub VendorFilterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VendorFilterToolStripMenuItem.Click
        If IsNothing(Selected_Price_Group) Then Return
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Ana_Filter_List__Vendor, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_PP.ID}, Nothing)
    End Sub

    Private Sub ExportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem1.Click
        ' Each export writes the grid as currently shown, named after the profile title.
        Export_PHASEOUT.v2(gxSnapshot, "Pricing Snapshot", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem2.Click
        Export_PHASEOUT.v2(gxAna, "Pricing Analysis", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem3.Click
        Export_PHASEOUT.v2(gxAna_Dups, "Pricing Duplicates", Selected_PP.Title)
    End Sub

    Private Sub GlobalModsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalModsToolStripMenuItem.Click
        ' Toggles the global modifiers panel; the menu check mirrors its visibility.
        pGlobalMods.Visible = Not pGlobalMods.Visible
        GlobalModsToolStripMenuItem.Checked = pGlobalMods.Visible
    End Sub

    Private Sub GuideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuideToolStripMenuItem.Click
        ' User help for the analysis grids (gxAna and gxAna_Dups).
        MessageBox.Show("Not Assigned: models of the locksmith vehicle list that no group of this profile holds; a customer asking for one is referred to a locksmith." & vbCrLf & vbCrLf &
                        "Duplicates: models that more than one group holds for the same years; only one group can price them." & vbCrLf & vbCrLf &
                        "Right-click a row to add the model to a group or to change a group's year range.", "Analysis Guide")
    End Sub

    ''' <summary>Writes the whole profile to a JSON file.</summary>
    Private Sub AllToJSONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllToJSONToolStripMenuItem.Click
        ' The default file name is the profile title with a .json extension.
        Using d As New SaveFileDialog With {.Filter = "JSON|*.json", .FileName = Selected_PP.Title & ".json"}
            If d.ShowDialog <> DialogResult.OK Then Return
            ' The whole profile object is serialized with Json.NET, indented; an existing file of
            ' that name is replaced.
            IO.File.WriteAllText(d.FileName, JsonConvert.SerializeObject(Selected_PP, Formatting.Indented))
        End Using
    End Sub

    ''' <summary>Imports the groups of a profile written to JSON (AllToJSON).</summary>
    Private Sub JSONFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JSONFileToolStripMenuItem.Click
        Using d As New OpenFileDialog With {.Filter = "JSON|*.json"}
            If d.ShowDialog <> DialogResult.OK Then Return
            ' Json.NET returns Nothing for a file holding only null, and the import then stops.
            Dim pp = JsonConvert.DeserializeObject(Of Pricing_Profile__Detail)(IO.File.ReadAllText(d.FileName))
            If IsNothing(pp) Then Return
            pp.Decompile__SVP()
            pp.Decompile__PricingList()
            Import__From_PP(pp)
        End Using
    End Sub

    Private Sub MasterPricingProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterPricingProfileToolStripMenuItem.Click
        ' Toggles the profile's Auto_Sync and marks the profile changed. The menu check also
        ' controls whether the snapshot shows the Price Sync column.
        Selected_PP.Auto_Sync = Not Selected_PP.Auto_Sync
        MasterPricingProfileToolStripMenuItem.Checked = Selected_PP.Auto_Sync
        Changes_Made()
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem1.Click
        ' Toggles exception syncing the same way as the pricing sync above.
        Selected_PP.Auto_Sync_Exceptions = Not Selected_PP.Auto_Sync_Exceptions
        MasterExceptionsProfileToolStripMenuItem1.Checked = Selected_PP.Auto_Sync_Exceptions
        Changes_Made()
    End Sub

    ''' <summary>Adds a user (ID and name) to the profile's access list.</summary>
    Private Sub buttAddAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddAccess.MouseUp
        ' InputBox returns an empty string on Cancel, so cancelling the ID prompt adds nothing. A
        ' blank name is allowed; FormattingRow highlights such rows.
        Dim id As String = InputBox("User ID", "Add Access").Trim
        If String.IsNullOrEmpty(id) Then Return
        Dim title As String = InputBox("Name", "Add Access").Trim
        With gxAccess.AddItem
            .BeginEdit()
            .Cells("ID").Value = id
            .Cells("Title").Value = title
            .EndEdit()
        End With
        ' The grid is compiled back into the profile's access data after every add, so the grid
        ' and the profile agree.
        Access__Compile()
        Changes_Made()
    End Sub

    Private Sub gxAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAccess.MouseUp
        ' The menu appears only on a right-click with a row selected.
        If e.Button <> MouseButtons.Right OrElse gxAccess.SelectedItems.Count = 0 Then Return
        Dim m As New ContextMenu
        m.MenuItems.Add("Remove", Sub()
                                      ' Only the first selected row is removed, and the access
                                      ' data is then recompiled from the grid.
                                      gxAccess.SelectedItems(0).GetRow.Delete()
                                      Access__Compile()
                                      Changes_Made()
                                  End Sub)
        m.Show(gxAccess, e.Location)
    End Sub

    Private Sub gxAccess_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAccess.FormattingRow
        ' Appending "" turns a Nothing cell value into an empty string, so empty and missing names
        ' are both highlighted.
        If String.IsNullOrEmpty(e.Row.Cells("Title").Value & "") Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.MistyRose}
    End Sub

    ''' <summary>Makes this profile an e-commerce override profile and saves it.</summary>
    Private Sub buttConvertToEcomOverride_Click(sender As Object, e As EventArgs) Handles buttConvertToEcomOverride.Click
        ' On Yes, the type is changed, the profile is marked changed and is saved at once.
        If MessageBox.Show("Convert this profile to an E-Commerce override profile?", "Convert", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return
        Selected_PP.Profile_Type = Pricing_Profile__Detail.Profile_Types.EComm_Override
        Changes_Made()
        Save_Changes()
    End Sub

    ''' <summary>Right-click on an item: edit it, remove it, or add a new one.</summary>
    Private Sub gxPrices_MouseUp(sender As Object, e As MouseEventArgs) Handles gxPrices.MouseUp
        ' The menu is offered only while a group is selected, since every action works on its
        ' items.
        If e.Button <> MouseButtons.Right OrElse IsNothing(Selected_Price_Group) Then Return
        Dim m As New ContextMenu
        If gxPrices.SelectedItems.Count > 0 Then
            Dim row = gxPrices.SelectedItems(0).GetRow
            ' Edit and Remove share MenuItem_Click, which receives the row through the menu item's
            ' Tag.
            m.MenuItems.Add("Edit", AddressOf MenuItem_Click).Tag = row
            m.MenuItems.Add("Remove", AddressOf MenuItem_Click).Tag = row
        End If
        m.MenuItems.Add("New Item", Sub()
                                        ' The new key is "%" plus the list count plus one; with
                                        ' three items the new key is "%4".
                                        Dim it As New Pricing__Match_Items_v3.ItemType With {.ID_Key = "%" & (Selected_Price_Group.Match_Items_List.Count + 1)}
                                        Selected_Price_Group.Match_Items_List.Add(it)
                                        ' The new item shows as the last row and is loaded into
                                        ' the editor; Selected_PPRow is not changed.
                                        Refresh_Price_List()
                                        Loaditem(it)
                                        Changes_Made()
                                    End Sub)
        m.Show(gxPrices, e.Location)
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        ' Only typing by the user (the box has focus) renames the profile; text set while loading
        ' does not mark changes.
        If Not txtTitle.Focused Then Return
        Selected_PP.Title = txtTitle.Text.Trim
        Me.Text = Selected_PP.Title
        Changes_Made()
    End Sub

    ''' <summary>Renames the selected group (its v3 group and its vehicle header).</summary>
    Private Sub txtgroupname_TextChanged(sender As Object, e As EventArgs) Handles txtgroupname.TextChanged
        ' Same focus guard through the hosted TextBox. Both the v3 group and its header get the
        ' trimmed name so they stay equal.
        If Not txtgroupname.TextBox.Focused OrElse IsNothing(Selected_Price_Group) Then Return
        Selected_Price_Group.Group.Group = txtgroupname.Text.Trim
        If Not IsNothing(Selected_SVP) Then Selected_SVP.Group = txtgroupname.Text.Trim
        ' The group list entry is renamed too, so the selector shows the new name.
        If Not IsNothing(cmbGroups.SelectedItem) Then cmbGroups.SelectedItem.Text = txtgroupname.Text.Trim
        Changes_Made()
    End Sub
#End Region

End Class
End Namespace
