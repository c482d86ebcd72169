Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports Xunit
Imports Tax_Types = WelroTra.PRIRELOR.TAX.Tax_Types

' Sales tax: which style a job is taxed by (the location's Tax_Style unless the service says
' always/never), and the payroll solver that splits a payment into labor and tax by that style.
Public Class TaxTests
    Private Const Payroll_Type As String = "WelroTra.PRIRELOR.Accounting.Payroll"

    Private Shared Function Rate(percent As Decimal) As Taxes.Tax_Detail
        Return New Taxes.Tax_Detail With {.Title = "Parish", .Rate = percent}
    End Function

    ''' <summary>
    ''' The accounting screen's split (Roll_LaborT): a payment of 150 with 40 of parts at 8%. All
    ''' styles must leave the call balanced (payments = invoiced).
    ''' </summary>
    <Theory>
    <InlineData(Tax_Types.Tax_Everything, "98.89", "11.11")>
    <InlineData(Tax_Types.Tax_Only_Parts, "106.80", "3.20")>
    <InlineData(Tax_Types.Tax_Nothing, "110", "0")>
    Public Sub Payment_is_split_into_labor_and_tax_by_the_tax_style(style As Tax_Types, labor As String, tax As String)
        Dim w As New ACall__Detail With {.Payment_Cash = 150D, .Parts = 40D}
        Friend_Call(Payroll_Type, "Roll_LaborT", w, style, Nothing, Rate(8D))
        Assert.Equal(Decimal.Parse(labor, Globalization.CultureInfo.InvariantCulture), w.Labor)
        Assert.Equal(Decimal.Parse(tax, Globalization.CultureInfo.InvariantCulture), w.Tax)
        Assert.True(w.is_Balanced())
    End Sub

    ''' <summary>"Total taxed if parts are included": a job without parts is left as it was.</summary>
    <Fact>
    Public Sub Parts_style_leaves_a_job_without_parts_untouched()
        Dim w As New ACall__Detail With {.Payment_Cash = 108D}
        Friend_Call(Payroll_Type, "Roll_LaborT", w, Tax_Types.Tax_Total_If_Parts_Included, Nothing, Rate(8D))
        Assert.Equal(0D, w.Labor)
        Assert.Equal(0D, w.Tax)
    End Sub

    ''' <summary>The invoice sync adds tax on top of an amount, or backs it out of a total that includes it.</summary>
    <Fact>
    Public Sub Tax_is_added_to_an_amount_or_backed_out_of_a_total()
        Dim args() As Object = {100D, 8D, 0D}
        Friend_Call(Payroll_Type, "get_Tax_Amount", args)
        Assert.Equal(8D, CDec(args(2)))

        args = New Object() {107.25D, 7.25D, 0D, 0D}
        Friend_Call(Payroll_Type, "get_Tax_Amount_From_EverythingIncludedTotal", args)
        Assert.Equal(100D, CDec(args(2)))
        Assert.Equal(7.25D, CDec(args(3)))
    End Sub

    ''' <summary>
    ''' Location.get_Tax: a service marked Always_Tax taxes everything, Never_Tax nothing (Always
    ''' wins when both are set); any other job takes the location's Tax_Style. The services come
    ''' from the location record's Services_Block, as the sync loads them.
    ''' </summary>
    <Fact>
    Public Sub Service_tax_flags_override_the_locations_tax_style()
        Dim header As New Location.Service_Header__Detail With {.Title = "Locksmith", .ID = 1, .Short_Title = "LS", .UID = Guid.NewGuid}
        header.Detail_List.Add(New WelroTra.mod_Location.TC_Service__Detail With {.Title = "Day", .Time_Code_ID = 2, .ID = 21, .Always_Tax = True})
        header.Detail_List.Add(New WelroTra.mod_Location.TC_Service__Detail With {.Title = "Night", .Time_Code_ID = 3, .ID = 22, .Never_Tax = True})
        header.Detail_List.Add(New WelroTra.mod_Location.TC_Service__Detail With {.Title = "Both", .Time_Code_ID = 4, .ID = 23, .Always_Tax = True, .Never_Tax = True})
        header.Detail_List.Add(New WelroTra.mod_Location.TC_Service__Detail With {.Title = "Plain", .Time_Code_ID = 5, .ID = 24})
        Dim written As New Location.Location__Detail
        Fill(written, 0)
        written.Tax_Style = Tax_Types.Tax_Only_Parts
        written.Services_Block = header.Compile()
        Dim record As String = written.Compile_v5()
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(record)

        Assert.Equal(Tax_Types.Tax_Everything, loc.get_Tax("LS.Lockout", 2))
        Assert.Equal(Tax_Types.Tax_Nothing, loc.get_Tax("LS.Lockout", 3))
        Assert.Equal(Tax_Types.Tax_Everything, loc.get_Tax("LS.Lockout", 4))
        Assert.Equal(Tax_Types.Tax_Only_Parts, loc.get_Tax("LS.Lockout", 5))
        Assert.Equal(Tax_Types.Tax_Only_Parts, loc.get_Tax("Tow", 2))
    End Sub

    ''' <summary>
    ''' The digital accounting pull re-figures a call's authorized adjustments: an item whose
    ''' adjustment is no longer on the board is passed over, and the items after it are still
    ''' re-run and written back to Auth_Adj.
    ''' </summary>
    <Fact>
    Public Sub An_adjustment_no_longer_listed_does_not_stop_the_others_being_refigured()
        Dim gone As New Auth_Adjustment_Item__Detail With {.Title = "Old Fee", .Amount = 5D, .Adjusted_Type = 1}
        Dim fee As New Auth_Adjustment_Item__Detail With {.Title = "Fee", .Amount = 0D, .Adjusted_Type = 1}
        Dim w As New ACall__Detail With {.Auth_Adj = gone.Compile() & fee.Compile()}
        Dim board As New List(Of Auth_Adjustment__Detail) From {
            New Auth_Adjustment__Detail With {.Title = "Fee", .Amount = "10", .Affect_Gross = True, .ReRunNumbersOnChange = True,
                                               .Based_On = Auth_Adjustment__Detail.Based_On__Types.Whole_Amt}}
        GetType(ACall__Detail).GetMethod("reapply_Auth_Adj_Payments", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(w, New Object() {board})
        Dim items = w.get_Auth_List()
        Assert.Equal(5D, items.Single(Function(i) i.Title = "Old Fee").Amount)
        Assert.Equal(10D, items.Single(Function(i) i.Title = "Fee").Amount)
    End Sub

    ''' <summary>
    ''' Calculate_Pay with "parts and labor taxed" on: a gone-on-arrival call (status 6) pays the
    ''' tech's GOA rate as Labor_Paid, counted in the gross pay, and leaves the invoiced labor as it
    ''' was.
    ''' </summary>
    <Fact>
    Public Sub A_gone_on_arrival_call_pays_the_GOA_rate_and_keeps_its_invoiced_labor()
        Dim perList = CType(GetType(Personnel.Mgr).GetField("Per_List", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), List(Of Personnel.Personnel__Detail))
        Dim tech As New Personnel.Personnel__Detail With {.ID = "GOA54"}
        tech.Payroll.GOA = "15"
        Dim before = Settings()("Acc__Parts_Labor_Tax")
        perList.Add(tech)
        Settings()("Acc__Parts_Labor_Tax") = True
        Try
            Dim w As New ACall__Detail With {.TechID = "GOA54", .Task = "CDU", .Account = "", .Auth_Adj = "", .Status = 6,
                                             .Labor = 80D, .Payment_Cash = 80D}
            Friend_Call(Payroll_Type, "Calculate_Pay", w, False, False, False)
            Assert.Equal(80D, w.Labor)
            Assert.Equal(15D, w.Labor_Paid)
            Assert.Equal(15D, w.Pay)
        Finally
            Settings()("Acc__Parts_Labor_Tax") = before
            perList.Remove(tech)
        End Try
    End Sub

    ''' <summary>
    ''' SubArea__Save__Compile writes a line of subareas.dat: strucArea.DeCompile must read back the
    ''' area's tax area and location ID, not the linked location's name.
    ''' </summary>
    <Fact>
    Public Sub A_saved_sub_area_reads_back_with_its_tax_area_and_location_ID()
        Dim before = mod_Location.Locs
        mod_Location.Locs = New mod_Location.strucLocHost
        Try
            ReDim Preserve mod_Location.Locs.Location(1)
            mod_Location.Locs.Location(1).Loc_Name = "Main Street"
            Dim area As New mod_Location.strucArea With {.UID = 12, .Area_Name = "North", .Tax_Rate = 8D, .Tax_Area = "Parish",
                                                         .Loc_ID = 7, .Location_Pointer = 1}
            Dim back As New mod_Location.strucArea
            back.DeCompile(Text.Encoding.UTF8.GetString(mod_Location.SubArea__Save__Compile(area)))
            Assert.Equal("North", back.Area_Name)
            Assert.Equal("Parish", back.Tax_Area)
            Assert.Equal(7L, back.Loc_ID)
        Finally
            mod_Location.Locs = before
        End Try
    End Sub
End Class
