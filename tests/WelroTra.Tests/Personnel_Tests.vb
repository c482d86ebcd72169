Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The personnel screen's titles (the list it offers and the number a person is stored with) and
' the admin Vehicles window's list of makes.
Public Class Personnel_Tests

    <Fact>
    Public Sub Every_title_the_personnel_screen_offers_is_stored_with_its_own_number()
        ' uc_Personnel fills its Title boxes with Personnel.Mgr.GetJob of every Job_Titles value and
        ' stores the chosen one (and filters by it) with GetJob_Num of that text.
        For Each t As Integer In [Enum].GetValues(GetType(Personnel.Mgr.Job_Titles))
            Dim title = Personnel.Mgr.GetJob(t)
            If title = "" Then Continue For
            Assert.True(Personnel.Mgr.GetJob_Num(title) = t, title & " is stored as " & Personnel.Mgr.GetJob_Num(title) & ", not " & t)
        Next
        Assert.Equal(CByte(21), Personnel.Mgr.GetJob_Num("Locksmith"))
    End Sub

    <Fact>
    Public Sub A_dispatch_manager_is_known_by_the_call_screen_as_the_personnel_screen_stores_him()
        ' The personnel screen stores the title with Personnel.Mgr's number; the call screen's
        ' transfer menu picks dispatch managers by Per.mod_Per.Job_Titles.Dispatch_Manager.
        Dim dm = Pulsar_Call_Screen.Per.mod_Per.Job_Titles.Dispatch_Manager
        Assert.Equal(CInt(Personnel.Mgr.Job_Titles.Dispatch_Manager), CInt(dm))
        Assert.Equal("Dispatch Manager", Pulsar_Call_Screen.Per.mod_Per.GetJob(dm))
    End Sub

    <Fact>
    Public Sub The_vehicles_window_lists_each_make_by_its_name()
        MM.Mgr.LSMakes = New List(Of MM.Make__Detail) From {
            New MM.Make__Detail With {.Name = "Ford", .MyID = 2},
            New MM.Make__Detail With {.Name = "BMW", .MyID = 1}}
        Using f As New frm_Veh__Roadside(True)
            f.GetType().GetMethod("frm_Veh__Roadside_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, EventArgs.Empty})
            Dim lst = CType(f.GetType().GetField("_lstMakes", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), ListBox)
            Assert.Equal({"BMW", "Ford"}, lst.Items.Cast(Of Object).Select(Function(x) lst.GetItemText(x)).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub A_tech_of_location_12_is_not_listed_under_location_2()
        ' Location holds the person's location IDs, each closed by "*" (uc_Personnel's save); the
        ' board, chat and e-mail lists take a location's staff with Mgr.Build_List(ID_String).
        Dim mgr = GetType(Personnel.Mgr)
        Dim flags = BindingFlags.Static Or BindingFlags.NonPublic
        Dim p As New Personnel.Personnel__Detail With {.ID = "G9T12", .Location = "12*", .Opt_Operations = True}
        Dim added = CType(mgr.GetMethod("Add", flags).Invoke(Nothing, {p.Compile_v5}), Personnel.Personnel__Detail)
        Dim build = mgr.GetMethod("Build_List", flags, Nothing, {GetType(String), GetType(Boolean)}, Nothing)
        Try
            Assert.Contains(added, CType(build.Invoke(Nothing, {"12", False}), IEnumerable(Of Personnel.Personnel__Detail)))
            Assert.DoesNotContain(added, CType(build.Invoke(Nothing, {"2", False}), IEnumerable(Of Personnel.Personnel__Detail)))
            Assert.DoesNotContain(added, CType(build.Invoke(Nothing, {"1", False}), IEnumerable(Of Personnel.Personnel__Detail)))
        Finally
            mgr.GetMethod("Remove", flags, Nothing, {GetType(String)}, Nothing).Invoke(Nothing, {"G9T12"})
        End Try
    End Sub

    <Fact>
    Public Sub Temp_ID_Fix_gives_a_person_with_no_old_location_the_old_ID_of_his_location()
        ' Master_Location is the old ID (a location's ID_Num), Master_Location_New its Loc_ID.
        Dim mgr = GetType(Personnel.Mgr)
        Dim flags = BindingFlags.Static Or BindingFlags.NonPublic
        Dim p As New Personnel.Personnel__Detail With {.ID = "G9T14", .Location = "14*", .Master_Location_New = 9014}
        Dim added = CType(mgr.GetMethod("Add", flags).Invoke(Nothing, {p.Compile_v5}), Personnel.Personnel__Detail)
        Dim was = Locs.Location
        Locs.Location = New strucLocation() {New strucLocation, New strucLocation With {.Loc_ID = 9014, .ID_Num = 14}}
        Try
            mgr.GetMethod("Temp_ID_Fix", flags).Invoke(Nothing, Nothing)
            Assert.Equal(14.0F, added.Master_Location)
        Finally
            Locs.Location = was
            mgr.GetMethod("Remove", flags, Nothing, {GetType(String)}, Nothing).Invoke(Nothing, {"G9T14"})
        End Try
    End Sub

    <Fact>
    Public Sub A_profile_picked_from_the_not_assignable_list_is_the_one_the_row_shows()
        ' The user holds profile 2 at location 5; profile 3 has a level more, so it is listed as
        ' not assignable (lvProfiles_SelectedIndexChanged), and picking it writes it to the row.
        Dim st = Asm.GetType("WelroTra.mod_Local", True).GetField("My_Settings").GetValue(Nothing)
        Dim lvls = Asm.GetType("WelroTra.mod_Access_Levels", True).GetField("Access_Lvls")
        Dim was_Me = st.GetType().GetField("MeMe").GetValue(st), was_Lvls = lvls.GetValue(Nothing)
        st.GetType().GetField("MeMe").SetValue(st, New Personnel.Personnel__Detail With {.ID = "D7", .Location_Access = "5:2*"})
        lvls.SetValue(Nothing, New Access.oldAccess_Levels__Detail() {Nothing, New Access.oldAccess_Levels__Detail With {.ID = "2", .Title = "Dispatch", .Levels = "1"},
                                                                      New Access.oldAccess_Levels__Detail With {.ID = "3", .Title = "Manager", .Levels = "11"}})
        ' The box listing the levels the user lacks, closed.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Controls.OfType(Of uc_Personnel).Count = 0)
                               If box Is Nothing Then Return
                               t.Stop()
                               box.Close()
                           End Sub
        Try
            Using f As New Form With {.Size = New Drawing.Size(1200, 900)}, u As New uc_Personnel With {.Dock = DockStyle.Fill}
                f.Controls.Add(u)
                f.Show()
                Dim noAss = CType(u.Controls.Find("cmbProfile_NoAss", True)(0), ComboBox)
                Dim c As Control = noAss
                Do Until c Is u
                    If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                    c.Visible = True
                    c = c.Parent
                Loop
                Dim row = CType(u.Controls.Find("lvProfiles", True)(0), ListView).Items.Add("Dana")
                row.SubItems.AddRange({"5", "Dispatch", "2"})
                row.Selected = True
                noAss.Focus()
                t.Start()
                noAss.SelectedIndex = 0
                Assert.Equal({"Manager", "3"}, {row.SubItems(2).Text, row.SubItems(3).Text})
            End Using
        Finally
            t.Stop()
            st.GetType().GetField("MeMe").SetValue(st, was_Me)
            lvls.SetValue(Nothing, was_Lvls)
        End Try
    End Sub
End Class
