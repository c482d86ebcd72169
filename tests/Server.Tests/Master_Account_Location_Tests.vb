Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The master account screen's saves, its vehicles, a location's overrides (holidays too) and SVP rules, the
' pricing profiles a master account lists and Location Settings' Ecommerce tab, through TPop's own
' record classes against the stand-in server, as the screens send them.
Partial Public Class ServerTests

    Private Shared Function MA_Of(ma As Long) As Master_Account.Master_Account__Detail
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(Settings(320, l:={ma}))
        Return m
    End Function

    <Fact>
    Public Sub A_Master_Accounts_Settings_Groups_And_Delete_Are_Kept()
        Signed_In()
        Dim ma = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Gulf Coast Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))

        ' The SMS settings' lock (5300, section 6), as frm_Master_Account.Update_Settings sends them.
        Assert.Equal("True", Settings(5300, {"PP_Type:+:1k?v+"}, {ma, 6, 0}))
        Assert.StartsWith("PP_Type:+:1k?v+", Settings(5310, l:={ma}))
        Dim m = MA_Of(ma)

        ' A location group (230: the groups compiled, the new one behind).
        Dim g As New Master_Account.Location_Group__Detail With {.ID = Guid.NewGuid, .Title = "Central Illinois"}
        g.Location_IDs.Add(1)
        Assert.Equal("True", Settings(230, {m.Complile_Loc_Groups & g.Compile}, {ma, 1}))
        Assert.Equal("Central Illinois", MA_Of(ma).get_Loc_Group(g.ID).Title)

        ' Deleted (220, the account as the location): gone from the list (240).
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(220, ma, WCF_Engine.Sections.Location_Settings, Nothing, {ma}))
        Assert.DoesNotContain("Gulf Coast Towing", Settings(WCF_Engine.Commands.Get_MA_List))
    End Sub

    <Fact>
    Public Sub A_Master_Accounts_Vehicles_Are_Made_Changed_And_Deleted()
        Signed_In()
        ' uc_Vehicle_Mgr's New Entry (600: the vehicle, the sender's connection), answered with its number.
        Dim v As New Vehicles.Vehicle_Details With {.Title = "Truck 1", .MA_ID = 1, .Locations = "1*", .Initials = "T1"}
        Dim num = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(600, v.Compile, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Assert.True(num > 0)
        v.AutoNum = num
        v.Title = "Truck One"
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(700, v.Compile, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Assert.Contains("Truck One", Settings(500, {"1*"}))
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(800, "", "", num, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Assert.DoesNotContain("Truck One", Settings(500, {"1*"}))
    End Sub

    <Fact>
    Public Sub A_Locations_Override_And_SVP_Rule_Are_Kept_And_Removed()
        Signed_In()
        ' uc_Overridesv3's save of a new location override (5200: s = {override, log}, l = {location, 1, page}).
        Dim o As New Location.Override__Detail With {.ID = 424242, .Title = "Ice storm", .ETA_Amount = "15", .Message_To_Customer = "Delays"}
        Assert.Equal("True", Settings(5200, {o.Compile, "New Override"}, {1, 1, 0}))
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(Settings(5020, l:={1}))
        Assert.Contains("Ice storm", loc.Overrides_v2)
        Assert.Equal(loc.Overrides_v2, Settings(5210, l:={1}))
        Assert.Equal("True", Settings(5220, {"Override deleted"}, {1, 1, 0, o.ID}))
        Assert.DoesNotContain("Ice storm", Settings(5210, l:={1}))

        ' frm_SVP2's new rule (7020) is in the SVP boot (7000); deleted (7030), the boot marks it.
        Dim s As New SVP.SVP__Detail With {.SVP_ID = 515151, .SVP_Name = "Ford trucks", .Make = "Ford", .Year_Start = 2015, .Year_End = 2020, .Amt = 25, .Loc_ID = 1}
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(7020, s.Compile, "", 0, 0, 1, 0, WCF_Engine.Sections.Location_Settings))
        Assert.Contains("Ford trucks", Settings(7000, {"19800101000000000*TRUE"}))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(7030, "", "", s.SVP_ID, 0, 1, 0, WCF_Engine.Sections.Location_Settings))
        Dim back As New SVP.SVP__Detail
        Dim page = Settings(7000, {"19800101000000000*TRUE"})
        back.DeCompile(page.Substring(page.IndexOf("Ford trucks")))
        Assert.Equal("DELETED", back.Notes)
    End Sub

    <Fact>
    Public Sub A_Bump_Override_Raises_Each_Number_Of_An_ETA_Range_Once()
        ' The call screen's Check_Override bumps the quoted ETA text by the override's amount.
        Dim o As New Location.Override__Detail With {.ETA_Amount = "15"}
        Dim args As Object() = {"30-45 min"}
        GetType(Location.Override__Detail).GetMethod("increase_ETA", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
        Assert.Equal("45-60 min", CStr(args(0)))
    End Sub

    ''' <summary>Location Settings opened on the seeded location, at Overrides > Holidays; its holiday overrides control.</summary>
    Private Shared Function Holiday_Overrides(ByRef f As frm_LocationN) As uc_Overridesv3
        ' The master accounts, loaded as the boot does (240): the overrides list reads the location's.
        GetType(Master_Account.MA_Mgr).GetMethod("Sync__Thread", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        f = New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        CType(Field(f, "tcLocation"), TabControl).SelectedTab = CType(Field(f, "tpOverrides"), TabPage)
        CType(Field(f, "TabControl2"), TabControl).SelectedTab = CType(Field(f, "tpOverrides_Holidays"), TabPage)
        Return CType(GetType(frm_LocationN).GetField("LocOverrides_Holidays", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), uc_Overridesv3)
    End Function

    Private Shared Function Holiday(id As Location.Override__Detail.Holidays, s As Date, e As Date) As Location.Override__Detail
        Return New Location.Override__Detail With {.ID = Misc.Get_Special_ID(), .Title = id.ToString, .isHoliday = True, .Holiday_ID = id, .Version = 3,
            .Start_Option = Location.Override__Detail.DT_Options.DT_Used, .Start_DT = s,
            .Expire_Option = Location.Override__Detail.DT_Options.DT_Used, .Expire_DT = e, .Category = ""}
    End Function

    <Fact>
    Public Sub A_Holiday_Override_Opened_And_Saved_Keeps_Its_Holiday_And_Start()
        Signed_In()
        Dim f As frm_LocationN = Nothing
        Dim uc = Holiday_Overrides(f)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' A saved override opened from the list (a copy, as gx_MouseUp makes it), then Save; what 5200 carries.
        Dim saved = Function(x As Location.Override__Detail)
                        Dim o As New Location.Override__Detail
                        o.Decompile(x.Compile)
                        GetType(uc_Overridesv3).GetMethod("Select_Override", flags).Invoke(uc, {o, False})
                        Click(uc, "buttSave")
                        Dim back As New Location.Override__Detail
                        SyncLock Queued()
                            back.Decompile(CStr(Queued().Last(Function(r) r.header = 5200).s(0)))
                            Queued().Clear()
                        End SyncLock
                        Return back
                    End Function
        ' Christmas Eve from 6:30 PM, not the 5:00 PM the holiday starts at by default.
        Dim eve = saved(Holiday(Location.Override__Detail.Holidays.Christmas_Eve, New Date(2000, 1, 1, 18, 30, 0), New Date(2000, 1, 1, 23, 59, 59, 998)))
        Assert.Equal(Location.Override__Detail.Holidays.Christmas_Eve, eve.Holiday_ID)
        Assert.Equal(New TimeSpan(18, 30, 0), eve.Start_DT.TimeOfDay)
        ' Then a custom holiday (its own dates): it stays custom.
        Dim custom = saved(Holiday(Location.Override__Detail.Holidays.Custom, New Date(2026, 12, 26, 8, 0, 0), New Date(2026, 12, 26, 20, 0, 0)))
        f.Close()
        Assert.Equal(Location.Override__Detail.Holidays.Custom, custom.Holiday_ID)
    End Sub

    <Fact>
    Public Sub A_Master_Accounts_Holiday_Override_Is_Not_Listed_As_Disabled()
        Signed_In()
        ' Christmas Day saved as the Holidays tab saves it for the master account (5206): its times on 1 Jan 2000, expiry used.
        Dim ma = Location_Record().MA_ID
        Dim o = Holiday(Location.Override__Detail.Holidays.Christmas_Day, New Date(2000, 1, 1), New Date(2000, 1, 1, 23, 59, 59, 998))
        Assert.Equal("True", Settings(5206, {o.Compile, "New Override"}, {ma, 1, 0}))
        Dim f As frm_LocationN = Nothing
        Dim uc = Holiday_Overrides(f)
        Dim row = CType(Field(uc, "gx"), Janus.Windows.GridEX.GridEX).GetRows().Single(Function(r) CLng(r.Cells("ID").Value) = o.ID)
        f.Close()
        Assert.Equal("True", Settings(5226, {"Override deleted"}, {ma, 1, 0, o.ID}))
        Assert.True(CBool(row.Cells("ISMA").Value))
        Assert.False(CBool(row.Cells("ISDisabled").Value))
    End Sub

    <Fact>
    Public Sub A_Listed_Pricing_Profile_Still_Opens()
        Signed_In()
        ' uc_EComm_Settings' new exception profile (12010), then the lists (12200) and Edit (12000).
        Dim id As Long = 717171
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(12010, 1, WCF_Engine.Sections.Location_Settings, {"Springfield Web Exceptions"}, {id}))
        Assert.Contains("Springfield Web Exceptions", Settings(12200))
        Assert.Contains("Springfield Web Exceptions", Settings(12200))
        Dim pp As New LORRILIA.Pricing_Profile__Detail
        pp.Decompile(Settings(12000, l:={id}))
        Assert.Equal(id, pp.ID)
        Assert.Equal("Springfield Web Exceptions", pp.Title)
    End Sub

    <Fact>
    Public Sub Location_Settings_Ecommerce_Tab_Hears_Each_Reply_Once()
        Signed_In()
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        ' Opened as Locations opens it, the location picked, then Pricing & Service and its Ecommerce tab entered.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        ' The e-commerce control joins the engine's Response on its tab's first view, and leaves it when the window closes.
        CType(Field(f, "tcLocation"), TabControl).SelectedTab = CType(Field(f, "tpPricing"), TabPage)
        CType(Field(f, "pricing_tc"), TabControl).SelectedTab = CType(Field(f, "tpEComm"), TabPage)
        Dim listening = Function()
                            Dim d = CType(GetType(WCF_Engine.Requester__Thread).GetField("ResponseEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Req), [Delegate])
                            Return If(d Is Nothing, 0, d.GetInvocationList.Count(Function(h) TypeOf h.Target Is uc_EComm_Settings))
                        End Function
        Assert.Equal(1, listening())
        f.Close()
        Assert.Equal(0, listening())
    End Sub

    <Fact>
    Public Sub A_Percentage_Labor_Adjustment_Taken_Off_Again_Gives_The_Job_Its_Labor_Back()
        Signed_In()
        ' A job closed with labor 200, pulled as Accounting/Payroll v7 pulls a tech's jobs (5021).
        Dim c = Closed_Job("ADJ63", "", "", New Calls.Call_Close__Packet With {.Invoice_Number = 6301, .Charged_Labor = 200, .Collected_Cash = 200})
        Dim pulled = Function()
                         Dim j As New Accounting.ACall__Detail
                         j.DeCompile_v2(Accounting(5021, {Today_From, Today_To, "ADJ63", "1"}, {1}), True)
                         Return j
                     End Function
        Dim job = pulled()
        Assert.Equal(200D, job.Labor)
        Using f As New frm_Accounting_v7
            Dim t = GetType(frm_Accounting_v7)
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            CType(t.GetField("Working_Jobs", flags).GetValue(f), List(Of Accounting.ACall__Detail)).Add(job)
            ' A saved adjustment of 10 % of labor that reduces it (Settings > Auth Adjustments).
            Dim aa As New Accounting.Auth_Adjustment__Detail With {.Title = "Refund", .Affect_Gross = True, .Reduce_Labor = True, .Amount = "10%", .Based_On_Value = "3"}
            CType(t.GetField("Auth_Adjustments", flags).GetValue(f), List(Of Accounting.Auth_Adjustment__Detail)).Add(aa)
            ' The job's row, as the list shows the pulled jobs, selected.
            Dim lv = CType(Field(f, "lvCalls"), ListView)
            Assert.NotEqual(IntPtr.Zero, lv.Handle)
            t.GetMethod("Refresh_DetailList", flags).Invoke(f, Nothing)
            lv.Items(0).Selected = True
            Dim menu = Sub(name As String, text As String)
                           Try
                               t.GetMethod(name, flags).Invoke(f, {New MenuItem(text), EventArgs.Empty})
                           Catch ex As TargetInvocationException
                               Throw ex.InnerException
                           End Try
                       End Sub
            ' Change ? > Auth Adjustment > Refund (Adj Labor): 10 % of 200 comes off.
            menu("Change__Auth_Adjustment", "Refund (Adj Labor)")
            Assert.Equal(180D, job.Labor)
            ' Its *Remove* entry, as the menu lists it: the 20 taken off goes back.
            menu("Change__Auth_Adjustment__Remove", "Refund (Adj Labor): 20")
            Assert.Equal(200D, job.Labor)
            Assert.Equal("", job.Auth_Adj)
        End Using
        ' Both changes reach the server (5102), and the job is kept with its labor as before.
        Dim q = Queued()
        Dim sent As List(Of WCF_Engine.Request_Details)
        SyncLock q
            sent = q.ToList()
            q.Clear()
        End SyncLock
        For Each r In sent.Where(Function(x) x.header = 5102)
            Assert.True(Send_Queued(r))
        Next
        Dim back = pulled()
        Assert.Equal(200D, back.Labor)
        Assert.Equal("", back.Auth_Adj)
    End Sub

    <Fact>
    Public Sub A_Locations_Tenth_Discount_Is_Saved()
        Signed_In()
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        ' The last of the ten discount rows ticked and filled in, then read as Save Changes reads the screen.
        Dim li = CType(Field(f, "lvDiscounts"), ListView).Items(9)
        li.Checked = True
        li.SubItems(0).Text = "Seniors"
        li.SubItems(1).Text = "10"
        Dim l = CType(GetType(frm_LocationN).GetMethod("Get_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Location.Location__Detail)
        f.Close()
        Assert.True(l.Discount(10).Used)
        Assert.Equal("Seniors", l.Discount(10).Title)
    End Sub

    <Fact>
    Public Sub A_TowMagic_GOA_Cancelled_Before_Its_Send_Returns_Does_Not_Throw()
        Signed_In()
        ' The board's Request GOA on a Tow Magic job (its tracking ID holds *TM*), a reason picked, then Cancel.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_Request_GOA(New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .RCName = "Torsarix", .Account__Tracking_ID = "12345*TM*"}, True)
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbGOA_Reason"), ComboBox).SelectedIndex = 0
        Click(f, "buttCancel")
        ' Submit's send thread, returning after the form is gone.
        Dim err As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              GetType(frm_Request_GOA).GetMethod("send_GOA", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
                                          Catch ex As TargetInvocationException
                                              err = ex.InnerException
                                          End Try
                                      End Sub)
        t.Start()
        t.Join()
        Assert.Null(err)
    End Sub
    <Fact>
    Public Sub Location_Settings_Closed_With_Unsaved_Changes_And_Yes_Stops_Hearing_Replies()
        Signed_In()
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        Dim listening = Function()
                            Dim d = CType(GetType(WCF_Engine.Requester__Thread).GetField("ResponseEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Req), [Delegate])
                            Return If(d Is Nothing, 0, d.GetInvocationList.Count(Function(h) TypeOf h.Target Is frm_LocationN))
                        End Function
        Assert.Equal(1, listening())
        ' A change not saved (Save Changes on), then the window closed and "Are you sure you want to exit?" answered Yes.
        CType(Field(f, "buttSaveChanges"), Button).Enabled = True
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               t.Stop()
                               box.AcceptButton.PerformClick()
                           End Sub
        t.Start()
        f.Close()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Assert.True(f.IsDisposed)
        Assert.Equal(0, listening())
    End Sub
    <Fact>
    Public Sub A_Sub_Area_Deleted_In_Location_Settings_Leaves_The_List_And_The_Server()
        Signed_In()
        Dim loc = Location_Record()
        Dim area As New Sub_Areas.Area__Detail With {.UID = 517017, .Area_Name = "Old Quarry", .Loc_ID = loc.Loc_ID, .Tax_Area = ""}
        Assert.Equal("True", Settings(5150, {area.Compile(), ""}))
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        ' The area listed and picked on the Sub Areas tab, then Delete Area; its request sent as the requester thread sends it.
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        GetType(frm_LocationN).GetMethod("Sub_Area__Refresh_Areas__Add", flags).Invoke(f, {area})
        GetType(frm_LocationN).GetField("Selected_Area", flags).SetValue(f, area)
        Click(f, "Sub_Area__buttDeleteArea")
        Dim del As WCF_Engine.Request_Details
        SyncLock Queued()
            del = Queued().Last(Function(r) r.header = 5170)
            Queued().Clear()
        End SyncLock
        Assert.True(Send_Queued(del))
        Dim listed = CType(Field(f, "Sub_Area__gxAreas"), Janus.Windows.GridEX.GridEX).GetRows().Count(Function(r) CLng(Val(r.Cells("ID").Text)) = area.UID)
        f.Close()
        Assert.Equal(0, listed)
        ' The sub-area boot (5180) now hands it out named DELETED, which the client's sync takes off its list.
        Assert.Contains(area.UID & "hg95ksDELETEDhg95ks", Settings(5180, {Date_TS.SDT(New Date(1980, 1, 1)) & "*TRUE"}))
    End Sub

    <Fact>
    Public Sub The_Older_SVP_Screens_Default_Add_With_No_Answer_From_The_Server_Ends_And_Gives_The_Form_Back()
        ' The boot's SVP load leaves SVP_OLD with its empty entry 0; the TCP link's server does not answer.
        Dim svp = GetType(Core).Assembly.GetType("WelroTra.mod_SVP", True).GetField("SVP_OLD")
        Dim was = svp.GetValue(Nothing)
        svp.SetValue(Nothing, Array.CreateInstance(svp.FieldType.GetElementType(), 1))
        ' Add Default SVP, answered Yes; what the box at the end says is kept.
        Dim said As String = Nothing
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               Dim yes = box.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                               If yes IsNot Nothing Then yes.PerformClick() : Return
                               said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                               box.Close()
                           End Sub
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_SVP(0)
        ' Its window made, for the add thread's Invoke at the end.
        Dim h = f.Handle
        Try
            t.Start()
            Run(f, "buttAddDefault_Click", Nothing, EventArgs.Empty)
            Assert.False(f.Enabled)
            Dim until = Now.AddSeconds(45)
            Do Until f.Enabled OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            Assert.True(f.Enabled)
            Assert.Equal("Error Adding SVP: No answer from the server", said)
        Finally
            ' A run still waiting is stopped, as its stop flag stops it, and its end step let run.
            f.GetType().GetField("defaultadd_stop", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
            Dim until = Now.AddSeconds(5)
            Do Until f.Enabled OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            t.Stop()
            f.Dispose()
            svp.SetValue(Nothing, was)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub SVP_Dup_Entries_Cancelled_In_The_Location_Pick_Copies_Nothing()
        Signed_In()
        Dim f = Form("WelroTra.frm_SVP2")
        ' Duplicate Entries to Another Location, then Cancel in the location pick.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim pick = Application.OpenForms.OfType(Of frm_Location_Selection_Single)().LastOrDefault()
                               If pick Is Nothing Then Return
                               t.Stop()
                               CType(Field(pick, "buttCancel"), Button).PerformClick()
                           End Sub
        Dim ctx = Threading.SynchronizationContext.Current
        Try
            t.Start()
            Try
                Run(f, "Dup_SVP", Nothing, EventArgs.Empty)
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        Finally
            t.Stop()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
        Assert.False(CBool(Member(f, "Dup_SVP_Shift_In_Process")))
        CType(f, Form).Dispose()
    End Sub

    <Fact>
    Public Sub A_Vehicle_Made_With_New_Entry_After_Viewing_One_With_An_Image_Has_No_Image()
        Signed_In()
        ' A master account's second vehicle, which has a photo, viewed in uc_Vehicle_Mgr, then New Entry, a title and Save.
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 818181, .Title = "Image Towing"}
        Dim plain As New Vehicles.Vehicle_Details With {.AutoNum = 818182, .Title = "Plain Truck", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "PT", .Vehicle_Image = ""}
        Dim old As New Vehicles.Vehicle_Details With {.AutoNum = 818183, .Title = "Truck With Photo", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "TP", .Vehicle_Image = "a1.png"}
        Vehicles.Vehicle_List.Add(plain)
        Vehicles.Vehicle_List.Add(old)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim host As New Form
        Dim uc As New uc_Vehicle_Mgr
        host.Controls.Add(uc)
        host.Show()
        Try
            uc.Setup_Screen()
            uc.Refresh_Screen(ma)
            Dim gx = CType(Field(uc, "gxVehicles"), Janus.Windows.GridEX.GridEX)
            gx.MoveTo(gx.GetRow(1))
            ' The photo's fetch (no network here) ends before the next step, as a user's next click would wait for it.
            Dim until = Now.AddSeconds(30)
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop Until (Member(uc, "Selected_Vehicle") IsNot Nothing AndAlso Not CBool(Member(uc, "Refresh_Images__Running"))) OrElse Now > until
            Assert.Equal("Truck With Photo", CType(Field(uc, "txtTitle"), TextBox).Text)
            Click(uc, "buttNew_Entry")
            CType(Field(uc, "txtTitle"), TextBox).Text = "Truck Without Photo"
            SyncLock Queued()
                Queued().Clear()
            End SyncLock
            Click(uc, "buttSave")
            Dim made As New Vehicles.Vehicle_Details
            SyncLock Queued()
                made.DeCompile(CStr(Queued().Last(Function(r) r.header = 600).s(0)))
                Queued().Clear()
            End SyncLock
            Assert.Equal("Truck Without Photo", made.Title)
            Assert.True(String.IsNullOrEmpty(made.Vehicle_Image))
        Finally
            uc.Shutdown()
            host.Dispose()
            Vehicles.Vehicle_List.Remove(plain)
            Vehicles.Vehicle_List.Remove(old)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub Pricing_Profile_Analysis_Lists_A_Model_In_An_And_Up_Group_And_A_Group_Within_Those_Years()
        Signed_In()
        If MM.Mgr.LSMakes Is Nothing Then MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        If MM.Mgr.LSModels Is Nothing Then MM.Mgr.LSModels = New List(Of MM.Model__Detail)
        ' Two vehicle groups (seven header fields, "l7;r", then make ID, model ID and year range) holding the same model.
        Dim pp As New LORRILIA.Pricing_Profile__Detail With {.Title = "Overlap", .SVP =
            "1QiiqNewerQiiqQiiqFalseQiiqQiiqQiiqFalseQiiql7;r7Qiiq70Qiiq2005 and upQiiq}C/Rx" &
            "2QiiqMidQiiqQiiqFalseQiiqQiiqQiiqFalseQiiql7;r7Qiiq70Qiiq2008 - 2010Qiiq}C/Rx"}
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New LORRILIA.frm_Pricing_Profile(pp, True)
        Try
            f.Show()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            ' What Refresh Duplicates' worker does for each model, here for that one model.
            Dim m As New MM.Model__Detail With {.Name = "Civic", .MyID = 70, .VMake_ID = 7}
            GetType(LORRILIA.frm_Pricing_Profile).GetMethod("Ana__Collect_Duplicates", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {m})
            Dim dups = CType(Field(f, "gxAna_Dups"), Janus.Windows.GridEX.GridEX).GetRows
            Assert.Single(dups)
            Assert.Equal("Newer (2005 and up),Mid (2008 - 2010)", dups(0).Cells("Note").Value)
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' uc_Shift_Setup: shift One renamed and saved (3030), and shift Two picked before the reply comes
    ''' back; the reply changes shift One, and shift Two keeps its own id and title.
    ''' </summary>
    <Fact>
    Public Sub A_Shift_Picked_While_Another_Shifts_Save_Is_Answered_Keeps_Its_Own_Title()
        Signed_In()
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 880052}
        Dim sch As New Scheduling.Schedule__Detail With {.Schedule_ID = Guid.NewGuid, .MA_ID = ma.AutoNum, .Title = "Week", .DT_Start = Today, .DT_End = Today}
        Assert.Equal("True", Settings(3100, {sch.Compile}, {0}))
        For Each t In {"One", "Two"}
            Settings(3020, {New Scheduling.Shifts.Shift__Detail With {.id = Guid.NewGuid, .Title = t, .MA_ID = ma.AutoNum}.Compile}, g:={sch.Schedule_ID})
        Next
        Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim u As New uc_Shift_Setup
        Try
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            Run(u, "Select_Schedule", sch)
            u.Screen_Viewed()
            Dim answer = Sub() Send_Queued(Queued().Last(Function(x) x.Page_ID = CLng(Member(u, "My_ID"))))
            answer()
            Dim gx = CType(Field(u, "gxShifts"), Janus.Windows.GridEX.GridEX)
            Dim pick = Sub(t As String)
                           gx.MoveToRowIndex(Array.FindIndex(gx.GetRows, Function(x) CStr(x.Cells("Title").Value) = t))
                           Run(u, "gxShifts_MouseUp", gx, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       End Sub
            pick("One")
            CType(Member(u, "txtTitle"), TextBox).Text = "One Renamed"
            Run(u, "lockItem__Save")
            pick("Two")
            answer()
            Dim list = CType(Member(u, "Shift_List"), List(Of Scheduling.Shifts.Shift__Detail))
            Assert.Equal({"One Renamed", "Two"}, list.Select(Function(x) x.Title).OrderBy(Function(x) x).ToArray)
            Assert.Equal(2, list.Select(Function(x) x.id).Distinct.Count)
        Finally
            u.Dispose()
            Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    ''' <summary>
    ''' uc_Shift_Setup: a new shift saved (3020) and shift Old picked before the reply comes back;
    ''' Old stays the shift the editor saves, so its next save (3030) goes to Old, not the new shift.
    ''' </summary>
    <Fact>
    Public Sub A_Shift_Picked_While_A_New_Shifts_Save_Is_Answered_Is_The_One_Saved_Next()
        Signed_In()
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 880068}
        Dim sch As New Scheduling.Schedule__Detail With {.Schedule_ID = Guid.NewGuid, .MA_ID = ma.AutoNum, .Title = "Week", .DT_Start = Today, .DT_End = Today}
        Assert.Equal("True", Settings(3100, {sch.Compile}, {0}))
        Dim old As New Scheduling.Shifts.Shift__Detail With {.id = Guid.NewGuid, .Title = "Old", .MA_ID = ma.AutoNum}
        Settings(3020, {old.Compile}, g:={sch.Schedule_ID})
        Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim u As New uc_Shift_Setup
        Try
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            Run(u, "Select_Schedule", sch)
            u.Screen_Viewed()
            Dim sent = Function() Queued().Last(Function(x) x.Page_ID = CLng(Member(u, "My_ID")))
            Send_Queued(sent())
            Run(u, "ToolStripButton1_Click", u, EventArgs.Empty)
            CType(Member(u, "txtTitle"), TextBox).Text = "New"
            Run(u, "lockItem__Save")
            Dim insert = sent()
            Dim gx = CType(Field(u, "gxShifts"), Janus.Windows.GridEX.GridEX)
            gx.MoveToRowIndex(0)
            Run(u, "gxShifts_MouseUp", gx, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Send_Queued(insert)
            CType(Member(u, "txtTitle"), TextBox).Text = "Old Renamed"
            Run(u, "lockItem__Save")
            Dim saved As New Scheduling.Shifts.Shift__Detail
            saved.DeCompile(sent().s(0).ToString)
            Assert.Equal(old.id, saved.id)
        Finally
            u.Dispose()
            Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    ''' <summary>
    ''' uc_Shift_Setup: schedule Week Two of the same master account picked while the screen is hidden;
    ''' shown again, it loads Week Two's header and shifts.
    ''' </summary>
    <Fact>
    Public Sub A_Schedule_Picked_While_The_Shift_Screen_Is_Hidden_Is_Shown_When_It_Is_Viewed()
        Signed_In()
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 880053}
        Dim weeks As New List(Of Scheduling.Schedule__Detail)
        For Each t In {"Week One", "Week Two"}
            Dim sch As New Scheduling.Schedule__Detail With {.Schedule_ID = Guid.NewGuid, .MA_ID = ma.AutoNum, .Title = t, .DT_Start = Today, .DT_End = Today}
            Assert.Equal("True", Settings(3100, {sch.Compile}, {0}))
            Settings(3020, {New Scheduling.Shifts.Shift__Detail With {.id = Guid.NewGuid, .Title = t & " Shift", .MA_ID = ma.AutoNum}.Compile}, g:={sch.Schedule_ID})
            weeks.Add(sch)
        Next
        Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim u As New uc_Shift_Setup
        Try
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            Dim answer = Sub()
                             Dim r = Queued().LastOrDefault(Function(x) x.Page_ID = CLng(Member(u, "My_ID")))
                             If r IsNot Nothing Then Send_Queued(r)
                             SyncLock Queued()
                                 Queued().Clear()
                             End SyncLock
                         End Sub
            Run(u, "Select_Schedule", weeks(0))
            u.Screen_Viewed()
            answer()
            u.Screen_Unviewed()
            Run(u, "Select_Schedule", weeks(1))
            u.Screen_Viewed()
            answer()
            Assert.Equal("Week Two", CType(Member(u, "txtSchedule_Title"), TextBox).Text)
            Assert.Equal({"Week Two Shift"}, CType(Member(u, "Shift_List"), List(Of Scheduling.Shifts.Shift__Detail)).Select(Function(x) x.Title).ToArray)
        Finally
            u.Dispose()
            Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    ''' <summary>
    ''' uc_Schedule_List: account Two picked while the list is shown, the list hidden, account One picked
    ''' and the list shown again; it lists One's schedules, not Two's.
    ''' </summary>
    <Fact>
    Public Sub A_Schedule_List_Shown_Again_For_The_Account_It_First_Loaded_Lists_That_Accounts_Schedules()
        Signed_In()
        Dim mas As New List(Of Master_Account.Master_Account__Detail)
        For Each t In {"One", "Two"}
            Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = If(t = "One", 880054, 880055)}
            Assert.Equal("True", Settings(3100, {New Scheduling.Schedule__Detail With {.Schedule_ID = Guid.NewGuid, .MA_ID = ma.AutoNum, .Title = t, .DT_Start = Today, .DT_End = Today}.Compile}, {0}))
            mas.Add(ma)
        Next
        Dim ctx = Threading.SynchronizationContext.Current
        Dim u As New uc_Schedule_List
        Try
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            u.CreateControl()
            Dim answer = Sub()
                             Dim r = Queued().LastOrDefault(Function(x) x.Page_ID = CLng(Member(u, "My_ID")))
                             If r IsNot Nothing Then Send_Queued(r)
                             SyncLock Queued()
                                 Queued().Clear()
                             End SyncLock
                         End Sub
            Run(u, "Refresh_MA", mas(0))
            u.Screen_Viewed()
            answer()
            Run(u, "Refresh_MA", mas(1))
            answer()
            u.Screen_Unviewed()
            Run(u, "Refresh_MA", mas(0))
            u.Screen_Viewed()
            answer()
            Assert.Equal({"One"}, CType(Member(u, "Schedule_List"), List(Of Scheduling.Schedule__Detail)).Select(Function(x) x.Title).ToArray)
        Finally
            u.Dispose()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub An_SVP_Rule_Made_With_New_Entry_After_Viewing_One_With_Trunk_LS_And_No_Tire_Changes_Has_Neither()
        Signed_In()
        If MM.Mgr.LSMakes Is Nothing Then MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        Dim f = Form("WelroTra.frm_SVP2")
        CType(Field(f, "cmbMake"), ComboBox).Items.Add("Ford")
        ' A rule with both flags viewed (as picking its row shows it), then New Entry, a make and Save.
        f.GetType().GetField("Selected_SVP", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, New SVP.SVP__Detail With {.SVP_ID = 1, .Make = "Ford", .LS_on_Trunk = True, .No_Tire_Changes = True})
        Run(f, "Show_SVP")
        Click(f, "buttNew")
        CType(Field(f, "cmbMake"), ComboBox).Text = "Ford"
        Dim made As New SVP.SVP__Detail
        SyncLock Queued()
            Queued().Clear()
            Click(f, "buttSave")
            made.DeCompile(CStr(Queued().Last(Function(r) r.header = 7020).s(0)))
            Queued().Clear()
        End SyncLock
        CType(f, Form).Dispose()
        Assert.False(made.LS_on_Trunk)
        Assert.False(made.No_Tire_Changes)
    End Sub

    <Fact>
    Public Sub A_Referral_Double_Clicked_In_Location_Settings_And_Cancelled_Is_Kept_Unchanged()
        Signed_In()
        Dim loc = Location_Record()
        loc.Referrals(1) = "Yellow Pages"
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        ' The first referral double-clicked, then Cancel in "Change This Referral to?".
        Dim lv = CType(Field(f, "lvReferrals"), ListView)
        ' Its window made (its tab is not shown), so that the pick holds.
        Dim h = lv.Handle
        lv.Items(0).Selected = True
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               t.Stop()
                               box.CancelButton.PerformClick()
                           End Sub
        t.Start()
        Run(f, "lvReferrals_DoubleClick", lv, EventArgs.Empty)
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Dim changed = CType(Field(f, "buttSaveChanges"), Button).Enabled
        CType(Field(f, "buttSaveChanges"), Button).Enabled = False
        f.Close()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Assert.Equal("Yellow Pages", loc.Referrals(1))
        Assert.False(changed)
    End Sub

    ''' <summary>Notes each image address asked for, and sends the fetch where nothing answers.</summary>
    Private Class Image_Asks
        Implements Net.IWebRequestCreate
        Public Shared ReadOnly Asked As New List(Of String)
        Public Function Create(uri As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
            SyncLock Asked
                Asked.Add(uri.ToString)
            End SyncLock
            Return Net.WebRequest.CreateDefault(New Uri("http://127.0.0.1:9/"))
        End Function
    End Class

    <Fact>
    Public Sub A_Vehicle_Picked_Again_After_Cancel_Fetches_Its_Own_Image()
        Signed_In()
        Net.WebRequest.RegisterPrefix("https://images.example/", New Image_Asks)
        ' A vehicle with a photo viewed in uc_Vehicle_Mgr, Cancel, then its row picked again.
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 818191, .Title = "Photo Towing"}
        Dim plain As New Vehicles.Vehicle_Details With {.AutoNum = 818192, .Title = "Plain Truck", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "PT", .Vehicle_Image = ""}
        Dim photo As New Vehicles.Vehicle_Details With {.AutoNum = 818193, .Title = "Photo Truck", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "HT", .Vehicle_Image = "b2.png"}
        Vehicles.Vehicle_List.Add(plain)
        Vehicles.Vehicle_List.Add(photo)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim host As New Form
        Dim uc As New uc_Vehicle_Mgr
        host.Controls.Add(uc)
        host.Show()
        ' Until the pick is shown and its image fetch has ended.
        Dim settle = Sub()
                         Dim until = Now.AddSeconds(30)
                         Do
                             Application.DoEvents()
                             Threading.Thread.Sleep(50)
                         Loop Until (Member(uc, "Selected_Vehicle") IsNot Nothing AndAlso Not CBool(Member(uc, "Refresh_Images__Running"))) OrElse Now > until
                     End Sub
        Try
            uc.Setup_Screen()
            uc.Refresh_Screen(ma)
            Dim gx = CType(Field(uc, "gxVehicles"), Janus.Windows.GridEX.GridEX)
            gx.MoveTo(gx.GetRow(1))
            settle()
            Click(uc, "buttCancel")
            SyncLock Image_Asks.Asked
                Image_Asks.Asked.Clear()
            End SyncLock
            gx.SelectedItems.Add(1)
            settle()
            Assert.Equal("Photo Truck", CType(Field(uc, "txtTitle"), TextBox).Text)
            Assert.Equal({"https://images.example/img-open/b2.png"}, Image_Asks.Asked)
        Finally
            uc.Shutdown()
            host.Dispose()
            Vehicles.Vehicle_List.Remove(plain)
            Vehicles.Vehicle_List.Remove(photo)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub A_Vehicle_Picked_While_Another_Vehicles_Delete_Is_Answered_Stays_Listed()
        Signed_In()
        ' Two vehicles of an account (600); the second deleted in uc_Vehicle_Mgr (its title typed in the confirm
        ' box), and the first's row picked before the reply comes back.
        Dim ma As New Master_Account.Master_Account__Detail With {.AutoNum = 818201, .Title = "Delete Towing"}
        Dim kept As New Vehicles.Vehicle_Details With {.Title = "Kept Truck", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "KT"}
        Dim gone As New Vehicles.Vehicle_Details With {.Title = "Gone Truck", .MA_ID = ma.AutoNum, .Locations = "", .Initials = "GT"}
        For Each v In {kept, gone}
            v.AutoNum = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(600, v.Compile, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
            Vehicles.Vehicle_List.Add(v)
        Next
        Dim ctx = Threading.SynchronizationContext.Current
        Dim host As New Form
        Dim uc As New uc_Vehicle_Mgr
        host.Controls.Add(uc)
        host.Show()
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault()
                               If box Is Nothing OrElse box Is host Then Return
                               t.Stop()
                               box.Controls.OfType(Of TextBox).Single().Text = "Gone Truck"
                               box.AcceptButton.PerformClick()
                           End Sub
        Try
            uc.Setup_Screen()
            uc.Refresh_Screen(ma)
            Dim gx = CType(Field(uc, "gxVehicles"), Janus.Windows.GridEX.GridEX)
            gx.MoveTo(gx.GetRow(1))
            t.Start()
            Click(uc, "buttDelete")
            gx.MoveTo(gx.GetRow(0))
            Assert.Equal("Kept Truck", CType(Field(uc, "txtTitle"), TextBox).Text)
            Assert.True(Send_Queued(Queued().Last(Function(r) r.header = 800 AndAlso r.Page_ID = CLng(Member(uc, "my_page_id")))))
            Assert.Contains(kept, Vehicles.Vehicle_List)
            Assert.DoesNotContain(gone, Vehicles.Vehicle_List)
        Finally
            t.Dispose()
            ' The picks' image fetches end before the control goes, as its thread invokes on it.
            Dim until = Now.AddSeconds(30)
            Do While CBool(Member(uc, "Refresh_Images__Running")) AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            uc.Shutdown()
            host.Dispose()
            Vehicles.Vehicle_List.RemoveAll(Function(x) x.MA_ID = ma.AutoNum)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub A_Band_Moved_In_A_Service_Added_With_Time_Codes_Leaves_The_Band_It_Was_Copied_From()
        Signed_In()
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_LocationN
        f.Show()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        CType(Field(f, "cmbLocations"), ComboBox).Text = loc.Loc_Name__Full
        Loc_List().Remove(loc)
        ' Car Door Unlocking picked on the service times tab, then a service from Add Service's reply (4000)
        ' picked and added With Time Codes. The lists' windows made (their tab is not shown), so that picks hold.
        Dim services = CType(Field(f, "ser_lvServices"), ListView)
        Dim bands = CType(Field(f, "ser_lvServiceDetail"), ListView)
        Dim added = CType(Field(f, "ser_lvNewService"), ListView)
        Dim h = services.Handle : h = bands.Handle : h = added.Handle
        services.Items(0).Selected = True
        Run(f, "ser_Display", Settings(4000))
        ' The Add Service panel comes up in front of the service lists it sits over.
        Dim panel = CType(Field(f, "ser_pAddService"), Panel)
        Assert.Equal(0, panel.Parent.Controls.GetChildIndex(panel))
        added.Items(0).Selected = True
        Run(f, "ser_buttSAddService_Click", Field(f, "ser_buttAddNewService_WTC"), EventArgs.Empty)
        ' The new service's copied band picked and its start moved to 10:30 on the track bar, then read as Save Changes reads the screen.
        bands.Items(0).Selected = True
        Dim tb = CType(Field(f, "ser_tbTime_Start"), TrackBar)
        tb.Value = 26
        Run(f, "ser_tbTime_Start_Scroll", tb, EventArgs.Empty)
        Dim block = CType(GetType(frm_LocationN).GetMethod("Get_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Location.Location__Detail).Services_Block
        CType(Field(f, "buttSaveChanges"), Button).Enabled = False
        f.Close()
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Dim saved As New List(Of Location.Service_Header__Detail)
        Do While Not String.IsNullOrEmpty(block)
            saved.Add(New Location.Service_Header__Detail)
            saved.Last.Decompile(block)
        Loop
        Assert.Equal("10:30", saved.Last.Detail_List(0).Time_Start.ToString("HH:mm"))
        Assert.Equal("00:00", saved.First.Detail_List(0).Time_Start.ToString("HH:mm"))
    End Sub

    ''' <summary>frm_SVP2 shown on the seeded location with two rules of its own (Ford trucks, Dodge vans) listed; the test's body runs with it, the pick of a row by its title and the form's page ID.</summary>
    Private Sub With_Two_SVP_Rules(body As Action(Of Form, SVP.SVP__Detail, SVP.SVP__Detail, Action(Of String), Long))
        If MM.Mgr.LSMakes Is Nothing Then MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f = CType(Form("WelroTra.frm_SVP2"), Form)
        Dim a As SVP.SVP__Detail = Nothing, b As SVP.SVP__Detail = Nothing
        Dim l = Location_Record()
        Loc_List().Add(l)
        Try
            f.Show()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            Loc_List().Remove(l)
            CType(Field(f, "cmbMake"), ComboBox).Items.AddRange({"Ford", "Dodge"})
            Dim loc = CLng(Member(f, "Selected_Loc_ID"))
            a = New SVP.SVP__Detail With {.SVP_ID = Misc.Get_Special_ID(), .SVP_Name = "Ford trucks", .Make = "Ford", .Year_Start = 2015, .Year_End = 2020, .Loc_ID = loc}
            b = New SVP.SVP__Detail With {.SVP_ID = a.SVP_ID + 1, .SVP_Name = "Dodge vans", .Make = "Dodge", .Year_Start = 2010, .Year_End = 2018, .Loc_ID = loc}
            For Each s In {a, b}
                Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(7020, s.Compile, "", 0, 0, loc, 0, WCF_Engine.Sections.Location_Settings))
                SVP.SVP_List.Add(s)
            Next
            Run(f, "Refresh_List")
            Dim gx = CType(Field(f, "gx"), Janus.Windows.GridEX.GridEX)
            body(f, a, b, Sub(t) gx.MoveTo(gx.GetRows().First(Function(x) CStr(x.Cells("Title").Value) = t)), CLng(Member(f, "my_page_id")))
        Finally
            f.Dispose()
            SVP.SVP_List.Remove(a)
            SVP.SVP_List.Remove(b)
            Loc_List().Remove(l)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        End Try
    End Sub

    <Fact>
    Public Sub An_SVP_Rules_Save_Answered_After_Another_Row_Is_Picked_Changes_The_Saved_Rule_Only()
        Signed_In()
        With_Two_SVP_Rules(Sub(f, a, b, pick, page)
                               ' Ford trucks renamed and saved; Dodge vans picked before the answer comes back.
                               pick("Ford trucks")
                               CType(Field(f, "txtTitle"), TextBox).Text = "Ford pickups"
                               Click(f, "buttSave")
                               pick("Dodge vans")
                               Send_Queued(Queued().Last(Function(r) r.header = 7010 AndAlso r.Page_ID = page))
                               Assert.Equal("Ford pickups", a.SVP_Name)
                               Assert.Equal("Dodge vans", b.SVP_Name)
                           End Sub)
    End Sub

    <Fact>
    Public Sub An_SVP_Rules_Delete_Answered_After_Another_Row_Is_Picked_Removes_The_Deleted_Rule_Only()
        Signed_In()
        With_Two_SVP_Rules(Sub(f, a, b, pick, page)
                               ' Ford trucks deleted (Delete, Confirm); Dodge vans picked before the answer comes back.
                               pick("Ford trucks")
                               Click(f, "buttDelete")
                               Click(f, "buttDelete")
                               pick("Dodge vans")
                               Send_Queued(Queued().Last(Function(r) r.header = 7030 AndAlso r.Page_ID = page))
                               Assert.DoesNotContain(a, SVP.SVP_List)
                               Assert.Contains(b, SVP.SVP_List)
                               Assert.Same(b, Member(f, "Selected_SVP"))
                           End Sub)
    End Sub
End Class
