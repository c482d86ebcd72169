Imports System.Reflection
Imports System.Threading
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The seed and the stand-in as the program reads them: a screen's error report (97030) kept for
' the Log Viewer, the seeded accounts in the ETA List, a digital call's service check, and the
' seeded tech's own Tech Sheet.
Partial Public Class ServerTests

    ''' <summary>The program's location list (Locations.Loc_List, a Friend member).</summary>
    Private Shared Function Loc_List() As List(Of Location.Location__Detail)
        Return CType(GetType(Location.Locations).GetMethod("Loc_List", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing), List(Of Location.Location__Detail))
    End Function

    Private Shared Function Location_Record() As Location.Location__Detail
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(Settings(5020, l:={1}))
        Return loc
    End Function

    <Fact>
    Public Sub A_Screens_Error_Report_Is_Kept_For_The_Log_Viewer()
        Signed_In()
        Dim msg = "Seed mends error " & Guid.NewGuid.ToString("N")
        Loggingx.Logger.Record_transmit(New Exception(msg), "Refresh__Screen", "frm_CallScreen_New", "")
        ' Queued for the engine's requester thread (not started here), sent as it would send it.
        Dim r = Queued().Last(Function(x) x.header = 97030)
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(r.header, r.Loc_ID, r.Section, r.s, r.l, r.g))
        Assert.Contains(msg, WCF_Engine.Send_Data__Direct(9000, 0, WCF_Engine.Sections.Reporting, {"", "", "", "", "True"}))
    End Sub

    <Fact>
    Public Sub ETA_List_Shows_A_Seeded_Accounts_TC1()
        Signed_In()
        Dim a As New Accountsx.Account__Detail
        a.DeCompile_v5(Settings(5080, l:={1}, g:={Guid.Parse("5b7e1d30-2c4a-4e8f-a1b2-0c1d2e3f4a01")}))
        a.ETA_TC1 = "45"
        Dim loc = Location_Record()
        PRIRELOR.Accounts.Acc_List.Add(a)
        Loc_List().Add(loc)
        Try
            Dim f = Form("WelroTra.frm_ETA")
            Run(f, "frm_ETA_Load", Nothing, EventArgs.Empty)
            Dim cell As String = Nothing
            For Each x In Member(f, "gx").GetRows()
                If CStr(x.Cells("Location").Value) = loc.Loc_Name__Full() Then cell = CStr(x.Cells("Torsarix").Value)
            Next
            Assert.Equal("45", cell)
        Finally
            PRIRELOR.Accounts.Acc_List.Remove(a)
            Loc_List().Remove(loc)
        End Try
    End Sub

    <Fact>
    Public Sub A_Digital_Calls_Hunt_Check_Passes_The_Service_The_Location_Offers()
        Signed_In()
        Dim ctx = SynchronizationContext.Current
        Dim f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", True, 1)
        SynchronizationContext.SetSynchronizationContext(ctx)
        ' The location as a save of its screen leaves it (new pricing on), so the check runs; its
        ' prompts go to the PADD controller's log.
        Dim loc = Location_Record()
        loc.Set_Loc(Location.Loc_Settings.NewPricing_Active, True)
        Dim fl = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim title = "Service check " & Guid.NewGuid.ToString("N")
        GetType(frm_CallScreen_New).GetField("Selected_Location", fl).SetValue(f, loc)
        GetType(frm_CallScreen_New).GetField("PAD_D__Controller", fl).SetValue(f, New PADD.Mgr.Screen_MGR With {.Title = title})
        Dim warned = Function() PADD.Logs.Process_Log.Any(Function(x) x.Process = title AndAlso x.Detail.Contains("does not perform"))
        ' The offer's task ticked, then the digital setup's hunt check (ID 0).
        f.Other__Check_Task_Boxes("CDU")
        Run(f, "lvServices__Item_Check", "", True, True, 0)
        Assert.False(warned())
        ' A service without hours there (EDU CDU, ID 0) still warns.
        Run(f, "lvServices__Item_Check", "EDU CDU", True, False, 0)
        Assert.True(warned())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub The_Seeded_Tech_Has_His_Location_On_His_Tech_Sheet()
        Dim r = F.Sign_In("tom", "tech")
        Assert.True(r.Result = 1, "sign-in failed: " & r.Message)
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        Try
            Dim ctx = SynchronizationContext.Current
            Dim f As New frm_Report__Tech_Totals(True)
            SynchronizationContext.SetSynchronizationContext(ctx)
            Run(f, "frm_Report__Tech_Totals_Load", Nothing, EventArgs.Empty)
            Run(f, "frm_Report__Tech_Totals_FormClosing", Nothing, Nothing)
            Assert.Contains(loc.Loc_Name__Full(), CType(Member(f, "cmbLocations").Items, IList).Cast(Of String)())
        Finally
            Loc_List().Remove(loc)
            Signed_In()
        End Try
    End Sub
End Class
