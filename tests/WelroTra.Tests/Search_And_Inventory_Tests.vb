Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The call search's end of a search that finds nothing, and the call sorter's ETA column.
Public Class Search_And_Inventory_Tests
    Public Sub New()
        Signed_In()
    End Sub

    Private Shared Sub Run(f As Object, name As String, ParamArray args() As Object)
        Try
            f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>A batch search whose first reply holds no calls ends as any other search: grid back on, Stop gone, no search in progress.</summary>
    <Fact>
    Public Sub A_Batch_Search_That_Finds_Nothing_Ends_The_Search()
        ' What the boot's centre and account syncs leave with nothing loaded.
        If Dispatch_Centers.Main_List Is Nothing Then Dispatch_Centers.Main_List = New List(Of Dispatch_Centers.Dispatch_Center__Detail)
        If Accounts.Acc_Titles_Nat Is Nothing Then Accounts.Acc_Titles_Nat = {}
        Using f As New frm_CallSearch_Cloud(False)
            f.Show()
            ' As Search_Start leaves the screen for a batch search by date (8050).
            Dim grid = Ctl(Of Janus.Windows.GridEX.GridEX)(f, "gxData")
            grid.Enabled = False
            Run(f, "Stop_Button_Vis", True)
            Dim busy = f.GetType().GetField("Search_In_Progress", BindingFlags.Instance Or BindingFlags.NonPublic)
            busy.SetValue(f, True)

            Run(f, "Decompile_Call_Search_Cloud", New WCF_Engine.Request_Details With {.header = 8050, .Results = "0Alz(30Alz(3"}, False)

            Assert.Equal("Nothing Found", Ctl(Of Label)(f, "lblSearch").Text)
            Assert.True(grid.Enabled)
            Assert.False(Ctl(Of Button)(f, "buttStop").Visible)
            Assert.False(CBool(busy.GetValue(f)))
        End Using
    End Sub

    ''' <summary>The call sorter's ETA column orders calls by the ETA given, not by when they were dispatched.</summary>
    <Fact>
    Public Sub Sorting_By_The_ETA_Column_Puts_The_Shorter_ETA_First_Whatever_The_Dispatch_Time()
        Dim early As New Call_old__Detail With {.ETA_Given = "45 to 60 mins"}
        early.StatusGMTDate.Dispatched = #3/5/2024 10:00:00 AM#
        Dim late As New Call_old__Detail With {.ETA_Given = "15 to 30 mins"}
        late.StatusGMTDate.Dispatched = #3/5/2024 10:30:00 AM#
        Dim calls() As Object = {early, late}

        Array.Sort(calls, New strucCallInfo_Sorter(Pulsar_Call_Screen.CallInfo_Type.Date_ETA))

        Assert.Equal("15 to 30 mins", CType(calls(0), Call_old__Detail).ETA_Given)
    End Sub

    ''' <summary>A filtered search whose list of matching calls comes back empty takes the Stop button away again.</summary>
    <Fact>
    Public Sub A_Filtered_Search_That_Finds_Nothing_Hides_Stop()
        If Dispatch_Centers.Main_List Is Nothing Then Dispatch_Centers.Main_List = New List(Of Dispatch_Centers.Dispatch_Center__Detail)
        If Accounts.Acc_Titles_Nat Is Nothing Then Accounts.Acc_Titles_Nat = {}
        Using f As New frm_CallSearch_Cloud(False)
            f.Show()
            ' As Search_Start leaves the screen for a filtered search (8070).
            Run(f, "Stop_Button_Vis", True)

            Run(f, "AutoNum_Pull_Results", "*")

            Assert.Equal("No Calls Found", Ctl(Of Label)(f, "lblSearch").Text)
            Assert.True(Ctl(Of Button)(f, "buttSearch").Enabled)
            Assert.False(Ctl(Of Button)(f, "buttStop").Visible)
        End Using
    End Sub
    ''' <summary>Did Not Arrive on a title spread over order items of 2 and 4 (all 6 back): one return is out at a time, and the next one's keep-list no longer holds the part already returned.</summary>
    <Fact>
    Public Sub A_Spread_Return_Sends_Each_Keep_List_Without_The_Parts_Already_Returned()
        Dim order = New Inventory.Stock_Order With {.AutoNum = 90, .Order_PO = "PO90"}.Compile
        For Each p In {(11, "Filter", 2), (12, "Filter", 4), (13, "Belt", 1)}
            order &= New Inventory.Used_Stock_Item With {.AutoNum = p.Item1, .Part_Title = p.Item2, .Qty = p.Item3}.Compile
        Next
        Using f As New frm_Inventory__Order(order, New List(Of Vehicles.Vehicle_Details), New Inventory.Inventory_Details, New List(Of Inventory.Used_Stock_Item), New List(Of Long))
            f.Show()
            ' The unboxing list with no saved one (Filter 6, Belt 1); the Filter row picked.
            Run(f, "Decompile_UnBoxing", "")
            Ctl(Of Janus.Windows.GridEX.GridEX)(f, "gxUnbox").SelectedItems.Add(0)
            Sent()
            Run(f, "menu_unbox__None", Nothing, EventArgs.Empty)
            Dim out = Sent().Single(Function(x) x.header = WCF_Engine.networkHeader.Remove_From_Order)
            ' Its answer sends the next one.
            Run(f, "Connection__Response__Action", New WCF_Engine.Request_Details With {.header = out.header, .Results = "True", .l = out.l})
            Dim nxt = Sent().Single(Function(x) x.header = WCF_Engine.networkHeader.Remove_From_Order)
            Assert.Equal("13*", nxt.s(0))
        End Using
    End Sub
End Class
