' Lets the user work on the vehicle groups and price lists of the selected pricing profile
' (Selected_PP). It covers a duplicate-analysis grid whose context menu can jump to a conflicting
' group, narrow its year range or remove the vehicle from it, plus the group view and the
' price-entry editor. Choosing a group (Select_Group) sets Selected_SVP, and Refresh_SVP then
' fills the vehicle grid and calls Refresh_Price_List to fill the price grid. Choosing a price row
' sets Selected_PPRow, and Show_Prices then sets Selected_PPItem, whose totals are recomputed and
' written back into the entry. Edits change the shared in-memory profile objects and are then
' reported through Changes_Made.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports Janus.Windows.GridEX
Imports TPop.PRIRELOR.Web_API
Imports System.Web.Script.Serialization

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits Form

    ''' <summary>
    ''' Clears the analysis grid and runs Refresh_Analysis__Thread on a separate thread instead of
    ''' the UI thread; the menu strip is disabled before the thread starts.
    ''' </summary>
    Private Sub RefreshUnassignedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshUnassignedToolStripMenuItem.Click
        MenuStrip2.Enabled = False
        Me.gxAna.ClearItems()
        Dim T As New System.Threading.Thread(AddressOf Refresh_Analysis__Thread)
        T.Start()
    End Sub

    Private Sub gxAna_Dups_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxAna_Dups.FormattingRow

    End Sub

    ''' <summary>
    ''' Builds a context menu for the selected duplicate row, with one block per group that holds
    ''' the same vehicle. The row is kept in selected_Dup_Row so the update and remove handlers can
    ''' delete it later.
    ''' </summary>
    Private Sub gxAna_Dups_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxAna_Dups.MouseUp
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        selected_Dup_Row = gxAna_Dups.SelectedItems(0).GetRow
        Dim S = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Groups").Value, String)

        Selected_Issues__Is_Multi = False

        Dim C As New ContextMenu
        C.MenuItems.Add("Year Conflicts")
        C.MenuItems.Add("-")
        Dim count As Integer = 0
        Dim ME_List As New List(Of Ana_Entry)
        Do Until String.IsNullOrEmpty(S)
            Dim entry As New Ana_Entry
            entry.Decompile(S)
            ' 99999 is turned into 0, which the comparisons below treat as an open-ended range.
            If entry.Year_End = 99999 Then entry.Year_End = 0
            ME_List.Add(entry)
        Loop
        For Each entry In ME_List
            Dim SVPH = Selected_PP.get_Group(entry.Group_UID)
            ' Entries whose group UID is no longer in the selected profile get no menu block.
            If IsNothing(SVPH) Then Continue For
            Dim M1 As New MenuItem(entry.Group)
            M1.MenuItems.Add("Goto this Group", AddressOf menu__Goto_Dup).Tag = entry.Compile
            Dim M2 As New MenuItem("Remove Completely from this group")
            M2.MenuItems.Add("Confirm", AddressOf menu__Remove_Dup).Tag = entry.Compile
            M1.MenuItems.Add(M2)

            For Each ME__Target In ME_List
                If ME__Target.Group_UID = entry.Group_UID Then Continue For
                ' Compares this entry with every other group's entry and offers a range that stops
                ' the overlap. Example: entry 2010 to open and target 2015 to 2018 gives an offer
                ' of 2010 to 2014. Entry 2016 to open and target 2010 to 2015 gives an offer of
                ' 2016 to open. Equal start years give no offer.
                If entry.Year_Start < ME__Target.Year_Start Then
                    M1.MenuItems.Add("Change Year Range to " & Collect_Year_Range(entry.Year_Start, ME__Target.Year_Start - 1), AddressOf menu__Update_Dup).Tag = entry.Compile
                ElseIf entry.Year_Start > ME__Target.Year_Start AndAlso ME__Target.Year_End <> 0 AndAlso (entry.Year_End = 0 OrElse ME__Target.Year_End < entry.Year_End) Then
                    M1.MenuItems.Add("Change Year Range to " & Collect_Year_Range(ME__Target.Year_End + 1, entry.Year_End), AddressOf menu__Update_Dup).Tag = entry.Compile
                End If
                ' Counts pairs of entries from different groups, whether or not an offer was
                ' added. Two entries give 2 and three entries give 6, so only three or more groups
                ' push count past 2.
                count += 1
            Next
            M1.MenuItems.Add("-")
            M1.MenuItems.Add(SVPH.get_PriceList_Short)

            ' Each piece is trimmed, which also drops any line-feed left on a piece by the split.
            Dim lines As String() = SVPH.get_Message_Chopped.Split(vbCrLf)
            For Each line As String In lines
                M1.MenuItems.Add(line.Trim)
            Next

            ' A header item with the entry's year range goes above that group's submenu.
            C.MenuItems.Add(Collect_Year_Range(entry.Year_Start, CInt(IIf(entry.Year_End = 99999, 0, entry.Year_End))))
            C.MenuItems.Add(M1)
            C.MenuItems.Add("-")

        Next
        ' In multi mode the update and remove handlers rerun the duplicate analysis instead of
        ' deleting just this row, because fixing one pair may leave others.
        If count > 2 Then
            Selected_Issues__Is_Multi = True
        End If
        C.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Decodes the tag, selects the combo item whose text matches the group name, then switches to
    ''' the group tab. Setting SelectedItem raises cmbGroups_SelectedIndexChanged, which loads the
    ''' group through Select_Group.
    ''' </summary>
    Private Sub menu__Goto_Dup(ByVal sender As Object, ByVal e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim group = CType(sender.tag, String)

        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)
        For Each Jitem As Janus.Windows.EditControls.UIComboBoxItem In cmbGroups.Items
            If Jitem.Text = entry.Group Then
                cmbGroups.SelectedItem = Jitem
                Exit For
            End If
        Next

        tcMain.SelectedTab = UiTabPage4

    End Sub

    ''' <summary>
    ''' The new range is taken from the menu text by stripping the fixed prefix, so it is already in
    ''' Collect_Year_Range format. The vehicle is matched by make and model from the selected row
    ''' plus the range rebuilt from the decoded tag, so a stored Year_Range in a different format
    ''' never matches and nothing changes.
    ''' </summary>
    Private Sub menu__Update_Dup(ByVal sender As MenuItem, ByVal e As EventArgs)
        Dim txt = sender.Text.Replace("Change Year Range to ", "")
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim group = CType(sender.tag, String)
        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)

        For Each SVP In Selected_PP.SVP__List
            If SVP.Group = entry.Group Then
                For Each item In SVP.Groups
                    ' Only the first matching vehicle in each group with this name is changed.
                    ' Exit For leaves the inner loop only, so the outer loop still visits other
                    ' groups that share the name.
                    If item.Make_Name = make AndAlso item.Model_Name = model AndAlso item.Year_Range = year_range Then
                        item.Year_Range = txt

                        ' With a single conflict, the analysis is finished and the row is dropped
                        ' from the grid. In multi mode the row stays and the analysis restarts
                        ' below.
                        If Selected_Issues__Is_Multi = False Then
                            Refresh_Analysis__Dup_Finished()
                            If Not IsNothing(selected_Dup_Row) Then
                                selected_Dup_Row.Delete()
                            End If
                        End If
                        ' The group editor is redrawn only when the changed group is the one on
                        ' screen, matched by name against the combo text.
                        If SVP.Group = Me.cmbGroups.Text Then
                            Refresh_Selected_Entry()
                        End If
                        Changes_Made()
                        If Selected_Issues__Is_Multi = False Then
                            Exit For
                        Else
                            Refresh_Analysis_Dup__Start()
                            Exit For
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reloads the current group by its combo value (the SVP ID), since Select_Group matches on ID
    ''' rather than on name.
    ''' </summary>
    Private Sub Refresh_Selected_Entry()
        Clear_Screen()
        Select_Group(CType(Me.cmbGroups.SelectedValue, String))
    End Sub
    ''' <summary>
    ''' Same search as menu__Update_Dup, but the matched vehicle is removed from the group. Leaving
    ''' the loop right after Remove means enumeration does not go on over the changed collection.
    ''' </summary>
    Private Sub menu__Remove_Dup(ByVal sender As Object, ByVal e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim group = CType(sender.tag, String)

        Dim make = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Make").Value, String)
        Dim model = CType(gxAna_Dups.SelectedItems(0).GetRow.Cells("Model").Value, String)
        Dim entry As New Ana_Entry
        entry.Decompile(group)
        Dim year_range = Collect_Year_Range(entry.Year_Start, entry.Year_End)

        For Each SVP In Selected_PP.SVP__List
            If SVP.Group = entry.Group Then
                For Each item In SVP.Groups
                    If item.Make_Name = make AndAlso item.Model_Name = model AndAlso item.Year_Range = year_range Then
                        SVP.Groups.Remove(item)

                        If Selected_Issues__Is_Multi = False Then
                            Refresh_Analysis__Dup_Finished()
                            If Not IsNothing(selected_Dup_Row) Then
                                selected_Dup_Row.Delete()
                            End If
                        End If
                        If SVP.Group = Me.cmbGroups.Text Then
                            Refresh_Selected_Entry()
                        End If
                        Changes_Made()
                        If Selected_Issues__Is_Multi = False Then
                            Exit For
                        Else
                            Refresh_Analysis_Dup__Start()
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

    End Sub
    Private Sub cmbGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroups.SelectedIndexChanged
        Select_Group(CType(Me.cmbGroups.SelectedValue, String))
    End Sub

    ''' <summary>
    ''' Finds the group whose ID equals s; if none matches, nothing changes. Selected_PPItem is
    ''' reset so the totals routine cannot write into an entry from the previous group.
    ''' </summary>
    Private Sub Select_Group(ByVal s As String)
        For Each SVP In Selected_PP.SVP__List
            If SVP.ID = s Then
                Selected_SVP = SVP
                Me.Clear_Screen()
                Selected_PPItem = Nothing
                Refresh_SVP()
                ' A pending Select_Usage_Key preselects that price row once and is then cleared,
                ' so later group changes do not reuse it.
                If Not String.IsNullOrEmpty(Select_Usage_Key) Then
                    For Each row In Me.gxPrices.GetRows
                        If row.Cells("Usage Key").Value = Select_Usage_Key Then
                            Me.gxPrices.SelectedItems.Clear()
                            Selected_PPRow = row
                            Show_Prices()
                            Select_Usage_Key = ""
                            Exit For
                        End If
                    Next
                End If

                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows Selected_SVP in the editor; does nothing when no group is selected.
    ''' </summary>
    Private Sub Refresh_SVP()
        If Not IsNothing(Selected_SVP) Then
            buttDelete_Group.Enabled = True
            buttClone_Group.Enabled = True
            gxVehicles.ClearItems()
            Me.txtGroupTitle.Text = Selected_SVP.Group
            ' Moves an old single Price field into Price_List under key "%1", with Retail and
            ' Labor both set to the cleaned amount. For example, 45 becomes an entry with Retail
            ' 45 and Labor 45. Blanking Price afterwards makes the move happen only once.
            If Currency.Cleand(Selected_SVP.Price) > 0 Then
                Dim pp As New Part_Price__Detail
                pp.ID_Key = "%1"
                pp.Markup = ""
                pp.Retail = Currency.Cleand(Selected_SVP.Price)
                pp.Labor = Currency.Cleand(Selected_SVP.Price)
                Selected_SVP.Price_List.Add(pp)
                Selected_SVP.Price = ""
            End If
            ' Same one-time move for Price2, under key "%2".
            If Currency.Cleand(Selected_SVP.Price2) > 0 Then
                Dim pp As New Part_Price__Detail
                pp.ID_Key = "%2"
                pp.Markup = ""
                pp.Retail = Currency.Cleand(Selected_SVP.Price2)
                pp.Labor = Currency.Cleand(Selected_SVP.Price2)
                Selected_SVP.Price_List.Add(pp)
                Selected_SVP.Price2 = ""
            End If
            Me.cbNotQuotable.Checked = Selected_SVP.Quotable
            Me.txtMessage.Text = Selected_SVP.Message
            Me.txtMessage_To_Customer.Text = Selected_SVP.Messag_To_Customer
            Me.cbOverride.Checked = Selected_SVP.Override
            ' One vehicle-grid row per make/model/year entry in the group, including the hidden ID
            ' columns used elsewhere.
            For Each item In Selected_SVP.Groups
                Dim row = gxVehicles.AddItem
                With row
                    .BeginEdit()
                    .Cells("Make").Value = item.Make_Name
                    .Cells("Model").Value = item.Model_Name
                    .Cells("Make_ID").Value = item.Make_ID
                    .Cells("Model_ID").Value = item.Model_ID
                    .Cells("Year Range").Value = item.Year_Range
                    .EndEdit()
                End With
            Next
            Refresh_Price_List()
            Me.SplitContainer5.Enabled = True
            Me.gxPrices.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Lists every price entry of every group in the profile, always with the profile's modifiers
    ''' applied. Retail is the modified full price plus the modified upcharge.
    ''' </summary>
    Private Sub Refresh_Snapshot()
        Me.gxSnapshot.ClearItems()
        Dim pp_list As New List(Of Part_Price__Detail)
        For Each SVP In Selected_PP.SVP__List
            Me.gxSnapshot.RootTable.Columns("Price Sync").Visible = Me.MasterPricingProfileToolStripMenuItem.Checked
            For Each pp In SVP.Price_List
                With Me.gxSnapshot.AddItem
                    .BeginEdit()
                    .Cells("Group").Value = SVP.Group
                    .Cells("Usage Key").Value = pp.ID_Key
                    .Cells("Markup").Value = Currency.Empty_Or_Money_Or_Percent(pp.Markup_With_Mod(Selected_PP.Mod_Markup))
                    .Cells("Parts").Value = Currency.Empty_Or_Money(pp.Parts(Selected_PP.Mod_Markup, Selected_PP.Mod_CoG))
                    .Cells("Labor").Value = Currency.Empty_Or_Money(pp.Lookup_With_Mod(pp.Labor, Selected_PP.Mod_Labor))
                    .Cells("CoG").Value = Currency.Empty_Or_Money(pp.Lookup_With_Mod(pp.CoG, Selected_PP.Mod_CoG))
                    .Cells("Svc and Prog").Value = Currency.Empty_Or_Money(pp.Lookup_With_Mod(pp.ServiceProgramming, Selected_PP.Mod_ServiceProgramming))
                    Dim full_price = pp.get_Full_Price(Selected_PP.Mod_Labor, Selected_PP.Mod_Markup, Selected_PP.Mod_CoG, Selected_PP.Mod_ServiceProgramming)
                    .Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(full_price)
                    .Cells("Upcharge").Value = Currency.Empty_Or_Money(pp.Lookup_With_Mod(pp.Upcharge, Selected_PP.Mod_Upcharge))
                    .Cells("Retail").Value = Currency.Empty_Or_Money(full_price + pp.Lookup_With_Mod(pp.Upcharge, Selected_PP.Mod_Upcharge))
                    .Cells("Quotable").Value = IIf(SVP.Quotable = True, "Quotable", "Refer To Locksmith")
                    .Cells("Notes").Value = pp.Notes

                    .Cells("Message to Customer").Value = SVP.Messag_To_Customer
                    .Cells("Message to Op").Value = SVP.Message
                    ' The sync text depends first on whether the profile syncs at all, and only
                    ' then on the entry's own lock flag.
                    If Selected_PP.is_Synced() = False Then
                        .Cells("Price Sync").Value = "Sync Disabled"
                    Else
                        .Cells("Price Sync").Value = IIf(pp.Lock_Price = True, "Price Locked", "Price will Sync")
                    End If
                    .EndEdit()
                End With

            Next
        Next
        Me.gxSnapshot.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Fills the price grid for Selected_SVP and may also repair entries as it reads them.
    ''' </summary>
    Private Sub Refresh_Price_List()
        If IsNothing(Selected_SVP) Then Exit Sub
        Me.gxPrices.ClearItems()
        Dim price_change = False
        For Each P In Selected_SVP.Price_List
            ' An entry with only Retail set (no markup and all components zero) gets Labor =
            ' Retail, so its parts add up to its retail. For example, Retail 45 becomes Labor 45.
            ' The change is saved through Changes_Made after the loop.
            If P.Markup = "" And P.Labor = 0 And P.ServiceProgramming = 0 And P.Upcharge = 0 And P.CoG = 0 And P.Retail > 0 Then
                P.Labor = P.Retail
                price_change = True
            End If
            With Me.gxPrices.AddItem()
                .BeginEdit()
                .Cells("Usage Key").Value = P.ID_Key
                ' Checked shows values with the profile's modifiers. Unchecked shows stored
                ' values, with parts taken as CoG under the entry's own markup and full price as
                ' parts plus labor plus service. Retail in that mode is the stored value, not
                ' recomputed.
                If cbApply_Mods.Checked = True Then
                    .Cells("Markup").Value = P.Markup_With_Mod(Selected_PP.Mod_Markup)
                    .Cells("Parts").Value = Currency.Empty_Or_Money(P.Parts(Selected_PP.Mod_Markup, Selected_PP.Mod_CoG))
                    .Cells("Labor").Value = Currency.Empty_Or_Money(P.Lookup_With_Mod(P.Labor, Selected_PP.Mod_Labor))
                    .Cells("CoG").Value = Currency.Empty_Or_Money(P.Lookup_With_Mod(P.CoG, Selected_PP.Mod_CoG))
                    .Cells("Svc and Prog").Value = Currency.Empty_Or_Money(P.Lookup_With_Mod(P.ServiceProgramming, Selected_PP.Mod_ServiceProgramming))
                    Dim full_price = P.get_Full_Price(Selected_PP.Mod_Labor, Selected_PP.Mod_Markup, Selected_PP.Mod_CoG, Selected_PP.Mod_ServiceProgramming)
                    .Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(full_price)
                    .Cells("Upcharge").Value = Currency.Empty_Or_Money(P.Lookup_With_Mod(P.Upcharge, Selected_PP.Mod_Upcharge))
                    .Cells("Retail").Value = Currency.Empty_Or_Money(full_price + P.Lookup_With_Mod(P.Upcharge, Selected_PP.Mod_Upcharge))
                Else
                    Dim full_price = P.Lookup_With_Mod(P.CoG, P.Markup)
                    .Cells("CoG").Value = Currency.Empty_Or_Money(P.CoG)
                    .Cells("Markup").Value = P.Markup
                    .Cells("Parts").Value = Currency.Empty_Or_Money(P.Lookup_With_Mod(P.CoG, P.Markup))
                    full_price = full_price + P.Labor
                    .Cells("Labor").Value = Currency.Empty_Or_Money(P.Labor)
                    full_price = full_price + P.ServiceProgramming
                    .Cells("Svc and Prog").Value = Currency.Empty_Or_Money(P.ServiceProgramming)
                    .Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(full_price)
                    .Cells("Upcharge").Value = Currency.Empty_Or_Money(P.Upcharge)
                    .Cells("Retail").Value = Currency.Empty_Or_Money(P.Retail)
                End If

                .Cells("Notes").Value = P.Notes
                If Selected_PP.is_Synced() = False Then
                    .Cells("Price Sync").Value = "Sync Disabled"
                Else
                    .Cells("Price Sync").Value = IIf(P.Lock_Price = True, "Price Locked", "Price will Sync")
                End If
                .EndEdit()
            End With
        Next
        Me.gxPrices.AutoSizeColumns()
        If price_change = True Then
            Changes_Made()
        End If
    End Sub

    Private Sub gxVehicles_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxVehicles.FormattingRow

    End Sub

    ''' <summary>
    ''' Adds a blank vehicle entry, defaulting to All Years, to the selected group, using the make
    ''' combo's choice if there is one. Model and year inputs are cleared, and the new entry and its
    ''' grid row become Selected_VGroup and Selected_VRow. The new row is selected and the make
    ''' dropdown opened for the next input.
    ''' </summary>
    Private Sub NewEntryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        If IsNothing(Selected_SVP) Then Exit Sub
        Dim new__group = New Vehicle_Pricing___Detail
        new__group.Year_Range = "All Years"
        If String.IsNullOrEmpty(cmbMakes.Text) = False Then
            new__group.Make_ID = CType(cmbMakes.SelectedValue, Integer)
            new__group.Make_Name = cmbMakes.SelectedItem.Text
        End If
        Me.cmbModel.Text = ""
        Me.cmbModel.SelectedValue = 0
        txtYearEnd.Text = ""
        txtYearStart.Text = ""
        Selected_SVP.Groups.Add(new__group)
        Selected_VGroup = new__group
        Selected_VRow = Me.gxVehicles.AddItem()
        With Selected_VRow
            .BeginEdit()
            .Cells("Make").Value = new__group.Make_Name
            .Cells("Model").Value = new__group.Model_Name
            .Cells("Make_ID").Value = new__group.Make_ID
            .Cells("Model_ID").Value = new__group.Model_ID
            .Cells("Year Range").Value = "All Years"
            .EndEdit()
        End With
        Me.gxVehicles.SelectedItems.Clear()
        Me.gxVehicles.SelectedItems.Add(Selected_VRow.Position)
        cmbMakes.DroppedDown = True
        cmbMakes.Focus()
        Changes_Made()
    End Sub


    ''' <summary>
    ''' Cancel is the default button, so only an explicit Yes clears both the grid and the group's
    ''' vehicle list.
    ''' </summary>
    Private Sub RemoveAllYMMsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveAllYMMsToolStripMenuItem.Click
        If IsNothing(Selected_SVP) Then Exit Sub
        If MessageBox.Show("Delete all vehicles listed under this group?", "Remove All Vehicles", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = Windows.Forms.DialogResult.Yes Then
            Me.gxVehicles.ClearItems()
            Selected_SVP.Groups.Clear()
            If IsNothing(Selected_SVP) = False Then
                Changes_Made()
            End If
        End If
    End Sub

    Private Sub VehicleGroupsFromMasterGroupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)


    End Sub
    Private Sub gxPrices_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxPrices.FormattingRow

    End Sub

    ''' <summary>
    ''' Tracks the first selected price row and loads its entry into the editor.
    ''' </summary>
    Private Sub gxPrices_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gxPrices.SelectionChanged
        If Me.gxPrices.SelectedItems.Count = 0 Then Exit Sub
        Selected_PPRow = Me.gxPrices.SelectedItems(0).GetRow
        Show_Prices()
    End Sub

    ''' <summary>
    ''' Finds the entry by the row's usage key; if none matches, the editor keeps its old content.
    ''' Needs Selected_PPRow and Selected_SVP to be set.
    ''' </summary>
    Private Sub Show_Prices()
        Dim usage_key = CStr(Selected_PPRow.Cells("Usage Key").Value)
        For Each P In Selected_SVP.Price_List
            If P.ID_Key = usage_key Then
                Selected_PPItem = P
                txtMarkup.Text = P.Markup
                txtPrice.Text = P.Retail.ToString("c")
                txtKey_Usage.Text = P.ID_Key
                txtLabor.Text = Currency.Empty_Or_Money(P.Labor)
                txtCoG.Text = Currency.Empty_Or_Money(P.CoG)
                txtServiceProgramming.Text = Currency.Empty_Or_Money(P.ServiceProgramming)
                txtUpcharge.Text = Currency.Empty_Or_Money(P.Upcharge)
                txtNotes.Text = P.Notes
                cbLockPrice.Checked = P.Lock_Price
                ' This call writes the text boxes back into the entry and recomputes Retail.
                ' Merely selecting a row can therefore change a stored Retail that did not equal
                ' its parts.
                Refresh__PPItem__Totals()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the editor fields into Selected_PPItem and rebuilds Retail from them: parts after
    ''' markup, plus service, plus labor (shown as subtotal), plus upcharge. Example: parts after
    ''' markup 120, service 30 and labor 50 give a subtotal of 200, and an upcharge of 10 gives
    ''' Retail 210.
    ''' </summary>
    Private Sub Refresh__PPItem__Totals()
        If IsNothing(Selected_PPItem) Then Exit Sub
        Dim subtotal As Decimal = 0.0
        Selected_PPItem.CoG = Currency.Cleand(txtCoG.Text)
        Selected_PPItem.Markup = txtMarkup.Text
        subtotal = Selected_PPItem.Lookup_With_Mod(Currency.Cleand(txtCoG.Text), txtMarkup.Text)
        txtParts_After_Markup.Text = Currency.Empty_Or_Money(subtotal)
        subtotal = subtotal + Currency.Cleand(txtServiceProgramming.Text)
        Selected_PPItem.ServiceProgramming = Currency.Cleand(txtServiceProgramming.Text)
        subtotal = subtotal + Currency.Cleand(txtLabor.Text)
        Selected_PPItem.Labor = Currency.Cleand(txtLabor.Text)
        txtSubTotal.Text = Currency.Empty_Or_Money(subtotal)
        Selected_PPItem.Upcharge = Currency.Cleand(txtUpcharge.Text)
        subtotal = subtotal + Currency.Cleand(txtUpcharge.Text)
        Selected_PPItem.Retail = subtotal
        ' The usage key is saved trimmed. The price grid still shows the old key until it is
        ' refreshed.
        Selected_PPItem.ID_Key = txtKey_Usage.Text.Trim
        txtPrice.Text = Currency.Empty_Or_Money(Selected_PPItem.Retail)
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrice.TextChanged

    End Sub

    Private Sub txtMFG_TextChanged(ByVal sender As Object, ByVal e As EventArgs)


    End Sub


    Private Sub txtStockNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

End Class
End Namespace
