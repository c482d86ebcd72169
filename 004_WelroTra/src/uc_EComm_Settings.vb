' Edits the e-commerce settings of one selected location: exception pricing profile, ASAP price
' bumps, per-section part values shown in a grid, and a status checklist. Settings are requested
' with header 3300 when the control is viewed and a location is set, and Show_Selected fills the
' controls and rebuilds the grid from the reply. Every request carries my_page_id, and
' Connection_Response drops replies with any other page ID, then marshals the rest onto the UI
' thread for Connection_Response__Action, which dispatches on section and header. Saving goes
' through pLock1: its Save event sends an edited copy of Selected_Settings with header 3310, and
' the reply replaces the shown data. Setup_Screen, run once by the first Screen_Viewed, attaches
' the response handler, and Shutdown detaches it.
Imports System.Collections.Generic
Imports Janus.Windows
Imports WelroTra.PRIRELOR

Public Class uc_EComm_Settings
    Const FILE_TAG As String = "uc_EComm_Settings"
    ''' <summary>
    ''' Tags every request this control sends so that Connection_Response can keep only the replies
    ''' meant for this instance.
    ''' </summary>
    Dim my_page_id As Long = Misc.Get_Special_ID
    ''' <summary>
    ''' Starts True so the first Screen_Viewed loads data; Refresh_Screen sets it again when the
    ''' location changes while the control is hidden.
    ''' </summary>
    Dim Refresh_Needed As Boolean = True
    ''' <summary>
    ''' Guards Setup_Screen so the response handler is attached only once however often the screen
    ''' is viewed.
    ''' </summary>
    Dim Screen_Setup As Boolean = False
    Dim Screen_InView As Boolean = False
    Dim Selected_Location As Location.Location__Detail = Nothing
    Dim pLock1 As Control_Lock
    Public Selected_Settings As Ecomm.EComm_Settings = Nothing
    ''' <summary>
    ''' Click point kept so that a menu opened later, after the 12200 reply arrives, still appears
    ''' where the button was clicked.
    ''' </summary>
    Dim Exception_Loc As Point
    ''' <summary>
    ''' Method names (F_Type), one per grid row; rebuilt in Show_Selected.
    ''' </summary>
    Dim Displayed_Methods As New List(Of String)
    ''' <summary>
    ''' Section names, each with a value column and a hidden "_Auto" column; pLock1__Save reads
    ''' cells back through this list, so it must match the grid's current columns.
    ''' </summary>
    Dim Dispalyed_Sections As New List(Of String)


    Private Sub uc_EComm_Settings_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' pLock1 must exist before Reset_Screen, which calls pLock1.Save_Success.
        pLock1 = New Control_Lock(pbItemLock, txtExceptions, txtExceptions__Title, gx, txtASAPPriceBump, buttMarkkups, Panel2, txtBump_Gas, txtBump_Jump, txtBump_Tire, txtBump_BusLS, txtBump_Pick, txtBump_AutoLS, txtBump_CDU)
        pLock1.GridEx_Can_Edit = True
        AddHandler pLock1.Save, AddressOf Me.pLock1__Save
        Reset_Screen()
    End Sub

    Private Sub pLock1__Save()
        Dim updSettings As New Ecomm.EComm_Settings
        updSettings.DeCompile(Selected_Settings.Compile)

        updSettings.Exception_Profile__ID = txtExceptions.Text
        updSettings.Exception_Profile__Title = txtExceptions__Title.Text
        updSettings.ASAP_Price_Bump = txtASAPPriceBump.Text
        ' Seven values, each followed by "*", in the fixed order CDU, AutoLS, Pick, BusLS, Tire,
        ' Jump, Gas; with only Pick filled the result is two "*", the Pick value, then five more
        ' "*".
        updSettings.ASAP_Service_Bumps = Currency.Empty_Or_Money_Or_Percent(txtBump_CDU.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_AutoLS.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_Pick.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_BusLS.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_Tire.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_Jump.Text) & "*"
        updSettings.ASAP_Service_Bumps &= Currency.Empty_Or_Money_Or_Percent(txtBump_Gas.Text) & "*"

        ' Seven separators and nothing else means every box was empty, so the field is stored as
        ' an empty string instead.
        If updSettings.ASAP_Service_Bumps = "*******" Then updSettings.ASAP_Service_Bumps = ""

        Dim pv As New Ecomm.EComm_Part_Value
        Dim r() As GridEX.GridEXRow = Me.gx.GetRows

        ' Builds one part value per row and displayed section: the row's Method becomes F_Type,
        ' the section column gives F_Value, and the hidden "_Auto" column gives AutoNum.
        For Each rr In r

            For Each Loc_Client As String In Dispalyed_Sections
                pv = New Ecomm.EComm_Part_Value
                pv.F_Section = Loc_Client
                pv.AutoNum = rr.Cells(Loc_Client & "_Auto").Value
                pv.F_Value = rr.Cells(Loc_Client).Value
                pv.F_Type = rr.Cells("Method").Value
                updSettings.Part_Values.Add(pv)
            Next

        Next

        ' The reply comes back as header 3310 in Connection_Response__Action, which either marks
        ' the save as failed or reloads the screen from the returned settings.
        WCF_Engine.SendData(3310, WCF_Engine.Sections.Location_Settings, 0, my_page_id, {updSettings.Compile}, Nothing, Nothing)

    End Sub

    Private Sub uc_EComm_Settings_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed


    End Sub

    ''' <summary>
    ''' Detaches the handler added in Setup_Screen so this control no longer receives replies.
    ''' </summary>
    Public Sub Shutdown()
        RemoveHandler WCF_Engine.Req.Response, AddressOf Me.Connection_Response
    End Sub

    ''' <summary>
    ''' First view builds the screen; a pending refresh is run only while the control is visible.
    ''' </summary>
    Public Sub Screen_Viewed()
        Screen_InView = True
        If Screen_Setup Then
        Else
            Screen_Setup = True
            Setup_Screen()
        End If

        If Refresh_Needed Then
            Refresh_Settings()
            Refresh_Needed = False
        End If

    End Sub
    Public Sub Screen_Unviewed()
        Screen_InView = False
    End Sub

    Public Sub Setup_Screen()
        AddHandler WCF_Engine.Req.Response, AddressOf Me.Connection_Response
        Me.gx.RootTable = New GridEX.GridEXTable
    End Sub

    ''' <summary>
    ''' Response may be raised off the UI thread, so after the page filter the work is moved onto
    ''' the UI thread with Invoke; errors are logged instead of thrown.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As WCF_Engine.Request_Details)
        Try
            If Not r.Page_ID = my_page_id Then Exit Sub
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Puts all three checklist indicators back to unchecked; the Tag of indicators 2 and 3 holds
    ''' the state that the click handlers cycle.
    ''' </summary>
    Private Sub Reset_Status_Checks()
        buttStatus1.Visible = False

        pbStatus1.Image = My.Resources.checkun_0_1x
        lblStatus1.Text = "Check Map Zones"

        pbStatus2.Image = My.Resources.checkun_0_1x
        lblStatus2.Text = "Check Pricing"
        pbStatus2.Tag = 0

        pbStatus3.Image = My.Resources.checkun_0_1x
        lblStatus3.Text = "Enable Ecommerce"
        pbStatus3.Tag = 0

    End Sub

    ''' <summary>
    ''' Indicator 1 is computed from the map, and indicators 2 and 3 come from the settings
    ''' checklist. An Enable_EComm value of 0 is shown as 2, so indicator 3 never shows unchecked
    ''' after a load. Needs Selected_Settings set as well as the location.
    ''' </summary>
    Private Sub Run_Status_Checks()
        If IsNothing(Selected_Location) Then Exit Sub

        pbStatus1.Image = IIf(Status_1_Check, My.Resources.check_0_1x, My.Resources.checkx_0_1x)

        pbStatus2.Tag = sInt(Selected_Settings.get_Check_List_Item(Ecomm.EComm_Settings.Check_List_Items.Pricing))
        pbStatus2.Image = get_Status_Image(pbStatus2.Tag)

        Dim i As Integer = sInt(Selected_Settings.get_Check_List_Item(Ecomm.EComm_Settings.Check_List_Items.Enable_EComm))
        If i = 0 Then i = 2
        pbStatus3.Tag = i
        pbStatus3.Image = get_Status_Image(pbStatus3.Tag)
    End Sub

    ''' <summary>
    ''' 0 unchecked, 1 checked, 2 crossed; any other value falls through and returns Nothing.
    ''' </summary>
    Private Function get_Status_Image(ByVal i As Integer) As Image
        Select Case i
            Case 0
                Return My.Resources.checkun_0_1x
            Case 1
                Return My.Resources.check_0_1x
            Case 2
                Return My.Resources.checkx_0_1x
        End Select
    End Function

    ''' <summary>
    ''' True only when Get_Detailv2 finds a map. Otherwise Get_Detail decides the label, so an older
    ''' map reads differently from no map. It writes lblStatus1 as a side effect.
    ''' </summary>
    Private Function Status_1_Check() As Boolean

        Dim Zones = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)

        If IsNothing(Zones) Then
            If IsNothing(Mapping.Map_Manager.Get_Detail(Selected_Location.Loc_ID)) Then
                lblStatus1.Text = "No Map Found"
            Else
                lblStatus1.Text = "Map version is old"
            End If
            Return False
        Else
            lblStatus1.Text = "Map Zones 100%"
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sends a new e-commerce account for this location with header 5050; the button stays disabled
    ''' until the 5050 reply re-enables it.
    ''' </summary>
    Private Sub buttStatus1_Click(sender As Object, e As EventArgs) Handles buttStatus1.Click
        Dim ecom As New Accountsx.Account__Detail
        ecom.Account_Name = "E-Commerce"
        ecom.Account_Active = True
        ecom.Acc_ID = Misc.Get_Special_ID
        ecom.Init = "E-Comm"
        ecom.Location = Selected_Location.Loc_Name
        ecom.Loc_ID = Selected_Location.Loc_ID
        ecom.Loc_ID__Old = Selected_Location.ID_Num
        ecom.UID = Guid.NewGuid
        ecom.Account_Type = Accountsx.Account_Types.eCommerce
        WCF_Engine.SendData(5050, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, my_page_id, {ecom.Compile_v5}, Nothing, Nothing)
        buttStatus1.Enabled = False
    End Sub

    Private Function Status_2_Check() As Boolean


    End Function

    ''' <summary>
    ''' Runs on the UI thread through Invoke; headers not listed are ignored, and any exception is
    ''' logged without a popup.
    ''' </summary>
    Private Sub Connection_Response__Action(ByVal r As WCF_Engine.Request_Details)
        Try
            If r.Section = WCF_Engine.Sections.Location_Settings Then
                Select Case r.Header
                    Case 13000
                    Case 3300
                        ' An empty load reply leaves the current settings and screen as they are.
                        If String.IsNullOrEmpty(r.Results) Then Exit Sub
                        Me.Selected_Settings = New Ecomm.EComm_Settings
                        Me.Selected_Settings.DeCompile(r.Results.ToString)
                        Show_Selected()

                        pLock1.Save_Success()
                        ' The location ID is passed as the thread's start argument, which is why
                        ' the lambda converts it back with CLng.
                        Dim t As New Threading.Thread(Sub(id) Ecomm.Mgr.Force_Ecom_Refresh__Location(CLng(id)))
                        t.Start(Selected_Location.Loc_ID)

                    Case 3310
                        ' A failed save leaves the edited controls in place and lets pLock1 report
                        ' the failure.
                        If r.Result_Is_Empty Then
                            pLock1.Save_Failed()
                            Exit Sub
                        End If

                        pLock1.Save_Success()
                        Me.Selected_Settings.DeCompile(r.Results.ToString)
                        Show_Selected()

                        Dim t As New Threading.Thread(Sub(id) Ecomm.Mgr.Force_Ecom_Refresh__Location(CLng(id)))
                        t.Start(Selected_Location.Loc_ID)

                    ' On success the returned account data is added locally and the checks run
                    ' again so indicator 1 reflects it.
                    Case 5050
                        buttStatus1.Enabled = True
                        If r.Result_to_Boolean Then
                            Accounts.Add_Update(r.s1, False)
                            Run_Status_Checks()
                        Else
                            buttStatus1.Text = "Account creation Failed"
                        End If
                    ' Opens the editor that fits the profile: a version 3 form for new LSConnect
                    ' profiles, the older form for other LSConnect profiles, and the e-commerce
                    ' form for other types. Only one version 3 editor may be open at a time.
                    Case 12000
                        If String.IsNullOrEmpty(r.Results) Then
                            MessageBox.Show("Profile Not Found")
                        Else
                            Dim pp As New LORRILIA.Pricing_Profile__Detail
                            pp.Decompile(r.Results.ToString)
                            If pp.Profile_Type = LORRILIA.Pricing_Profile__Detail.Profile_Types.LSConnect Then
                                If pp.is_New_Ver Then
                                    Dim pp1 As New LORRILIA.frm_Pricing_Profile_v3
                                    For Each f As Form In Application.OpenForms
                                        If f.Name = "frm_Pricing_Profile_v3" Then
                                            CType(f, LORRILIA.frm_Pricing_Profile_v3).BringToFront()
                                            MsgBox("Another profile edit in process. Please close and try again.", MsgBoxStyle.Critical)
                                            Exit Sub
                                        End If
                                    Next

                                    Dim frm As New LORRILIA.frm_Pricing_Profile_v3(pp, True) With {.Selected_Location = Me.Selected_Location, .Selected_Settings = Me.Selected_Settings, .Visible = True}
                                    frm.BringToFront()
                                    frm.Focus()
                                Else
                                    Dim pp1 As New LORRILIA.frm_Pricing_Profile(pp, True)
                                    pp1.Visible = True
                                End If
                            Else
                                Dim ppx As New Ecomm.frm_Pricing_Profile_EComm(pp, True)
                                ppx.Visible = True
                            End If
                        End If
                    Case 12010 ' Create Pricing Profiles
                        If Not r.Result_to_Boolean Then MessageBox.Show("Failed to Create Profile") : Exit Sub
                        ' The new profile's ID and title go into the boxes only; they are stored
                        ' with the next save.
                        Me.txtExceptions.Text = r.l(0)
                        Me.txtExceptions__Title.Text = r.s(0)
                    Case 12200 ' Show Exceptions

                        ' Results hold the profile list that Show_Exception_Menu parses into the
                        ' Assign Profile submenu.
                        Show_Exception_Menu(r.Results)
                    Case 12510
                        ' Reply to the title lookup sent from txtExceptions_MouseLeave.
                        Me.txtExceptions__Title.Text = r.Results

                End Select
            ElseIf r.Section = WCF_Engine.Sections.Active_Jobs Then
                Select Case r.Header
                    ' Reply to buttSettings_Click; the button is re-enabled either way, and an
                    ' empty result or empty Guid counts as a failure.
                    Case 9000
                        buttSettings.Enabled = True
                        If String.IsNullOrEmpty(r.Results) OrElse sGuid(r.Results) = Guid.Empty Then
                            MessageBox.Show("failed to setup token")
                        Else
                            Dim f As New frm_Browser("https://ecomm-portal.example/ecommpartmatching/" & r.Results)
                            f.WindowState = FormWindowState.Maximized
                            f.Show()
                            f.BringToFront()
                        End If
                End Select
            End If


        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the location changes. If hidden, the load is deferred to the next
    ''' Screen_Viewed; if visible, it loads now.
    ''' </summary>
    Public Sub Refresh_Screen(ByRef Loc As Location.Location__Detail)
        If IsNothing(Selected_Location) OrElse Not Selected_Location.Loc_ID = Loc.Loc_ID Then
            Selected_Location = Loc

            If Screen_InView Then
                Refresh_Settings()
                Refresh_Needed = False

            Else
                Refresh_Needed = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the controls, puts pLock1 into loading state, then requests the location's settings;
    ''' the 3300 reply refills the screen.
    ''' </summary>
    Private Sub Refresh_Settings()

        If IsNothing(Selected_Location) Then Exit Sub

        Reset_Screen()
        pLock1.set_Loading()
        WCF_Engine.Send_Data__Phaseout(3300, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_Location.Loc_ID}, Nothing)
    End Sub

    ''' <summary>
    ''' Called on load and before each refresh, so stale values from a previous location never stay
    ''' visible.
    ''' </summary>
    Private Sub Reset_Screen()
        txtExceptions.Text = ""
        txtExceptions__Title.Text = ""
        txtASAPPriceBump.Text = ""
        txtBump_CDU.Text = ""
        txtBump_AutoLS.Text = ""
        txtBump_Pick.Text = ""
        txtBump_BusLS.Text = ""
        txtBump_Tire.Text = ""
        txtBump_Jump.Text = ""
        txtBump_Gas.Text = ""

        pLock1.Save_Success()
        Reset_Status_Checks()
    End Sub

    ''' <summary>
    ''' Fills the text boxes, removes duplicate part values, rebuilds the grid, then reruns the
    ''' status checks.
    ''' </summary>
    Private Sub Show_Selected()

        If IsNothing(Selected_Settings) Then Exit Sub

        txtExceptions.Text = Selected_Settings.Exception_Profile__ID
        txtExceptions__Title.Text = Selected_Settings.Exception_Profile__Title
        ' A percent value is shown as stored; any other value is formatted as money.
        If Selected_Settings.ASAP_Price_Bump.Contains("%") Then
            txtASAPPriceBump.Text = Selected_Settings.ASAP_Price_Bump
        Else
            txtASAPPriceBump.Text = Currency.Empty_Or_Money_String(Selected_Settings.ASAP_Price_Bump)
        End If

        txtBump_CDU.Text = Selected_Settings.get_ASAP_CDU
        txtBump_AutoLS.Text = Selected_Settings.get_ASAP_AutoLS
        txtBump_Pick.Text = Selected_Settings.get_ASAP_Pick
        txtBump_BusLS.Text = Selected_Settings.get_ASAP_BusLS
        txtBump_Tire.Text = Selected_Settings.get_ASAP_Tire
        txtBump_Jump.Text = Selected_Settings.get_ASAP_Jump
        txtBump_Gas.Text = Selected_Settings.get_ASAP_Gas

        If Me.Selected_Settings.Part_Values.Count = 0 Then
            Selected_Settings.Generate_Blanks()

        End If

        ' AutoNums of removed entries, sent to the server afterwards with header 3320.
        Dim Removal As New List(Of Long)
RemoveDups:
        For Each tValue As Ecomm.EComm_Part_Value In Selected_Settings.Part_Values
            For Each tValue2 As Ecomm.EComm_Part_Value In Selected_Settings.Part_Values
                ' An entry is compared only with entries of a different AutoNum, so two entries
                ' sharing an AutoNum are never treated as duplicates.
                If tValue.AutoNum = tValue2.AutoNum Then Continue For
                ' For two entries with the same section and type, the one with an empty value is
                ' dropped; if both hold values, both stay. Example: AutoNum 5 with "" and AutoNum
                ' 7 with "3" in one section and type leaves only 7.
                If tValue.F_Section = tValue2.F_Section AndAlso tValue.F_Type = tValue2.F_Type Then
                    If tValue.F_Value = "" Then
                        Removal.Add(tValue.AutoNum)
                        Selected_Settings.Part_Values.Remove(tValue)
                        ' Removing inside For Each invalidates the enumerator, so the scan
                        ' restarts from the top after each removal.
                        GoTo RemoveDups
                    ElseIf tValue2.F_Value = "" Then
                        Removal.Add(tValue2.AutoNum)
                        Selected_Settings.Part_Values.Remove(tValue2)
                        GoTo RemoveDups
                    End If
                End If
            Next
        Next

        If Removal.Count > 0 Then
            WCF_Engine.SendData(3320, WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, Removal.ToArray, Nothing)
        End If

        If Me.Selected_Settings.Part_Values.Count = 28 Then
            Selected_Settings.Generate_Blanks_v2()
        End If

        Me.gx.ClearItems()

        ' Columns are rebuilt from scratch because the sections can differ per location; rows are
        ' sorted by Method.
        Me.gx.RootTable.Columns.Clear()
        Me.gx.RootTable.SortKeys.Clear()
        Me.gx.RootTable.Columns.Add("Method")
        Me.gx.RootTable.SortKeys.Add("Method")

        Displayed_Methods.Clear()
        Dispalyed_Sections.Clear()

        For Each Pv As Ecomm.EComm_Part_Value In Selected_Settings.Part_Values
            ' Entries of type "20" get no column and no row, so they are neither shown nor sent
            ' back by pLock1__Save.
            If Pv.F_Type = "20" Then Continue For
            If Not Me.gx.RootTable.Columns.Contains(Pv.F_Section) Then
                Me.gx.RootTable.Columns.Add(Pv.F_Section)
                Me.gx.RootTable.Columns.Add(Pv.F_Section & "_Auto").Visible = False
                Dispalyed_Sections.Add(Pv.F_Section)
            End If

            If Not Displayed_Methods.Contains(Pv.F_Type) Then
                Displayed_Methods.Add(Pv.F_Type)
            End If
        Next

        ' One row per method; each matching part value fills its section cell and the hidden
        ' AutoNum cell.
        For Each M As String In Displayed_Methods
            Dim r As GridEX.GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("Method").Value = M
            For Each Pv As Ecomm.EComm_Part_Value In Selected_Settings.Part_Values
                If Pv.F_Type = M Then
                    r.Cells(Pv.F_Section).Value = Pv.F_Value
                    r.Cells(Pv.F_Section & "_Auto").Value = Pv.AutoNum
                End If
            Next
            r.EndEdit()
            r = Nothing
        Next

        Me.gx.AutoSizeColumns()
        Run_Status_Checks()
    End Sub

    ''' <summary>
    ''' In edit mode the profile list is requested first and the 12200 reply opens the menu;
    ''' otherwise the menu opens at once without profiles to assign.
    ''' </summary>
    Private Sub buttExceptions_MouseUp(sender As Object, e As MouseEventArgs) Handles buttExceptions.MouseUp
        Exception_Loc = e.Location
        If pLock1.is_Edit Then
            WCF_Engine.Send_Data__Phaseout(12200, Selected_Location.MA_ID, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, Nothing, Nothing)
        Else
            Show_Exception_Menu("")
        End If
    End Sub

    ''' <summary>
    ''' Paste is disabled while the shared clipboard location ID is 0, meaning nothing has been
    ''' copied yet.
    ''' </summary>
    Private Sub buttMarkkups_MouseUp(sender As Object, e As MouseEventArgs) Handles buttMarkkups.MouseUp
        Dim M As New ContextMenu
        M.MenuItems.Add("Set Defaults", AddressOf menu__Exc_Markups__Set_Defaults)
        M.MenuItems.Add("Copy All Amounts", AddressOf menu__Exc_Markups__Copy)
        If Ecomm.Mgr.EComm_Settings_Clipboard__Loc_ID = 0 Then
            M.MenuItems.Add("Paste All Amounts (No Data)").Enabled = False
        Else
            M.MenuItems.Add("Paste All Amounts", AddressOf menu__Exc_Markups__Paste)
        End If
        M.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Edit and clipboard entries need a profile ID in txtExceptions. Create and assign need edit
    ''' mode.
    ''' </summary>
    Private Sub Show_Exception_Menu(ByVal data As String)
        Dim M As New ContextMenu
        If Not String.IsNullOrEmpty(txtExceptions.Text) Then
            M.MenuItems.Add("Edit Exception List", AddressOf menu__Exc_Edit_Profile)
        Else
            M.MenuItems.Add("Edit Exception List").Enabled = False
        End If
        If pLock1.is_Edit Then
            M.MenuItems.Add("Create New Exception List", AddressOf menu__Exc_Create_Profile)
            Dim pp As New MenuItem("Assign Profile")
            Dim data1 As String = data

            ' Each record gives an ID, a title and a timestamp; the title becomes the menu text
            ' and the ID its Tag, which menu__Exc_Assign_Profile reads back.
            While Not String.IsNullOrEmpty(data1)
                Dim z01 As String = Cut(data1, "Z921a")
                Dim id As String = Cut(z01, "MZ84a")
                Dim title As String = Cut(z01, "MZ84a")
                Dim menu_date As Date = Date_TS.set_SDT(Cut(z01, "MZ84a")).ToLocalTime
                pp.MenuItems.Add(title, AddressOf menu__Exc_Assign_Profile).Tag = id
            End While
            M.MenuItems.Add(pp)
        Else
            M.MenuItems.Add("Create New Exception List (Locked)").Enabled = False
            M.MenuItems.Add("Assign Profile (Locked)").Enabled = False
        End If

        If Not String.IsNullOrEmpty(txtExceptions.Text) Then
            M.MenuItems.Add("Clipboard Selected Profile ID", AddressOf menu__Exc_Clipboard_Profile)
        Else
            M.MenuItems.Add("Clipboard Selected Profile ID").Enabled = False
        End If

        M.Show(buttExceptions, Exception_Loc)
    End Sub

    ''' <summary>
    ''' Header 3330 with source ID 0 asks for default amounts for this location, and the settings
    ''' are then reloaded.
    ''' </summary>
    Private Sub menu__Exc_Markups__Set_Defaults(ByVal sender As Object, ByVal e As EventArgs)
        If MessageBox.Show("Are you sure?  This will replace all exisiting with default amounts.", "Reset To Default", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            WCF_Engine.SendData(3330, WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {0, Selected_Location.Loc_ID}, Nothing)
            Refresh_Settings()
        End If
    End Sub


    ''' <summary>
    ''' Same request as Set Defaults, but the source is the location ID stored by Copy.
    ''' </summary>
    Private Sub menu__Exc_Markups__Paste(ByVal sender As Object, ByVal e As EventArgs)
        If MessageBox.Show("Are you sure?  This will replace all exisiting with the copied amounts.", "Copy/Paste", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            WCF_Engine.SendData(3330, WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {Ecomm.Mgr.EComm_Settings_Clipboard__Loc_ID, Selected_Location.Loc_ID}, Nothing)
            Refresh_Settings()
        End If
    End Sub

    ''' <summary>
    ''' Copy stores only the location ID in the shared Ecomm.Mgr, so Paste in any instance of this
    ''' control can use it.
    ''' </summary>
    Private Sub menu__Exc_Markups__Copy(ByVal sender As Object, ByVal e As EventArgs)
        Ecomm.Mgr.EComm_Settings_Clipboard__Loc_ID = Selected_Location.Loc_ID
        Play_Sound(1)
    End Sub

    Private Sub menu__Exc_Clipboard_Profile(ByVal sender As Object, ByVal e As EventArgs)
        If Not String.IsNullOrEmpty(txtExceptions.Text.Trim) Then
            Clipboard.SetText(txtExceptions.Text.Trim)
            MessageBox.Show("Your Clipboard now contains " & txtExceptions.Text.Trim & "", "Clipboard ID")
        End If
    End Sub

    ''' <summary>
    ''' A zero ID stops here; otherwise the 12000 reply opens the matching editor.
    ''' </summary>
    Private Sub menu__Exc_Edit_Profile(ByVal sender As Object, ByVal e As EventArgs)
        Dim id As Long = sLong(txtExceptions.Text)
        If id = 0 Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(12000, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {id}, Nothing)
    End Sub

    ''' <summary>
    ''' The ID is made locally and shown for confirmation before header 12010 is sent; an empty or
    ''' cancelled title ends it.
    ''' </summary>
    Private Sub menu__Exc_Create_Profile(ByVal sender As Object, ByVal e As EventArgs)
        Dim title As String = InputBox("Enter title for this new Exception Pricing Profile", "New Exception Pricing Profile").Trim
        If String.IsNullOrEmpty(title) Then Exit Sub
        Dim id As Long = Misc.Get_Special_ID()
        If MessageBox.Show("Are you sure you want to create the following Exception Pricing Profile?" & vbNewLine & vbNewLine &
                           "Title: " & title & vbNewLine &
                           "ID: " & id.ToString,
                           "New Pricing Profile", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            WCF_Engine.Send_Data__Phaseout(12010, Selected_Location.MA_ID, WCF_Engine.Sections.Location_Settings, my_page_id, {title}, {id}, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Only the boxes change; the assignment is stored when pLock1 saves.
    ''' </summary>
    Private Sub menu__Exc_Assign_Profile(ByVal sender As Object, ByVal e As EventArgs)
        txtExceptions.Text = sender.tag
        txtExceptions__Title.Text = sender.text
    End Sub

    ''' <summary>
    ''' The title box hides on mouse enter and comes back when the mouse leaves txtExceptions.
    ''' </summary>
    Private Sub txtExceptions__Title_MouseEnter(sender As Object, e As EventArgs) Handles txtExceptions__Title.MouseEnter
        txtExceptions__Title.Visible = False
    End Sub

    Private Sub txtExceptions_MouseLeave(sender As Object, e As EventArgs) Handles txtExceptions.MouseLeave
        txtExceptions__Title.Visible = True
        ' When the ID differs from the saved one, the title is looked up with header 12510.
        If Not IsNothing(Selected_Settings) AndAlso Not Selected_Settings.Exception_Profile__ID = txtExceptions.Text Then
            WCF_Engine.SendData(12510, WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {sLong(txtExceptions.Text)}, Nothing)
        End If
    End Sub

    Private Sub buttReport_Click(sender As Object, e As EventArgs) Handles buttReport.Click
        ' One shared report form is created on first use with the location current at that time
        ' and is reused after that.
        If IsNothing(frmR_EComm) Then frmR_EComm = New frm_Report__Lookup_Requests(Selected_Location)
        frmR_EComm.Visible = True
        frmR_EComm.BringToFront()
    End Sub

    ''' <summary>
    ''' Cycles 0, 1, 2, 0 and writes the value straight into Selected_Settings, so the next save's
    ''' copy includes it.
    ''' </summary>
    Private Sub pbStatus2_Click(sender As Object, e As EventArgs) Handles pbStatus2.Click
        Dim i As Integer = pbStatus2.Tag
        i += 1
        If i = 3 Then
            i = 0
        End If
        pbStatus2.Tag = i
        pbStatus2.Image = get_Status_Image(pbStatus2.Tag)
        Selected_Settings.set_Check_List_Item(Ecomm.EComm_Settings.Check_List_Items.Pricing, i)
    End Sub

    ''' <summary>
    ''' Cycles 1, 2, 1 (a 0 becomes 1), so once clicked it never returns to unchecked.
    ''' </summary>
    Private Sub pbStatus3_Click(sender As Object, e As EventArgs) Handles pbStatus3.Click
        Dim i As Integer = pbStatus3.Tag
        i += 1
        If i = 3 Then
            i = 1
        End If
        pbStatus3.Tag = i
        pbStatus3.Image = get_Status_Image(pbStatus3.Tag)
        Selected_Settings.set_Check_List_Item(Ecomm.EComm_Settings.Check_List_Items.Enable_EComm, i)
    End Sub

    Private Sub txtASAPPriceBump_TextChanged(sender As Object, e As EventArgs) Handles txtASAPPriceBump.TextChanged
    End Sub

    ''' <summary>
    ''' Shared by all eight amount boxes, normalising each value on leave in the same way
    ''' pLock1__Save formats the bumps.
    ''' </summary>
    Private Sub txtASAPPriceBump_Leave(sender As TextBox, e As EventArgs) Handles txtASAPPriceBump.Leave, txtBump_CDU.Leave, txtBump_AutoLS.Leave, txtBump_Pick.Leave, txtBump_BusLS.Leave, txtBump_Tire.Leave, txtBump_Jump.Leave, txtBump_Gas.Leave
        sender.Text = Currency.Empty_Or_Money_Or_Percent(sender.Text)
    End Sub

    ''' <summary>
    ''' Disabled until the 9000 reply under Active_Jobs re-enables it.
    ''' </summary>
    Private Sub buttSettings_Click(sender As Object, e As EventArgs) Handles buttSettings.Click
        buttSettings.Enabled = False
        WCF_Engine.SendData(9000, WCF_Engine.Sections.Active_Jobs, 0, my_page_id, Nothing, {Selected_Location.Loc_ID, Selected_Location.MA_ID}, Nothing)
    End Sub
End Class
