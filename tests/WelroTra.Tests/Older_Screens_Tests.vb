Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR
Imports Xunit

' The three older screens that nothing opens (the real-estate provider call screen, the
' step-by-step call screen and Accounting/Payroll v6): each is made and shown (under Xvfb) with
' what the boot would have loaded for it, and one job of it runs through its own code.

Public Class Older_Screens_Tests
    Public Sub New()
        Signed_In()
    End Sub

    Private Shared Function Run(f As Object, name As String, ParamArray args() As Object) As Object
        Try
            Return f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Private Shared Sub Put(f As Object, name As String, v As Object)
        f.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(f, v)
    End Sub

    Private Shared Function Accounts_Loaded() As Action
        Dim fa = Asm.GetType("WelroTra.mod_Accounts", True).GetField("Acc")
        Dim was = fa.GetValue(Nothing)
        If was Is Nothing Then fa.SetValue(Nothing, New Account_Manager)
        Return Sub() fa.SetValue(Nothing, was)
    End Function

    ''' <summary>
    ''' The provider picked shows its fax number and rates; the fax sent to it carries the work
    ''' order, the customer, the job and the quote, and not the notes kept off the field; Clear
    ''' empties the screen back to a new call.
    ''' </summary>
    <Fact>
    Public Sub Real_estate_call_screen_shows_the_provider_and_faxes_it_the_call()
        Dim bm = Asm.GetType("WelroTra.mod_BRAVEBEX", True)
        Dim pt = bm.GetNestedType("strucBRAVEBEXAccounts")
        Dim providers = Array.CreateInstance(pt, 2)
        Dim p As ValueType = CType(Activator.CreateInstance(pt), ValueType)
        For Each kv In New Dictionary(Of String, Object) From {{"AutoID", 42L}, {"Company_Name", "Keyholders"}, {"Contact_Fax", "5551234567"}, {"Email", "k@example.org"}, {"Settings", "000000001"}, {"Quote__Service", 60.0}, {"Notes", "Call before noon"}}
            pt.GetField(kv.Key).SetValue(p, kv.Value)
        Next
        providers.SetValue(p, 1)
        Dim fp = bm.GetField("BRAVEBEXAccounts")
        Dim was = fp.GetValue(Nothing)
        fp.SetValue(Nothing, providers)
        Dim unload = Accounts_Loaded()
        Dim f As New frm_BRAVEBEX__Call(Nothing)
        Try
            f.Show()
            Dim cmbAccount = Ctl(Of ComboBox)(f, "cmbAccount")
            Assert.Contains("Keyholders (42)                                   0000042", cmbAccount.Items.Cast(Of Object).Select(Function(x) CStr(x)))
            Put(f, "Selected_Provider", 1)
            Run(f, "Show_Provider")
            Assert.Equal("5551234567", Ctl(Of TextBox)(f, "txtFax").Text)
            Assert.Equal("Call before noon", Ctl(Of TextBox)(f, "txtProviderNotes").Text)

            Put(f, "Fax_ID", 77L)
            Ctl(Of TextBox)(f, "txtCusName").Text = "Pat Lee"
            Ctl(Of TextBox)(f, "txtAddress").Text = "12 Elm St"
            Ctl(Of ComboBox)(f, "cmbService").Text = "ReKey"
            Ctl(Of TextBox)(f, "txtCusQuote_Svr").Text = "$60.00"
            Ctl(Of TextBox)(f, "txtExtraInfo").Text = "Side door"
            Ctl(Of TextBox)(f, "txtCallNotes").Text = "office only"
            Dim fax = CStr(Run(f, "Fax_Build", [Enum].ToObject(bm.GetNestedType("BRAVEBEX_Fax_Types"), 0)))
            Assert.StartsWith("Work Order: 77", fax)
            Assert.Contains("Customer: Pat Lee", fax)
            Assert.Contains("Service: ReKey", fax)
            Assert.Contains("Quote: Service $60.00", fax)
            Assert.Contains("Side door", fax)
            Assert.DoesNotContain("office only", fax)

            Run(f, "Clear_Screen")
            Assert.Equal("", Ctl(Of TextBox)(f, "txtCusName").Text)
            Assert.False(Ctl(Of Button)(f, "buttUpdateCall").Enabled)
            Assert.Equal("New Call", f.Text)
        Finally
            f.Close()
            fp.SetValue(Nothing, was)
            unload()
        End Try
    End Sub

    ''' <summary>
    ''' The step-by-step call screen's clock shows the selected location's time (our time less our
    ''' zone plus the location's TimeAdj), and closing it stops the clock.
    ''' </summary>
    <Fact>
    Public Sub Step_by_step_call_screen_shows_the_locations_time_and_stops_its_clock_on_close()
        Dim was_Area = Locs.Area, was_Loc = Locs.Location
        Dim was_Make = MM.Mgr.CarMake, was_Model = MM.Mgr.CarModel
        Locs.Area = New strucArea() {New strucArea}
        Locs.Location = New strucLocation() {New strucLocation, New strucLocation With {.Loc_Name = "North", .TimeAdj = 2}}
        MM.Mgr.CarMake = New String() {""}
        MM.Mgr.CarModel = New MM.Model__Detail() {Nothing}
        Dim f As New frm_CallScreen_Wiz
        Try
            f.Show()
            Dim clock = CType(f.GetType().GetProperty("tmrClock", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f), Timer)
            Assert.True(clock.Enabled)
            Put(f, "Selected_Location", 1)
            Dim zone As Double = Asm.GetType("WelroTra.mod_Local", True).GetField("My_Settings").GetValue(Nothing).Time_Zone
            Dim before = Now.AddHours(zone * -1 + 2).ToShortTimeString
            Run(f, "Refresh__Clocks")
            Dim after = Now.AddHours(zone * -1 + 2).ToShortTimeString
            Assert.Contains(Ctl(Of Label)(f, "lblLocTime").Text, {before, after})
            f.Close()
            Assert.False(clock.Enabled)
        Finally
            f.Close()
            Locs.Area = was_Area : Locs.Location = was_Loc
            MM.Mgr.CarMake = was_Make : MM.Mgr.CarModel = was_Model
        End Try
    End Sub

    Private Shared Function Job(index As Long, flag As Byte, status As Pulsar_Call_Screen.Call_Status, task As String) As strucCallDetail
        Return New strucCallDetail With {.Index = index, .Process_Flag = flag, .Status = status, .Task = task, .CustomerName = "C" & index,
            .Date_PayPeriod = #3/1/2026#, .Location = "", .Auth_Adj = "", .Pay_Adj_Type = ""}
    End Function

    ''' <summary>
    ''' Accounting/Payroll v6 lists the pulled jobs of the view chosen and totals them: payments by
    ''' kind with their counts, GOAs apart from account jobs, dead jobs and the jobs of each view;
    ''' choosing another view lists and totals its jobs instead.
    ''' </summary>
    <Fact>
    Public Sub Payroll_v6_totals_the_listed_jobs_of_the_view_chosen()
        Dim f As New frm_Accounting(1)
        Try
            f.Show()
            Dim a = Job(11, 0, Pulsar_Call_Screen.Call_Status.Completed, "Auto.LS")
            a.Payment_Cash = 50 : a.Labor = 40 : a.Labor_Paid = 20
            Dim b = Job(12, 0, Pulsar_Call_Screen.Call_Status.GOA, "CDU")
            b.Payment_Account = 25 : b.Pay = 10
            Dim c = Job(13, 0, Pulsar_Call_Screen.Call_Status.Canceled, "Pick")
            c.Payment_CC = 30
            Dim d = Job(14, 1, Pulsar_Call_Screen.Call_Status.Completed, "Tire")
            d.Payment_Check = 99
            f.Working_Detail = {New strucCallDetail, a, b, c, d}
            Put(f, "Working_Detail_Spot", 4)
            Run(f, "Refresh_DetailList")
            Run(f, "Refresh_Status_Labels")

            Assert.Equal(3, Ctl(Of ListView)(f, "lvCalls").Items.Count)
            Assert.Equal("3", Ctl(Of Label)(f, "lblTotalCount").Text)
            Assert.Equal(50D.ToString("c"), Ctl(Of Label)(f, "lblCashTotal").Text)
            Assert.Equal(30D.ToString("c"), Ctl(Of Label)(f, "lblCCTotal").Text)
            Assert.Equal("1", Ctl(Of Label)(f, "lblGOACount").Text)
            Assert.Equal("0", Ctl(Of Label)(f, "lblAccCount").Text)
            Assert.Equal("1", Ctl(Of Label)(f, "lblDeadCount").Text)
            Assert.Equal("1", Ctl(Of Label)(f, "lblTotalPickCount").Text)
            Assert.Equal("x 50% =", Ctl(Of Label)(f, "lblLaborFactor").Text)
            Assert.StartsWith("(3)", Ctl(Of RadioButton)(f, "rbUnconfirmed").Text)
            Assert.StartsWith("(1)", Ctl(Of RadioButton)(f, "rbPending").Text)

            Ctl(Of RadioButton)(f, "rbPending").Checked = True
            Assert.Equal(1, Ctl(Of ListView)(f, "lvCalls").Items.Count)
            Assert.Equal(99D.ToString("c"), Ctl(Of Label)(f, "lblCheckTotal").Text)
            Assert.Equal("0", Ctl(Of Label)(f, "lblGOACount").Text)
        Finally
            f.Close()
        End Try
    End Sub
End Class
