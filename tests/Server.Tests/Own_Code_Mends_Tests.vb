Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The program's folders on this machine (a crop saved and read back by the image code), the
' Personnel screen's Export Payroll, the board's Discounts screen listing what it saves and the
' locations it saves a promotion for, the tasks an authorized adjustment is saved for, and the
' Master Account's Invoice Headers saved for an account without locations.
Partial Public Class ServerTests

    Private Shared Function Field(o As Object, name As String) As Object
        Return o.GetType().GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function
    Private Shared Sub Click(o As Object, name As String)
        o.GetType().GetMethod(name & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, {o, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub A_Cropped_Photo_Is_Stored_In_The_Data_Folder_At_Its_Size()
        Paths.Setup()
        ' The vehicle photo's crop: Resize_Img to the portrait frame, then Save_This into Paths.Data.
        Dim m = Function(n As String) GetType(Image_Storage).GetMethod(n, BindingFlags.Static Or BindingFlags.NonPublic)
        Dim f = CStr(m("Save_This").Invoke(Nothing, {m("Resize_Img").Invoke(Nothing, {New Bitmap(600, 400), True})}))
        Assert.Contains(f, Directory.GetFiles(Paths.Data))
        Using img = Image.FromFile(f)
            Assert.Equal(New Size(153, 243), img.Size)
        End Using
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub Export_Payroll_Writes_The_Shown_Persons_Boxes_With_Their_Labels()
        Paths.Setup()
        ' With Settings' CSV export ticked, the file is a CSV in Paths.Export.
        Dim ms = GetType(Paths).Assembly.GetType("WelroTra.mod_Local").GetField("My_Settings").GetValue(Nothing)
        ms.GetType().GetField("Excel_SVC_Export").SetValue(ms, True)
        Using u As New uc_Personnel
            CType(Field(u, "txtName"), TextBox).Text = "Carla Diaz"
            CType(Field(u, "txtCoreTC1"), TextBox).Text = "45%"
            CType(Field(u, "txtPickTC2"), TextBox).Text = "30"
            CType(Field(u, "txtGOA"), TextBox).Text = "20"
            Dim before = Directory.GetFiles(Paths.Export, "Payroll_*.csv")
            Try
                Click(u, "buttExportPayroll")
            Catch ex As TargetInvocationException When TypeOf ex.InnerException Is System.ComponentModel.Win32Exception
                ' Opening the written CSV needs a program registered for .csv (README).
            End Try
            Dim csv = File.ReadAllLines(Directory.GetFiles(Paths.Export, "Payroll_*.csv").Except(before).Single)
            Assert.Equal("Carla Diaz", csv(0))
            Assert.Contains("Core TC1,45%,", csv)
            Assert.Contains("Lock Pick & Trunk TC2,30,", csv)
            Assert.Contains("GOA,20,", csv)
        End Using
        ms.GetType().GetField("Excel_SVC_Export").SetValue(ms, False)
    End Sub

    <Fact>
    Public Sub Promotions_Saved_On_The_Discounts_Screen_Are_Listed_At_Once()
        Signed_In()
        Dim ctx = Threading.SynchronizationContext.Current
        Using f As New frm_Discount_Promotions
            f.Show()
            ' The form's WinForms context is taken off the test's thread, as the other screen tests do:
            ' under Mono an engine call made with it can wait out its timeout on a slow machine.
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            Dim gx = CType(Field(f, "gxDP"), Janus.Windows.GridEX.GridEX)
            Dim listed = Function(text As String)
                             Dim until = Now.AddSeconds(20)
                             Do Until Now > until OrElse gx.GetRows.Any(Function(r) r.Cells("Title").Text & " " & r.Cells("Adjusted Amount").Text = text)
                                 Application.DoEvents()
                             Loop
                             Return Now <= until
                         End Function
            For Each p In {({"Winter", "10%"}), ({"Spring", "5"})}
                CType(Field(f, "txtTitle"), TextBox).Text = p(0)
                CType(Field(f, "txtAmount"), TextBox).Text = p(1)
                Click(f, "buttInsert")
                Assert.True(listed(p(0) & " " & p(1)), p(0) & " is not listed after its save")
            Next
            CType(Field(f, "txtAmount"), TextBox).Text = "7"
            Click(f, "buttUpdate")
            Assert.True(listed("Spring 7"), "Spring is not listed at 7 after its update")
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub

    <Fact>
    Public Sub An_Adjustment_Ticked_For_Tire_Only_Is_Saved_For_Tire_Only()
        Signed_In()
        ' Digital Accounting's New Auth Adjustment opens the item with All ticked; the user ticks Tire.
        Using f As New frm_Auth_Adjustment__Item(New List(Of Accounting.Auth_Adjustment__Detail))
            f.Show()
            CType(Field(f, "txtaa_Title"), TextBox).Text = "Tire Promo"
            CType(Field(f, "cbTask_Tire"), CheckBox).Checked = True
            Click(f, "buttSave")
            ' The call screen offers the adjustment by these (frm_CallScreen_New.Area_Selected_And_Setup.vb).
            Assert.True(f.Selected_Adj.Task__Tire)
            Assert.False(f.Selected_Adj.Task__LS_Auto, "a lockout call is offered the tire adjustment")
        End Using
    End Sub

    <Fact>
    Public Sub A_Promotion_For_Location_261_Is_Saved_And_Shown_For_It_Alone()
        Signed_In()
        ' Two locations of the account, 61 and 261, as the screen lists them (by ID_String).
        Dim locs As New List(Of Location.Location__Detail)
        For Each n In {61, 261}
            Dim l As New Location.Location__Detail
            l.Decompile_v5(Settings(5020, l:={1}))
            l.Loc_ID = n : l.ID_String = n.ToString : l.Loc_Name = "Harbor " & n
            locs.Add(l)
        Next
        Loc_List().AddRange(locs)
        Dim ctx = Threading.SynchronizationContext.Current
        Try
            Using f As New frm_Discount_Promotions
                f.Show()
                Threading.SynchronizationContext.SetSynchronizationContext(ctx)
                Dim gxLoc = CType(Field(f, "gxLoc"), Janus.Windows.GridEX.GridEX)
                Dim row = Function(id As String) gxLoc.GetRows.Single(Function(r) r.Cells("ID").Text = id)
                row("261").CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                CType(Field(f, "txtTitle"), TextBox).Text = "Harbor 261 Only"
                CType(Field(f, "txtAmount"), TextBox).Text = "4"
                Click(f, "buttInsert")
                Dim gx = CType(Field(f, "gxDP"), Janus.Windows.GridEX.GridEX)
                Dim until = Now.AddSeconds(20)
                Do Until Now > until OrElse gx.GetRows.Any(Function(r) r.Cells("Title").Text = "Harbor 261 Only")
                    Application.DoEvents()
                Loop
                ' The Discounts tab's record of it, as the server sent it back (13200).
                Dim loaded = CType(GetType(frm_Discount_Promotions).GetField("Loaded", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), List(Of Discounts.Discount__Detail))
                Assert.Equal("261*", loaded.Single(Function(d) d.Title = "Harbor 261 Only").Target_Locations)
                ' Picked again from the list, it shows location 261 ticked and 61 not.
                gx.SelectedItems.Add(gx.GetRows.Single(Function(r) r.Cells("Title").Text = "Harbor 261 Only").Position)
                Application.DoEvents()
                Assert.True(row("261").IsChecked)
                Assert.False(row("61").IsChecked, "location 61 is shown as targeted")
            End Using
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            For Each l In locs
                Loc_List().Remove(l)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Invoice_Headers_Of_An_Account_Without_Locations_Stay_Unsaved_On_Save()
        Signed_In()
        ' Master Account > Digital Invoicing > Invoice Headers of an account none of whose locations
        ' the user may manage: the Location list is empty. Unlock, type a title, Save.
        Using f As New Form, u As New uc_EI_Header_Edit
            f.Controls.Add(u)
            f.Show()
            u.Setup(New Master_Account.Master_Account__Detail With {.AutoNum = 987654, .Title = "Empty Holdings"})
            Assert.Equal(0, CType(Field(u, "cmbLoc"), ComboBox).Items.Count)
            Click(u, "ButtSave")
            CType(Field(u, "txtDI_Title"), TextBox).Text = "Empty Holdings LLC"
            Click(u, "ButtSave")
            Assert.Equal("Save", CType(Field(u, "buttSave"), Button).Text)
            u.Cleanup()
        End Using
    End Sub
End Class
