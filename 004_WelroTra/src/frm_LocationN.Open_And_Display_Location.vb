' Handles server responses for the location-settings form and loads a chosen location into its
' tabs. Every response goes to Connection__Response__Action__LocationSettings. Its first Select
' handles map, override and sub-area headers for any page. Its second Select runs only when the
' response's Page_ID equals My_ID. Choosing a location in cmbLocations leads to
' Select_This_Location, which decodes the services block and, if any service lacks a UID, sends
' request 4001. Its reply comes back as header 4001 and fills those UIDs in. Display_Location then
' fills each section the user's access allows, using the Selected_Location, Selected_Services and
' Override_Cats state shared across these methods.
Imports WelroTra.PRIRELOR
Imports WelroTra.Per
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Dispatch_Centers
Imports WelroTra.PRIRELOR.Services
Imports WelroTra.PRIRELOR.Notes
Imports WelroTra.PRIRELOR.LORRILIA
Imports WelroTra.PRIRELOR.Sub_Areas
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Accounting.Taxes
Imports WelroTra.PRIRELOR.Digital
Imports WelroTra.PRIRELOR.DispatchCenter
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Loggingx

Imports Janus.Windows.GridEX
Imports System.Runtime.InteropServices
Imports Janus.Windows.UI.Tab
Imports WelroTra.PRIRELOR.Scheduling
Imports WelroTra.PRIRELOR.Ecomm

Partial Public Class frm_LocationN
    Inherits Form

#Region "Response"
    ''' <summary>
    ''' Dispatches one response by its header. Cases that call Exit Sub on a Page_ID mismatch leave
    ''' the whole method, so the page-specific block at the end is skipped as well; that block needs
    ''' the same match anyway.
    ''' </summary>
    Private Sub Connection__Response__Action__LocationSettings(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case WCF_Commands.Location__Re_Download_Map
                ' The stored map is replaced outright: the old one is deleted, r.Results is
                ' written in its place, and the map store is saved.
                Map_Manager.Delete_Map(r.Loc_ID)
                Map_Manager.Update_Map(r.Loc_ID, r.Results)
                Map_Manager.Save()
                ' The button text works as a two-step counter shared with the Get_DARS case, so
                ' the two replies can arrive in either order. The first reply finds "Downloading
                ' Part 1 of 2" and moves the text to part 2. The second reply finds different
                ' text, shows "Download Complete" and re-enables the button. A lone reply arriving
                ' with any other text goes straight to complete.
                If buttRedownloadMap.Text = "Downloading Part 1 of 2" Then
                    buttRedownloadMap.Text = "Downloading Part 2 of 2"
                Else
                    buttRedownloadMap.Text = "Download Complete"
                    buttRedownloadMap.Enabled = True
                End If
            Case WCF_Commands.Get_DARS
                Locations.Update_Map_Detail(r.Loc_ID, r.Results)
                If buttRedownloadMap.Text = "Downloading Part 1 of 2" Then
                    buttRedownloadMap.Text = "Downloading Part 2 of 2"
                Else
                    buttRedownloadMap.Text = "Download Complete"
                    buttRedownloadMap.Enabled = True
                End If
            Case 5200, 5206
                'PRICING OVERRIDES
                Dim o As New Override__Detail
                ' Headers 5200 and 5206 carry one override in the first string. Overrides__New_Cat
                ' adds a tab only when its category is new, and the event makes every existing
                ' override control reload its list.
                o.Decompile(r.s(0).ToString)
                Overrides__New_Cat(o)
                RaiseEvent Override_Updated()
            Case 103
                If r.Page_ID <> My_ID Then Exit Sub
                buttAltMap.Enabled = True
                Dim map As New frm_Map_Editor_v2(Selected_Location, True, r.Results)
                map.Visible = True
                map.BringToFront()
            Case 4000
                If r.Page_ID <> My_ID Then Exit Sub
                ser_Display(r.Results)
            Case 4001
                If r.Page_ID <> My_ID Then Exit Sub
                ' Reply to the 4001 request sent from Select_This_Location when a service had an
                ' empty UID.
                update_Selected_Service_IDs(r.Results)
            Case 5001
                If r.Page_ID <> My_ID Then Exit Sub
                ' On success the server's copy replaces the selected location's contents before it
                ' is reported and the save is completed. On failure only the save button is
                ' re-enabled, so the user can retry.
                If r.Result_to_Boolean = True Then
                    'Saved
                    Selected_Location.Decompile_v5(r.s1.ToString)
                    Locations.Report_to_Old(Selected_Location)
                    Save_Complete(False)
                Else
                    'Not saved
                    buttSaveChanges.Text = "Error Saving"
                    buttSaveChanges.Enabled = True
                End If
            Case 5150
                'new Sub area added
                If r.Result_to_Boolean = True Then
                    'Successful
                    Dim NewArea As New Sub_Areas.Area__Detail
                    ' The new area is stored in the area manager first, then the checklist and the
                    ' area list are updated from the same object.
                    NewArea.DeCompile(r.s1.ToString)
                    Sub_Areas.Sub_Area_Mgr.Insert(NewArea)
                    Sub_Areas__Check_List(NewArea)
                    Sub_Area__Refresh_Areas__Add(NewArea)
                Else
                    'Failed
                    Logger.Record(New Exception("Failed to create new sub area"), "Response", FILE_TAG, False)
                End If
                ' The add button is reset whether or not the area was created.
                Sub_Area__buttAddNewArea.Enabled = True
                Sub_Area__buttAddNewArea.Text = "Add New Area"
            Case 5160
                'Sub Area Updated
                If r.Result_to_Boolean = True Then
                    'Good 
                    Dim NewArea As New Area__Detail
                    NewArea.DeCompile(r.s1.ToString)
                    Sub_Area_Mgr.Update(NewArea)
                    Sub_Areas__Check_List(NewArea)
                    subarea__Update_GX(NewArea)

                    'Update taxes
                    If r.l1 = 1 Then
                        'Pulse re-check
                        Selected_Location.Tax_Areas__Update()

                    End If


                Else
                    'Failed
                    Logger.Record(New Exception("Failed to update sub area"), "Response", FILE_TAG, False)
                End If
                Sub_Area__buttSaveArea.Enabled = True
                Sub_Area__buttSaveArea.Text = "Update Area"
            Case 5170
                'Sub Area Removed
                If r.Result_to_Boolean = True Then
                    'Good 
                    Sub_Area__Delete_Saved(r.l1)
                Else
                    'Failed
                    Sub_Area__buttDeleteArea.Enabled = True
                    Sub_Area__buttDeleteArea.Text = "Delete Area"
                    Logger.Record(New Exception("Failed to delete sub area"), "Response", FILE_TAG, False)
                End If

        End Select

        ' Responses from here on apply only to this instance of the form.
        If r.Page_ID = My_ID Then
            Select Case r.header
                Case WCF_Commands.Location__Personnel_Granted_List
                    Dim data As String = r.Results
                    Dispatch_Center_Flag_List.Clear()
                    Do While Not String.IsNullOrEmpty(data)
                        Dim new_c As New Center_Flag__Detail
                        new_c.DeCompile(data)
                        Dispatch_Center_Flag_List.Add(new_c)
                    Loop
                    Refresh_DispatchCenter_Flagging()
                Case WCF_Commands.Location__Dispatch_Center__Access_Change
                    If r.Result_to_Boolean = False Then Exit Sub
                    Dim n As New Center_Flag__Detail
                    n.DeCompile(r.s(0).ToString)
                    Dim org As Center_Flag__Detail = get_DispatchCenter_Flagging(n.AutoNum)
                    If IsNothing(org) Then Exit Sub
                    org.DeCompile(n.Compile)
                    Refresh_DispatchCenter_Flagging()
                Case WCF_Engine.CSD_Value.Handle_Request__Location__Dispatch_Remove
                    If r.Result_to_Boolean = True Then
                        'successful
                        Dim c_id As Integer = sInt(r.s(0))
                        ' The grid row and the list entry are removed separately, both matched on
                        ' AutoNum; only the first matching row is deleted.
                        For Each r1 As GridEXRow In gxAccess_Dispatch.GetRows
                            If r1.Cells("AutoNum").Value = c_id Then
                                r1.Delete()
                                Exit For
                            End If
                        Next
                        Dim del As Center_Flag__Detail = get_DispatchCenter_Flagging(c_id)
                        If Not IsNothing(del) Then
                            Dispatch_Center_Flag_List.Remove(del)
                        End If
                        Access_Granted__Personnel__Refresh_Filter()
                    Else
                        'Failed
                        MessageBox.Show("Failed to remove Dispatch Center")
                    End If
                Case WCF_Commands.Location__Assign__Dispatch_Center
                    ' A positive result is the new record's AutoNum. s(0) is the center id and
                    ' s(1) its display name, and the new entry starts with an empty access level.
                    If r.Result_to_Long > 0 Then
                        'Added
                        Dim r1 As GridEXRow = gxAccess_Dispatch.AddItem
                        r1.BeginEdit()
                        r1.Cells("AutoNum").Value = r.Result_to_Long
                        r1.Cells("Center ID").Value = sInt(r.s(0))
                        r1.Cells("Dispatch Center").Value = r.s(1)
                        r1.Cells("Access Level").Value = ""
                        r1.EndEdit()
                        Dim n As New Center_Flag__Detail
                        n.AutoNum = r.Result_to_Long
                        n.CenterID = sInt(r.s(0))
                        n.Access = ""
                        Dispatch_Center_Flag_List.Add(n)
                        Access_Granted__Personnel__Refresh_Filter()
                    Else
                        MessageBox.Show("Failed to assign Dispatch Center")
                    End If
                Case WCF_Engine.CSD_Value.LanmenixIDAdminUpdate
                    'Lanmenix Activated
                    If r.Result_to_Boolean = True Then
                        Selected_Location.Lanmenix_ID = r.s(0)

                        ' An empty id after the update is shown as inactive.
                        If Not String.IsNullOrEmpty(Selected_Location.Lanmenix_ID) Then
                            Dim da As String = Selected_Location.Lanmenix_ID
                            ' Lanmenix_ID holds "*"-separated fields. The first two are dropped, and
                            ' the third is shown as a phone number.
                            Cut(da, "*")
                            Cut(da, "*")

                            lblLanmenixStatus.Text = "Activated to " & PhoneNumber_Pretty(Cut(da, "*"))
                        Else
                            lblLanmenixStatus.Text = "Inactive, please click the setup button below to start."

                        End If

                        ' The text box shows the raw value, not the formatted phone number.
                        txtLanmenixID.Text = r.s(0)
                    Else
                        lblLanmenixStatus.Text = "Failed to Activate Account"
                    End If

                Case WCF_Commands.Edit_Pricing_Code
                    'edit Pricing Profile
                    If String.IsNullOrEmpty(r.Results) Then
                        MessageBox.Show("Profile Not Found")
                    Else
                        Dim NewPricing As New Pricing_Profile__Detail
                        NewPricing.Decompile(r.Results.ToString)
                        ' Profile type 0 opens the newer or the older pricing form depending on
                        ' is_New_Ver; any other type opens the e-commerce form. The edit button is
                        ' re-enabled in every outcome, including "Profile Not Found".
                        If NewPricing.Profile_Type = 0 Then
                            If NewPricing.is_New_Ver Then
                                Dim v2 As New frm_Pricing_Profile_v2(NewPricing, True)
                                v2.Visible = True
                            Else
                                Dim v2 As New frm_Pricing_Profile(NewPricing, True)
                                v2.Visible = True
                            End If

                        Else
                            Dim eComm As New frm_Pricing_Profile_EComm(NewPricing, True)
                            eComm.Visible = True
                        End If
                    End If
                    buttEdit.Enabled = True
                Case WCF_Commands.Location__Status__Change
                    'Location status updated
                    If r.Result_to_Boolean = True Then
                        ' The stored status changes only on success; the status combo is
                        ' re-enabled either way.
                        Selected_Location.Status = r.s(0)
                    Else
                        Logger.Record("Failed to update status", "Location Status", FILE_TAG, False, "")
                    End If

                    cmbLocationStatus.Enabled = True
            End Select


        End If
    End Sub
#End Region


    ''' <summary>
    ''' Rebuilds the access grid entirely from Dispatch_Center_Flag_List. Each center name is looked
    ''' up by CenterID, with "Unknown" when no center is found. The six section columns show
    ''' friendly text for that entry's access, and the grid is enabled once filled.
    ''' </summary>
    Private Sub Refresh_DispatchCenter_Flagging()
        'Associated Centers
        gxAccess_Dispatch.ClearItems()
        For Each c As Center_Flag__Detail In Dispatch_Center_Flag_List
            Dim tr As GridEXRow = gxAccess_Dispatch.AddItem
            tr.BeginEdit()
            tr.Cells("AutoNum").Value = c.AutoNum
            tr.Cells("Center ID").Value = c.CenterID

            Dim pt As Dispatch_Center__Detail = Dispatch_Centers.Get_Center(c.CenterID)
            If IsNothing(pt) Then
                tr.Cells("Dispatch Center").Value = "Unknown"
            Else
                tr.Cells("Dispatch Center").Value = pt.Center_Name
            End If

            tr.Cells("Access Level").Value = c.Access
            tr.Cells("Location Settings").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Loc_Settings)
            tr.Cells("Overrides").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Loc_Overrides)
            tr.Cells("Account List").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Account_List)
            tr.Cells("Accounting/Payroll").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Accounting_Payroll)
            tr.Cells("Reports").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Reports)
            tr.Cells("Call Search").Value = c.access_Get_Friendly(Center_Flag__Detail.Access_Sections.Call_Search)
            tr.EndEdit()
        Next
        gxAccess_Dispatch.AutoSizeColumns()
        gxAccess_Dispatch.Enabled = True
    End Sub
    ''' <summary>
    ''' Sets the combo text to the full name of the location whose Loc_ID matches; when no location
    ''' matches, nothing changes.
    ''' </summary>
    Friend Sub Open_Location(v As Long)
        For Each l As mod_Location.strucLocation In mod_Location.Locs.Location
            If l.Loc_ID = v Then
                Me.cmbLocations.Text = l.Loc_Name__Full
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only section 1, the sub-areas tab, is handled; other values do nothing.
    ''' </summary>
    Friend Sub Select_Tab(section As Integer)
        If section = 1 Then
            Me.tcLocation.SelectedTab = Me.tpSubAreas
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region "Select Location"
    ''' <summary>
    ''' Stays Nothing until a location is found, and Display_Location sets it back to Nothing if
    ''' filling the form throws.
    ''' </summary>
    Dim Selected_Location As Location__Detail = Nothing

    Private Sub cmbLocations_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocations.SelectedIndexChanged
        Select_This_Location(cmbLocations.Text)
    End Sub

    ''' <summary>
    ''' When set, the next selection is swallowed once and the flag is cleared, so that change loads
    ''' nothing.
    ''' </summary>
    Dim oQuickChange As Boolean = False
    Private Sub Select_This_Location(s As String)
        If oQuickChange = True Then
            oQuickChange = False
            Exit Sub
        End If

        'Too risky to have an unsaved state
        If buttSaveChanges.Enabled = True Then
            Exit Sub
        End If


        ' The name is saved as the last location before the lookup, so a name that matches no
        ' location is still remembered.
        My.Settings.Loc_Settings__Last_Loc = s
        My.Settings.Save()
        Selected_Location = Locations.Get_Location__By_FullName(s)

        If IsNothing(Selected_Location) Then Exit Sub
        Selected_Service = Nothing


        Dim missed As Boolean = False
        Selected_Services.Clear()
        Dim data As String = Selected_Location.Services_Block
        ' Decodes one service header per pass. Any header with an empty UID sets missed, and a
        ' single 4001 request then asks the server for the missing ids.
        Do While Not String.IsNullOrEmpty(data)
            Dim ser As New Service_Header__Detail
            ser.Decompile(data)

            If ser.UID = Guid.Empty Then missed = True


            Selected_Services.Add(ser)
        Loop
        If missed = True Then
            WCF_Engine.Send_Data__Phaseout(4001, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, Nothing, Nothing)
        End If

        ' Order matters: the log view is filtered to the location before the form is filled, and
        ' the pricing snapshot is taken last.
        UcLogs.Filter_To_Location(Selected_Location)
        Display_Location()
        Pricing_Snapshot()
    End Sub
    Dim Selected_Services As New List(Of Service_Header__Detail)
    ''' <summary>
    ''' Assigns UIDs only to headers that still have an empty UID, matching on old id and short
    ''' title, and the first match wins. Example: a header with ID 7, title "Lockout" and no UID
    ''' takes the UID of a returned service with ID_OLD 7 and the same title. Change_Made then runs
    ''' once after all records are processed.
    ''' </summary>
    Private Sub update_Selected_Service_IDs(data As String)
        Do While Not String.IsNullOrEmpty(data)
            Dim s As New Service__Detail
            s.DeCompile(data)

            For Each s1 As Service_Header__Detail In Selected_Services
                If s1.UID = Guid.Empty Then
                    If s1.ID = s.ID_OLD Then
                        If s1.Short_Title = s.Short_Title Then
                            s1.UID = s.UID
                            Exit For
                        End If
                    End If
                End If
            Next
        Loop
        Change_Made()
    End Sub
#End Region
    Private Sub Update_Access()
        ' The Sub Areas tab is removed unless the user has area access or job title 100.
        If Not mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Areas) And mod_Local.My_Settings.MeMe.JobTitle <> 100 Then
            tcLocation.TabPages.Remove(tpSubAreas)
        End If
    End Sub
    Public Event Override_Updated As Override_UpdatedEventHandler
    Public Sub Overide_Changed()
        RaiseEvent Override_Updated()
    End Sub

    Dim Override_Cats As New List(Of String)

    ''' <summary>
    ''' Category "0", empty categories and holiday overrides get no tab, and each other category
    ''' gets exactly one tab, tracked in Override_Cats. The new control subscribes to
    ''' Override_Updated and unsubscribes when disposed, so tabs removed in Display_Location stop
    ''' receiving refreshes. It receives Selected_Location as it stands when the tab is created.
    ''' </summary>
    Public Sub Overrides__New_Cat(ov As Override__Detail)
        If ov.Category <> "0" Then
            If ov.isHoliday Then Exit Sub
            'if new category, make the tab
            If String.IsNullOrEmpty(ov.Category) Then Exit Sub
            If Override_Cats.Contains(ov.Category) Then Exit Sub
            Override_Cats.Add(ov.Category)
            Dim ov_t As New TabPage
            ov_t.Text = ov.Category
            Dim ov_Control As New uc_Overridesv3(False, False, ov.Category)
            AddHandler Override_Updated, AddressOf ov_Control.refresh_List
            AddHandler ov_Control.Disposed, Sub(s As Object, e As EventArgs)
                                                RemoveHandler Override_Updated, AddressOf ov_Control.refresh_List
                                            End Sub
            ov_t.Controls.Add(ov_Control)
            ov_Control.Dock = DockStyle.Fill
            ov_Control.set_Location_Detail(Selected_Location)
            TabControl2.TabPages.Add(ov_t)

        End If
    End Sub

    Private Sub Display_Location()
        Try

            buttChangeMessages.Enabled = True
            lblNewColor.Text = cmbLocations.Text
            pricing_tc.Visible = True

            txtLocID_New.Text = Selected_Location.Loc_ID.ToString
            txtLocID.Text = Selected_Location.ID_String
            txtLanmenixID.Text = Selected_Location.Lanmenix_ID

            cmbLocationStatus.Text = Selected_Location.Status


            'Reset page
            ucEComm.Refresh_Screen(Selected_Location)

            LocOverrides_Holidays.set_Location_Detail(Selected_Location)
            LocOverridesv3.set_Location_Detail(Selected_Location)


            ' The first two tabs are fixed; every category tab after them is removed and disposed,
            ' which also drops its event handler. Example: with five tabs, the last three are
            ' removed. Clearing Override_Cats lets the categories be rebuilt below.
            Do Until TabControl2.TabCount = 2
                Dim tp As TabPage = TabControl2.TabPages.Item(TabControl2.TabCount - 1)
                TabControl2.TabPages.Remove(tp)
                tp.Dispose()
            Loop
            Override_Cats.Clear()

            ' Each pass decodes one override and creates a tab for its category if it is new.
            Dim data As String = Selected_Location.Overrides_v2
            Do While Not String.IsNullOrEmpty(data)
                Dim ov As New Override__Detail
                ov.Decompile(data)
                Overrides__New_Cat(ov)

            Loop

            'disable allow map
            If mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                cbDisableMapAccess.Checked = Selected_Location.Setting_Read(Loc_Settings.Admin_Disable_Map_Edit)
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Referrals) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                gbReferrals.Enabled = True
                Display_Location__Referrals()
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Discounts) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                gbDiscounts.Enabled = True
                Display_Location__Discounts()
            End If
            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Misc) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                pMisc.Enabled = True
                gbTaxAreas.Enabled = True
                gbTaxOptions.Enabled = True

                Display_Location__Misc()

                ' Zip codes are reloaded only when the Zip Codes tab is the one showing.
                If Not tcLocation.SelectedTab.Name = tpGPS.Name Then
                    If tcLocation.SelectedTab.Name = tpZipCodes.Name Then
                        ZipCodes__Refresh()

                    End If
                End If
            End If
            ' This check takes the selected location, so access to the access tab can differ from
            ' one location to another.
            If Not mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Access_Profiles, Selected_Location) Then
                tpAccess.Enabled = False
            Else
                tpAccess.Enabled = True
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Areas) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                Sub_Area__Refresh_Areas()
                Display_Location__Taxes()
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Color) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                pLocColor.Enabled = True
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Color) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                gbETADelays.Enabled = True
                Display_Location__Colors()
            End If

            If mod_Per.Check_My_Access(mod_Per.Access_Levels.Location_Pricing) Or mod_Local.My_Settings.MeMe.JobTitle = 100 Then
                ' The day selection is reset to 0 before the pricing displays are filled for the
                ' new location.
                Selected_Day = 0
                shopper_cbActivate.Checked = Selected_Location.Setting_Read(Loc_Settings.Shopper_Calls)
                shopper_cbLocksmithOnly.Checked = Selected_Location.Setting_Read(Loc_Settings.Shopper_Calls__Locksmith_Only)
                Display_Location__Pricing_ThisCode()
                Display_Location__Holiday()
                ser_Reset_All()
                Display_Location__Locksmith()
                ' The digital settings list is loaded only when its tab is showing; otherwise that
                ' screen is reset.
                If pricing_tc.SelectedTab.Name = tpPricing__Digital_Dispatching.Name Then
                    Uc_Digital_Settings1.Refresh_List(Selected_Location.Loc_ID, Selected_Location.Loc_Name)
                Else
                    Uc_Digital_Settings1.Reset_Screen()
                End If
            Else
                ' Without pricing access, this tab is removed from the pricing tabs.
                pricing_tc.TabPages.Remove(tpPSS)
            End If

            o_Refresh_Screen()

            Dim cnt As Integer
            lvTaxable.Items.Clear()
            ' Tax slots are numbered 1 to 10; each row shows the name, the amount followed by "%",
            ' and the slot number.
            For cnt = 1 To 10
                Dim lvi As New ListViewItem(Selected_Location.Tax_Name(cnt))
                lvi.SubItems.Add(Selected_Location.Tax_Amount(cnt) & "%")
                lvi.SubItems.Add(cnt)
                lvTaxable.Items.Add(lvi)
            Next

            'Populate access centers
            For Each r1 As GridEXRow In gxLSCenters.GetRows
                r1.BeginEdit()
                ' LS_Pricing__Centers is a "*"-delimited list, with Nothing treated as empty.
                ' Example: "*3*12*" marks center 12 active but not center 1, because the
                ' delimiters stop "*1*" from matching inside "12".
                If If(Selected_Location.LS_Pricing__Centers, "").Contains("*" & r1.Cells("CenterID").Text & "*") Then
                    r1.Cells("Active").Value = True
                Else
                    r1.Cells("Active").Value = False
                End If
                r1.EndEdit()
            Next

            'colls=digitals
            Access_Grants__Digital_Assigned.Clear()
            ' Rebuilds the digital assignments one record per pass from the location's
            ' Digital_Accounts before the list is refreshed.
            data = Selected_Location.Digital_Accounts
            Do While Not String.IsNullOrEmpty(data)
                Dim ad As New Digital_Assignment__Detail
                ad.DeCompile(data)
                Access_Grants__Digital_Assigned.Add(ad)
            Loop
            access_digital__Refresh_List()


            ' Users with job title 100 on the first tab get focus in the location search box;
            ' everyone else gets it on buttFocus.
            If mod_Local.My_Settings.MeMe.JobTitle = 100 AndAlso tcLocation.SelectedIndex = 0 Then
                txtSearchLoc.Focus()
            Else
                buttFocus.Focus()
            End If

            ' The grant list is reloaded only when the Access tab and its grant subtab are both
            ' showing; the refresh flag is set first.
            If tcLocation.SelectedTab.Name = Me.tpAccess.Name Then
                If Me.tcAccess.SelectedTab.Name = Me.tpAccess_Grant.Name Then
                    Access_Grants__Need_Refresh = True
                    Access_Granted__Refresh()
                End If
            End If
        Catch ex As Exception
            ' The error is logged and the selection cleared; controls filled before the failure
            ' keep their values.
            Logger.Record(ex, "Select Location", FILE_TAG, False)
            Selected_Location = Nothing
        End Try


    End Sub
    ''' <summary>
    ''' Lists the location's tax areas with rates formatted to at most three decimals, e.g. 8.25
    ''' shows as "8.25%" and 7 as "7%". The third column is left blank.
    ''' </summary>
    Private Sub Display_Location__Taxes()
        Dim taxes As List(Of Tax_Detail) = Selected_Location.Tax_Areas__Collect
        lvTax_Areas__v2.Items.Clear()

        For Each tax As Tax_Detail In taxes
            Dim lvi As ListViewItem = lvTax_Areas__v2.Items.Add(tax.Title)
            lvi.SubItems.Add(tax.Rate.ToString("#0.###") & "%")
            lvi.SubItems.Add("")
        Next

    End Sub

    Private Sub Display_Location__Locksmith()
        With Selected_Location

            cbLORRILIA_Use_Pulsar_Tcs.Checked = .Setting_Read(Loc_Settings.LS_Auto__Enable_Services)
            ' Quote setting 0 selects LSConnect, 1 selects LSQuoter and 2 selects Mixed; any other
            ' value leaves the radio buttons as they were.
            Select Case .Setting_Read_int(Loc_Settings.LS_Quote_Used)
                Case 0
                    rbQ__Use_LSQuoter.Checked = False
                    rbQ__Use_LSConnect.Checked = True
                    rbQ__Use_Mixed.Checked = False
                Case 1
                    rbQ__Use_LSQuoter.Checked = True
                    rbQ__Use_LSConnect.Checked = False
                    rbQ__Use_Mixed.Checked = False
                Case 2
                    rbQ__Use_LSQuoter.Checked = False
                    rbQ__Use_LSConnect.Checked = False
                    rbQ__Use_Mixed.Checked = True
            End Select

            txtPricingCode.Text = .LS_Pricing_Codes
        End With
    End Sub

End Class
