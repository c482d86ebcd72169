Namespace PRIRELOR.LORRILIA
''' <summary>
''' The context menu of a profile editor's duplicates grid (gxAna), shared by frm_Pricing_Profile_v3
''' and its e-commerce copy frm_Pricing_Profile_EComm, which hold the same grid, fields and menu
''' handlers. The three add actions each offer the same four choices: Last Used, groups holding this
''' make, all groups, and a new group. The handlers are the form's own: assign (a group's UID in the
''' item's Tag), assign_custom, assign_fill, then new_assign, new_custom, new_fill, and remove.
''' </summary>
Friend Module Pricing_Profile__Dup_Menu

    Friend Sub Show(gxAna As Janus.Windows.GridEX.GridEX, e As MouseEventArgs, Selected_PP As Pricing_Profile__Detail,
                    Dup_Last_Used As List(Of Vehicle_Pricing_Header__Detail), ByRef Dup__Selected_Make As MM.Make__Detail,
                    ByRef Dup__Selected_Model As MM.Model__Detail, menu__Dup_Assign As EventHandler, menu__Dup_Assign_Custom As EventHandler,
                    menu__Dup_Assign_Fill As EventHandler, menu__New_Assign As EventHandler, menu__New_Assign_Custom As EventHandler,
                    menu__New_Assign_Fill As EventHandler, menu__Dup_Remove As EventHandler)
        If gxAna.SelectedItems.Count = 0 Then Return
        ' Group header rows are ignored.
        If gxAna.SelectedItems(0).RowType <> Janus.Windows.GridEX.RowType.Record Then Return
        Dim make = gxAna.SelectedItems(0).GetRow.Cells("Make").Text
        Dim model = gxAna.SelectedItems(0).GetRow.Cells("Model").Text
        Dup__Selected_Make = MM.Mgr.get_Make(make)
        If IsNothing(Dup__Selected_Make) Then
            MessageBox.Show("Make not found")
            Return
        End If
        Dup__Selected_Model = MM.Mgr.get_Model(Dup__Selected_Make.MyID, model)
        If IsNothing(Dup__Selected_Model) Then
            MessageBox.Show("Model not found")
            Return
        End If
        Dim menu_made_found_in As New MenuItem("Make Found In")
        Dim menu_all_groups As New MenuItem("All Groups")
        Dim menu_custom__made_found_in As New MenuItem("Make Found In")
        Dim menu_custom__all_groups As New MenuItem("All Groups")
        Dim menu_fill__make_found_in As New MenuItem("Make Found In")
        Dim menu_fill__all_groups As New MenuItem("All Groups")
        For Each x In Selected_PP.SVP__List
            ' The Tag carries the group's UID so the handler can find the group by UID rather than
            ' by display text.
            menu_all_groups.MenuItems.Add(x.Display, menu__Dup_Assign).Tag = x.UID
            menu_custom__all_groups.MenuItems.Add(x.Display, menu__Dup_Assign_Custom).Tag = x.UID
            menu_fill__all_groups.MenuItems.Add(x.Display, menu__Dup_Assign_Fill).Tag = x.UID
            For Each d In x.Groups
                If d.Make_Name = make Then
                    menu_made_found_in.MenuItems.Add(x.Display, menu__Dup_Assign).Tag = x.UID
                    menu_custom__made_found_in.MenuItems.Add(x.Display, menu__Dup_Assign_Custom).Tag = x.UID
                    menu_fill__make_found_in.MenuItems.Add(x.Display, menu__Dup_Assign_Fill).Tag = x.UID
                    ' Lists a group once, however many of its vehicles share the make.
                    Exit For
                End If
            Next
        Next

        Dim menu_New_Group = New MenuItem("New Group", menu__New_Assign)
        Dim menu_custom__New_Group = New MenuItem("New Group", menu__New_Assign_Custom)
        Dim menu_fill__New_Group = New MenuItem("New Group", menu__New_Assign_Fill)
        Dim menuLast_Used = New MenuItem("Last Used")
        Dim menu_custom__Last_Used = New MenuItem("Last Used")
        Dim menu_fill__Last_Used = New MenuItem("Last Used")

        ' An empty Last Used list is shown disabled instead of as an empty submenu.
        If Dup_Last_Used.Count = 0 Then
            menuLast_Used.Enabled = False
            menu_custom__Last_Used.Enabled = False
            menu_fill__Last_Used.Enabled = False
        Else
            For Each x In Dup_Last_Used
                menuLast_Used.MenuItems.Add(x.Display, menu__Dup_Assign).Tag = x.UID
                menu_custom__Last_Used.MenuItems.Add(x.Display, menu__Dup_Assign_Custom).Tag = x.UID
                menu_fill__Last_Used.MenuItems.Add(x.Display, menu__Dup_Assign_Fill).Tag = x.UID
            Next
        End If

        Dim menu_all_years = New MenuItem("Add as ""All Year Ranges""")
        Dim menu_custom_year = New MenuItem("Add with a Custom Year Range")
        Dim menu_change_lower_year = New MenuItem("Add and Fill a Lower Year Range")
        menu_custom_year.MenuItems.Add(menu_custom__Last_Used)
        menu_custom_year.MenuItems.Add(menu_custom__made_found_in)
        menu_custom_year.MenuItems.Add(menu_custom__all_groups)
        menu_custom_year.MenuItems.Add(menu_custom__New_Group)

        menu_all_years.MenuItems.Add(menuLast_Used)
        menu_all_years.MenuItems.Add(menu_made_found_in)
        menu_all_years.MenuItems.Add(menu_all_groups)
        menu_all_years.MenuItems.Add(menu_New_Group)

        menu_change_lower_year.MenuItems.Add(menu_fill__Last_Used)
        menu_change_lower_year.MenuItems.Add(menu_fill__make_found_in)
        menu_change_lower_year.MenuItems.Add(menu_fill__all_groups)
        menu_change_lower_year.MenuItems.Add(menu_fill__New_Group)

        Dim cm = New ContextMenu
        With cm.MenuItems
            ' Title line with no handler.
            .Add(make & " " & model)
            .Add("-")
            .Add(menu_all_years)
            .Add(menu_custom_year)
            .Add(menu_change_lower_year)

            .Add("-")
            .Add("Remove", menu__Dup_Remove)
        End With
        ' The menu opens at the mouse position within the clicked grid.
        cm.Show(gxAna, e.Location)
    End Sub

End Module
End Namespace
