' Drives the analysis tabs and the group price editor of the e-commerce pricing profile form.
' Refresh_Analysis clears both analysis grids and starts a worker thread. The thread first passes
' every model to the duplicate collector and then lists the models that Ana__Find_Model cannot
' place. Rows and finish steps reach the UI thread through Invoke, and MenuStrip2 stays disabled
' meanwhile. Right-clicking a duplicate row builds a menu from the row's encoded Groups text; its
' items jump to a group, remove the vehicle from it or trim its year range, then refresh the views
' and mark the profile changed. Choosing a group loads its vehicles and price list, and
' Refresh_Snapshot lists every group's prices with the profile modifiers applied.
Imports Janus.Windows.GridEX
Imports System.ServiceModel.Syndication
Imports WelroTra.PRIRELOR.LORRILIA
Imports WelroTra.My.Resources
Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits System.Windows.Forms.Form

#Region "Analysis"
    ''' <summary>
    ''' True while the combined duplicate-then-unassigned scan runs, so the duplicate step's finish
    ''' handler leaves MenuStrip2 disabled until the unassigned step finishes and resets this flag.
    ''' </summary>
    Private Analysis_Both__Running As Boolean = False
    Private Sub Refresh_Analysis()
        Analysis_Both__Running = True
        Me.MenuStrip2.Enabled = False
        gxAna.ClearItems()
        gxAna_Dups.ClearItems()
        ' The scan runs off the UI thread, so every grid update it makes is marshalled back
        ' through Me.Invoke.
        Dim T As New Threading.Thread(AddressOf Refresh_Analysis_Both__Thread)
        T.Start()
    End Sub

    Private Sub Refresh_Analysis_Both__Thread()
        ' The duplicate scan runs before the unassigned scan. The unassigned scan's Finished step
        ' sets MenuStrip2.Enabled back to True.
        Refresh_Analysis_Dup__Thread()
        Refresh_Analysis__Thread()
    End Sub

    Private Sub Refresh_Analysis_Dup__Thread()
        Try
            For Each MD As IDSS.MM.Model__Detail In IDSS.MM.Mgr.LSModels
                Ana__Collect_Duplicates(MD)
            Next
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Dup_Finished))
        Catch ex As Exception
            ' Invoke is attempted here only while the form still has a live handle; invoking on a
            ' closed form would throw again on the worker thread, where nothing catches it.
            If Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
                Me.Invoke(New MethodInvoker(Sub()
                                                ' The finish step runs before the message box, so
                                                ' the tab caption and menu are updated even when the
                                                ' scan failed.
                                                Refresh_Analysis__Dup_Finished()
                                                MessageBox.Show(Me, ex.Message, "Issues", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            End Sub))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any exception ends the scan and is shown to the user. The Finished step still runs, so
    ''' MenuStrip2 is enabled again.
    ''' </summary>
    Private Sub Refresh_Analysis__Thread()
        Try
            For Each MD As IDSS.MM.Model__Detail In IDSS.MM.Mgr.LSModels
                If Not Ana__Find_Model(MD) Then
                    ' Rows are added through the insert delegate on the UI thread, one "Not
                    ' Assigned" row per model that Ana__Find_Model reports as not found.
                    Me.Invoke(New Refresh_Analysis__InsertD(AddressOf Refresh_Analysis__Insert), MD.Make_Title, MD.Name, "Not Assigned")
                End If
            Next
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Analysis__Finished))
        Catch ex As Exception
            If Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
                Me.Invoke(New MethodInvoker(Sub()
                                                Refresh_Analysis__Finished()
                                                MessageBox.Show(Me, ex.Message, "Not Assigned", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            End Sub))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs at the end of the unassigned scan, whether it completed or failed, and so ends both the
    ''' combined and the single-scan runs.
    ''' </summary>
    Private Sub Refresh_Analysis__Finished()
        Analysis_Both__Running = False
        gxAna.AutoSizeColumns()
        Me.MenuStrip2.Enabled = True
        gxAna.CollapseGroups()
    End Sub
    Private Sub Refresh_Analysis__Dup_Finished()
        gxAna_Dups.AutoSizeColumns()
        ' During a combined run the flag is still True here, so the menu waits for the unassigned
        ' scan.
        If Not Analysis_Both__Running Then Me.MenuStrip2.Enabled = True
        ' The tab caption carries the issue count, e.g. three rows give "Issues (3)" and an empty
        ' grid gives "Issues (No Issues)".
        Dim i As Integer = gxAna_Dups.GetRows.Length
        If i = 0 Then
            tpDuplicates.Text = "Issues (No Issues)"
        Else
            tpDuplicates.Text = "Issues (" & i & ")"
        End If

    End Sub


    Private Sub Refresh_Analysis__Insert(ByVal m As String, ByVal v As String, ByVal n As String)
        Dim GR As Janus.Windows.GridEX.GridEXRow = gxAna.AddItem
        GR.BeginEdit()
        GR.Cells("Make").Value = m
        GR.Cells("Model").Value = v
        GR.Cells("Note").Value = n
        GR.EndEdit()
    End Sub
    Private Sub Refresh_Analysis__Dup_Insert(ByVal m As String, ByVal v As String, ByVal n As String, ByVal group As String)
        Dim GR As Janus.Windows.GridEX.GridEXRow = gxAna_Dups.AddItem
        GR.BeginEdit()
        GR.Cells("Make").Value = m
        GR.Cells("Model").Value = v
        GR.Cells("Note").Value = n
        GR.Cells("Groups").Value = group
        GR.EndEdit()
    End Sub

    ''' <summary>
    ''' Reruns only the unassigned scan; the duplicate grid keeps its rows and
    ''' Analysis_Both__Running is not set.
    ''' </summary>
    Private Sub RefreshUnassignedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshUnassignedToolStripMenuItem.Click
        Me.MenuStrip2.Enabled = False
        gxAna.ClearItems()
        Dim T As New Threading.Thread(AddressOf Refresh_Analysis__Thread)
        T.Start()
    End Sub

    Private Sub gxAna_Dups_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAna_Dups.FormattingRow

    End Sub

    Private Sub gxAna_Dups_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAna_Dups.MouseUp

        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        ' Kept so that the menu handlers can delete this grid row once a fix resolves it.
        selected_Dup_Row = gxAna_Dups.SelectedItems(0).GetRow
        Dim S As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Groups").Value

        Selected_Issues__Is_Multi = False

        Dim cm As New ContextMenu
        cm.MenuItems.Add("Year Conflicts")
        cm.MenuItems.Add("-")
        Dim LS As New List(Of Ana_Entry)
        While Not String.IsNullOrEmpty(S)
            Dim x As New Ana_Entry
            x.Decompile(S)
            ' 99999 marks an open-ended range. It is stored as 0 so that the comparisons below
            ' treat 0 as "no end year".
            If x.Year_End = 99999 Then
                x.Year_End = 0
            End If
            LS.Add(x)
        End While

        Dim Count As Integer = 0

        For Each x As Ana_Entry In LS
            Dim V As Vehicle_Pricing_Header__Detail = Selected_PP.get_Group(x.Group_UID)
            ' Entries whose group UID is no longer in the profile get no submenu and add nothing
            ' to Count.
            If IsNothing(V) Then Continue For
            Dim m As New MenuItem(x.Group)
            ' The Tag carries the re-encoded entry, so each handler knows the group and the year
            ' range to match.
            m.MenuItems.Add("Goto this Group", AddressOf menu__Goto_Dup).Tag = x.Compile
            Dim R As New MenuItem("Remove Completely from this group")
            R.MenuItems.Add("Confirm", AddressOf menu__Remove_Dup).Tag = x.Compile
            m.MenuItems.Add(R)

            For Each y As Ana_Entry In LS
                'Change Range
                If y.Group_UID = x.Group_UID Then
                    Continue For
                End If
                ' x starts first, so x is offered the years before y begins, e.g. x 2005-2015 and
                ' y 2010-2020 give a range from 2005 to 2009.
                If x.Year_Start < y.Year_Start Then

                    m.MenuItems.Add("Change Year Range to " & Collect_Year_Range(x.Year_Start, y.Year_Start - 1), AddressOf menu__Update_Dup).Tag = x.Compile
                ElseIf x.Year_Start > y.Year_Start Then
                    ' x starts later and ends no later than y, or y has no end, so x lies inside y
                    ' and no trim can separate them. Otherwise x keeps the years after y ends,
                    ' e.g. x 2010-2020 and y 2005-2015 give 2016 to 2020.
                    If y.Year_End = 0 OrElse (x.Year_End <> 0 AndAlso x.Year_End <= y.Year_End) Then

                    Else

                        m.MenuItems.Add("Change Year Range to " & Collect_Year_Range(y.Year_End + 1, x.Year_End), AddressOf menu__Update_Dup).Tag = x.Compile
                    End If

                End If
                ' Count rises once per ordered pair of entries in different groups: two
                ' conflicting entries give 2 and three give 6. So Count > 2 means more than two
                ' entries conflict.
                Count += 1


            Next
            m.MenuItems.Add("-")
            m.MenuItems.Add(V.get_PriceList_Short)
            ' Each line of the group's shortened message becomes its own item under the price-list
            ' summary.
            Dim L() As String = V.get_Message_Chopped.Split(vbCrLf)
            For Each aa As String In L
                m.MenuItems.Add(aa.Trim)
            Next

            ' A header item with the entry's year range sits above the group's submenu.
            cm.MenuItems.Add(Collect_Year_Range(x.Year_Start, IIf(x.Year_End = 99999, 0, x.Year_End)))
            cm.MenuItems.Add(m)
            cm.MenuItems.Add("-")
        Next
        If Count > 2 Then
            Selected_Issues__Is_Multi = True
        End If

        cm.Show(sender, e.Location)


    End Sub
    Private Sub menu__Goto_Dup(sender As Object, e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim s As String = sender.Tag
        Dim Make As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Make").Value
        Dim Model As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Model").Value
        Dim A As New Ana_Entry
        A.Decompile(s)
        Dim Year_Range As String = Collect_Year_Range(A.Year_Start, A.Year_End)
        ' Setting SelectedItem raises cmbGroups.SelectedIndexChanged, which loads the group
        ' through Select_Group before the tab switch.
        For Each x As Janus.Windows.EditControls.UIComboBoxItem In cmbGroups.Items
            If x.Text = A.Group Then
                cmbGroups.SelectedItem = x
                Exit For
            End If
        Next
        tcMain.SelectedTab = UiTabPage4
    End Sub
    Private Sub menu__Update_Dup(sender As System.Windows.Forms.MenuItem, e As System.EventArgs)
        ' The new range is read back from the clicked item's caption by stripping the prefix that
        ' was added when the menu was built.
        Dim S As String = sender.Text.Replace("Change Year Range to ", "")

        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim s_Profile_Ana As String = sender.Tag
        Dim Make As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Make").Value
        Dim Model As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Model").Value
        Dim A As New Ana_Entry
        A.Decompile(s_Profile_Ana)
        ' The target entry is found by group name, the row's make and model, and this range
        ' rebuilt from the Tag. The rebuilt range must equal the stored Year_Range text exactly,
        ' or nothing changes.
        Dim s_Profile_Year_Range As String = Collect_Year_Range(A.Year_Start, A.Year_End)

        For Each SVP As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            If SVP.Group <> A.Group Then Continue For
            For Each vp As Vehicle_Pricing___Detail In SVP.Groups
                If vp.Make_Name <> Make Then Continue For
                If vp.Model_Name <> Model Then Continue For
                If vp.Year_Range <> s_Profile_Year_Range Then Continue For
                vp.Year_Range = S
                ' With a single conflict the change resolves the row, so the row is deleted and
                ' the tab count recalculated. In the multi case other conflicts may remain, so the
                ' duplicate scan is restarted instead.
                If Not Selected_Issues__Is_Multi Then
                    If Not IsNothing(selected_Dup_Row) Then selected_Dup_Row.Delete()
                    Refresh_Analysis__Dup_Finished()
                End If
                If SVP.Group = cmbGroups.Text Then
                    Refresh_Selected_Entry()
                End If
                Changes_Made()
                If Not Selected_Issues__Is_Multi Then
                    ' Only the first match within a group is changed. The outer loop still visits
                    ' any other groups with the same name.
                    Exit For
                Else
                    Refresh_Analysis_Dup__Start()
                    Exit For
                End If
            Next

        Next
    End Sub
    ''' <summary>
    ''' Clears and reloads the group chosen in cmbGroups, so the editor grids show the edited data.
    ''' </summary>
    Private Sub Refresh_Selected_Entry()
        Clear_Screen()
        Select_Group(cmbGroups.SelectedValue)
    End Sub
    Private Sub menu__Remove_Dup(sender As Object, e As EventArgs)
        If gxAna_Dups.SelectedItems.Count = 0 Then Exit Sub
        Dim s_Profile_Ana As String = sender.Tag
        Dim Make As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Make").Value
        Dim Model As String = gxAna_Dups.SelectedItems(0).GetRow().Cells("Model").Value
        Dim A As New Ana_Entry
        A.Decompile(s_Profile_Ana)
        Dim s_Profile_Year_Range As String = Collect_Year_Range(A.Year_Start, A.Year_End)


        For Each SVP As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            If SVP.Group <> A.Group Then Continue For
            For Each vp As Vehicle_Pricing___Detail In SVP.Groups
                If vp.Make_Name <> Make Then Continue For
                If vp.Model_Name <> Model Then Continue For
                If vp.Year_Range <> s_Profile_Year_Range Then Continue For
                ' The Exit For that follows this Remove, on both paths, is what keeps the For Each
                ' from continuing over the list it just changed.
                SVP.Groups.Remove(vp)
                If Not Selected_Issues__Is_Multi Then
                    If Not IsNothing(selected_Dup_Row) Then selected_Dup_Row.Delete()
                    Refresh_Analysis__Dup_Finished()
                End If
                If SVP.Group = cmbGroups.Text Then
                    Refresh_Selected_Entry()
                End If
                Changes_Made()
                If Not Selected_Issues__Is_Multi Then
                    Exit For
                Else
                    Refresh_Analysis_Dup__Start()
                    Exit For
                End If
            Next

        Next
    End Sub
#End Region

    Private Sub cmbGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroups.SelectedIndexChanged
        Select_Group(Me.cmbGroups.SelectedValue)
    End Sub
    Private Sub Select_Group(ByVal s As String)
        ' Groups are matched by ID, and only the first match is loaded.
        For Each x As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            If x.ID = s Then
                Selected_SVP = x
                Clear_Screen()
                Selected_PPItem = Nothing
                Refresh_SVP()
                ' A pending Select_Usage_Key is applied once: the price row with that key is
                ' selected and shown, then the key is cleared.
                If Not String.IsNullOrEmpty(Select_Usage_Key) Then
                    For Each row As Janus.Windows.GridEX.GridEXRow In gxPrices.GetRows
                        If row.Cells("Usage Key").Value = Select_Usage_Key Then
                            gxPrices.SelectedItems.Clear()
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

    Private Sub Refresh_SVP()
        If IsNothing(Selected_SVP) Then Exit Sub
        buttDelete_Group.Enabled = True
        buttClone_Group.Enabled = True
        gxVehicles.ClearItems()
        txtGroupTitle.Text = Selected_SVP.Group
        ' Older groups keep a single price in Price and Price2. A positive amount moves into the
        ' price list as entry "%1" or "%2", with Retail and Labor both set to it. The field is
        ' then blanked so that the move happens only once.
        If Currency.Cleand(Selected_SVP.Price) > 0 Then
            Dim PLI As New Part_Price__Detail
            PLI.ID_Key = "%1"
            PLI.Markup = ""
            PLI.Retail = Currency.Cleand(Selected_SVP.Price)
            PLI.Labor = Currency.Cleand(Selected_SVP.Price)
            Selected_SVP.Price_List.Add(PLI)
            Selected_SVP.Price = ""
        End If

        If Currency.Cleand(Selected_SVP.Price2) > 0 Then
            Dim PLI As New Part_Price__Detail
            PLI.ID_Key = "%2"
            PLI.Markup = ""
            PLI.Retail = Currency.Cleand(Selected_SVP.Price2)
            PLI.Labor = Currency.Cleand(Selected_SVP.Price2)
            Selected_SVP.Price_List.Add(PLI)
            Selected_SVP.Price2 = ""
        End If
        cbNotQuotable.Checked = Selected_SVP.Quotable
        txtMessage.Text = Selected_SVP.Message
        txtMessage_To_Customer.Text = Selected_SVP.Messag_To_Customer
        cbOverride.Checked = Selected_SVP.Override

        For Each vpd As Vehicle_Pricing___Detail In Selected_SVP.Groups
            Dim GR As Janus.Windows.GridEX.GridEXRow = gxVehicles.AddItem
            GR.BeginEdit()
            GR.Cells("Make").Value = vpd.Make_Name
            GR.Cells("Model").Value = vpd.Model_Name
            GR.Cells("Make_ID").Value = vpd.Make_ID
            GR.Cells("Model_ID").Value = vpd.Model_ID
            GR.Cells("Year Range").Value = vpd.Year_Range
            GR.EndEdit()
        Next
        Refresh_Price_List()
        SplitContainer5.Enabled = True
        gxPrices.Enabled = True

    End Sub
    Private Sub Refresh_Snapshot()
        gxSnapshot.ClearItems()
        Dim LS_Selected_Prices As New List(Of Part_Price__Detail)

        For Each SVP As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            ' The Price Sync column is visible only when the master pricing profile menu item is
            ' checked.
            gxSnapshot.RootTable.Columns("Price Sync").Visible = MasterPricingProfileToolStripMenuItem.Checked
            For Each PRI As Part_Price__Detail In SVP.Price_List
                Dim GR As GridEXRow = gxSnapshot.AddItem
                GR.BeginEdit()
                GR.Cells("Group").Value = SVP.Group
                GR.Cells("Usage Key").Value = PRI.ID_Key
                GR.Cells("Markup").Value = Currency.Empty_Or_Money_Or_Percent(PRI.Markup_With_Mod(Selected_PP.Mod_Markup))
                GR.Cells("Parts").Value = Currency.Empty_Or_Money(PRI.Parts(Selected_PP.Mod_Markup, Selected_PP.Mod_CoG))
                GR.Cells("Labor").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.Labor, Selected_PP.Mod_Labor))
                GR.Cells("CoG").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.CoG, Selected_PP.Mod_CoG))
                GR.Cells("Svc and Prog").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.ServiceProgramming, Selected_PP.Mod_ServiceProgramming))
                ' The full price is computed once per entry and reused for the Retail cell below.
                Dim Tri As Decimal = PRI.get_Full_Price(Selected_PP.Mod_Labor, Selected_PP.Mod_Markup, Selected_PP.Mod_CoG, Selected_PP.Mod_ServiceProgramming)
                GR.Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(Tri)
                GR.Cells("Upcharge").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.Upcharge, Selected_PP.Mod_Upcharge))
                ' Retail here is the computed full price plus the modified upcharge, not the
                ' entry's stored Retail.
                GR.Cells("Retail").Value = Currency.Empty_Or_Money(Tri + PRI.Lookup_With_Mod(PRI.Upcharge, Selected_PP.Mod_Upcharge))
                GR.Cells("Quotable").Value = IIf(SVP.Quotable, "Quotable", "Refer To Locksmith")
                GR.Cells("Notes").Value = PRI.Notes
                GR.Cells("Message to Customer").Value = SVP.Messag_To_Customer
                GR.Cells("Message to Op").Value = SVP.Message
                ' A profile with sync off marks every row "Sync Disabled"; otherwise each entry's
                ' Lock_Price decides.
                If Not Selected_PP.is_Synced Then
                    GR.Cells("Price Sync").Value = "Sync Disabled"
                Else
                    GR.Cells("Price Sync").Value = IIf(PRI.Lock_Price, "Price Locked", "Price will Sync")
                End If


                GR.EndEdit()
                GR = Nothing
            Next
        Next

        gxSnapshot.AutoSizeColumns()

    End Sub
    Private Sub Refresh_Price_List()
        If IsNothing(Selected_SVP) Then Exit Sub
        gxPrices.ClearItems()

        Dim Price As Decimal
        Dim flag_Changed_Price_List As Boolean = False
        For Each PRI As Part_Price__Detail In Selected_SVP.Price_List
            ' An entry holding only a Retail amount is normalized by copying it into Labor, so
            ' that its computed full price matches the retail price. For example, Retail 80 with
            ' everything else empty sets Labor to 80.
            If (PRI.Markup = "") And
               (PRI.Labor = 0) And
               (PRI.ServiceProgramming = 0) And
               (PRI.Upcharge = 0) And
               (PRI.CoG = 0) And
               (PRI.Retail > 0) Then
                PRI.Labor = PRI.Retail
                flag_Changed_Price_List = True
            End If
            Dim GR As GridEXRow = gxPrices.AddItem
            GR.BeginEdit()
            GR.Cells("Usage Key").Value = PRI.ID_Key
            ' With cbApply_Mods checked, each cell shows the value after the profile's modifiers.
            If cbApply_Mods.Checked Then

                GR.Cells("Markup").Value = PRI.Markup_With_Mod(Selected_PP.Mod_Markup)
                GR.Cells("Parts").Value = Currency.Empty_Or_Money(PRI.Parts(Selected_PP.Mod_Markup, Selected_PP.Mod_CoG))
                GR.Cells("Labor").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.Labor, Selected_PP.Mod_Labor))
                GR.Cells("CoG").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.CoG, Selected_PP.Mod_CoG))
                GR.Cells("Svc and Prog").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.ServiceProgramming, Selected_PP.Mod_ServiceProgramming))
                Price = PRI.get_Full_Price(Selected_PP.Mod_Labor, Selected_PP.Mod_Markup, Selected_PP.Mod_CoG, Selected_PP.Mod_ServiceProgramming)
                GR.Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(Price)
                GR.Cells("Upcharge").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.Upcharge, Selected_PP.Mod_Upcharge))
                GR.Cells("Retail").Value = Currency.Empty_Or_Money(Price + PRI.Lookup_With_Mod(PRI.Upcharge, Selected_PP.Mod_Upcharge))
            Else
                ' Without the modifiers, the full price is the CoG marked up by the entry's own
                ' Markup, plus Labor and ServiceProgramming.
                Price = PRI.Lookup_With_Mod(PRI.CoG, PRI.Markup)
                GR.Cells("CoG").Value = Currency.Empty_Or_Money(PRI.CoG)
                GR.Cells("Markup").Value = PRI.Markup
                GR.Cells("Parts").Value = Currency.Empty_Or_Money(PRI.Lookup_With_Mod(PRI.CoG, PRI.Markup))
                Price += PRI.Labor
                GR.Cells("Labor").Value = Currency.Empty_Or_Money(PRI.Labor)
                Price += PRI.ServiceProgramming
                GR.Cells("Svc and Prog").Value = Currency.Empty_Or_Money(PRI.ServiceProgramming)
                GR.Cells("Full Smart/RHK").Value = Currency.Empty_Or_Money(Price)
                GR.Cells("Upcharge").Value = Currency.Empty_Or_Money(PRI.Upcharge)
                ' Unlike the modified view, this branch shows the stored Retail rather than the
                ' full price plus the upcharge.
                GR.Cells("Retail").Value = Currency.Empty_Or_Money(PRI.Retail)
            End If

            GR.Cells("Notes").Value = PRI.Notes

            If Not Selected_PP.is_Synced Then
                GR.Cells("Price Sync").Value = "Sync Disabled"
            Else
                GR.Cells("Price Sync").Value = IIf(PRI.Lock_Price, "Price Locked", "Price will Sync")
            End If


            GR.EndEdit()
            GR = Nothing
        Next

        gxPrices.AutoSizeColumns()
        ' Changes_Made is raised once, only when the normalization above changed an entry.
        If flag_Changed_Price_List Then Changes_Made()
    End Sub

#Region "Vehicles"

    Private Sub gxVehicles_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxVehicles.FormattingRow

    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        ' A new vehicle needs a selected group to belong to.
        If IsNothing(Selected_SVP) Then Exit Sub
        Dim V As New Vehicle_Pricing___Detail
        ' New entries start as "All Years". They take the currently chosen make, if any, while the
        ' model and year inputs are cleared.
        V.Year_Range = "All Years"

        If Not String.IsNullOrEmpty(cmbMakes.Text) Then
            V.Make_ID = cmbMakes.SelectedValue
            V.Make_Name = cmbMakes.SelectedItem.Text
        End If

        cmbModel.Text = ""
        cmbModel.SelectedValue = 0
        txtYearEnd.Text = ""
        txtYearStart.Text = ""
        Selected_SVP.Groups.Add(V)
        Selected_VGroup = V
        ' The new entry and its grid row become the current selection, and the row is highlighted.
        Selected_VRow = gxVehicles.AddItem

        With Selected_VRow
            .BeginEdit()
            .Cells("Make").Value = V.Make_Name
            .Cells("Model").Value = V.Model_Name
            .Cells("Make_ID").Value = V.Make_ID
            .Cells("Model_ID").Value = V.Model_ID
            .Cells("Year Range").Value = "All Years"
            .EndEdit()
        End With
        gxVehicles.SelectedItems.Clear()
        gxVehicles.SelectedItems.Add(Selected_VRow.Position)
        ' The makes dropdown opens so that the user can pick the make for the new entry at once.
        cmbMakes.DroppedDown = True
        cmbMakes.Focus()
        Changes_Made()
    End Sub

    Private Sub RemoveAllYMMsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAllYMMsToolStripMenuItem.Click
        If IsNothing(Selected_SVP) Then Exit Sub
        ' Cancel is the default button, and only an explicit Yes clears the group's vehicles.
        If MessageBox.Show("Delete all vehicles listed under this group?", "Remove All Vehicles", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = System.Windows.Forms.DialogResult.Yes Then
            gxVehicles.ClearItems()
            Selected_SVP.Groups.Clear()
            If Not IsNothing(Selected_SVP) Then
                Changes_Made()
            End If
        End If

    End Sub

    Private Sub VehicleGroupsFromMasterGroupToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

End Class
End Namespace
