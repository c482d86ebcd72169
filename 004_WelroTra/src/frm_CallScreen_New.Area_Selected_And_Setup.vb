' Sets up the call screen for a chosen location and sub-area, and handles a few setup steps and
' buttons for new calls. Setup__NewCall resets state and fills caller fields; Area_Selected then
' loads the location's local time, override text, schedules, sub-area coverage warnings, title
' colours and pricing. It finishes by running the form's other refresh routines. The Time_Set and
' TimeZone__Selected fields tie the two together: clearing Time_Set makes the next Area_Selected
' reload the local clock. A timer-driven tick pulses the customer-connect label and buttons
' between dark and light before settling on fixed colours.
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Scheduling

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Schedules for the selected location at NowTime, replaced on each Area_Selected.
    ''' </summary>
    Friend Selected_Schedules As List(Of WelroTra.PRIRELOR.Scheduling.Schedule__Detail)
    ''' <summary>
    ''' False until Area_Selected has loaded the local time; Setup__NewCall clears it so the clock
    ''' is read again.
    ''' </summary>
    Private Time_Set As Boolean
    Private TempTime As Date

    Private override__Shutdown As Boolean
    ''' <summary>
    ''' Set once from Now on the first Area_Selected and kept through later area changes.
    ''' </summary>
    Private CallStart As String
    ''' <summary>
    ''' Set to True at the end of every Area_Selected.
    ''' </summary>
    Private NoClose As Boolean

    ''' <summary>
    ''' True only after a sub-area whose cover type is 3 or 7 was selected.
    ''' </summary>
    Private SubArea_Disabled As Boolean

    ''' <summary>
    ''' Time zone that NowTime was last read for, so a location in another zone forces a reload.
    ''' </summary>
    Private TimeZone__Selected As String

    ''' <summary>
    ''' Pulse direction for the tick: 0 darkens by 10 per channel, any other value brightens.
    ''' </summary>
    Private Customer_Connect__Timer_Dir As Integer
    ''' <summary>
    ''' Counts direction flips; the pulse stops once this passes 14.
    ''' </summary>
    Private Customer_Connect__Round As Integer
    Private Customer_Connect__Timer As System.Windows.Forms.Timer

    Friend WithEvents rbPaymentCheck As RadioButton

    ''' <summary>
    ''' Loads everything that depends on Selected_Location and Selected_Sub_Area; No_Focus skips
    ''' switching to the common-locations tab.
    ''' </summary>
    Private Sub Area_Selected(Optional No_Focus As Boolean = False)
        ' The local time is read only on the first call or when the time zone differs, so
        ' reselecting an area in the same zone keeps the earlier time and picker value.
        If (Not Time_Set) OrElse TimeZone__Selected <> Selected_Location.TimeZone Then
            NowTime = Selected_Location.Get_Local_Now(True)

            TimeZone__Selected = Selected_Location.TimeZone
            TempTime = NowTime
            Time_Set = True
            Me.dtpSchTech.Value = NowTime
        End If

        ' The MinimizeBox test makes this run once; later calls find it already False.
        If Screen_Detail.CallType = CallTypes.New_Call AndAlso Sig_Check() AndAlso Me.MinimizeBox Then
            Me.MinimizeBox = False
            Me.MaximizeBox = False
        End If
        Refresh__Special_Screen()

        refresh_Overridesv2()
        Me.Selected_Map = Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
        ' A location outside test status is blocked when its shutdown setting is on, or when its
        ' status is neither Active nor Setting Up; for example a status of Inactive triggers the
        ' prompt even with shutdown off.
        If ((Not Selected_Location.Status = "Test Location") AndAlso (Selected_Location.Setting_Read(WelroTra.PRIRELOR.Location.Loc_Settings.Shutdown_Location) Or (Not (Selected_Location.Status = "Active") And Not (Selected_Location.Status = "Setting Up")))) Then
            ' The location's own message comes first, then a fixed text when no office number
            ' exists, otherwise a referral to that number.
            If Not (Selected_Location.Disabled_Message = "") Then
                mPrompt(Selected_Location.Disabled_Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ElseIf Selected_Location.Office_Number = "" Then
                mPrompt("We no longer answer for this location.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                mPrompt("For service in that city you have to call " + Selected_Location.Office_Number, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
            Refresh__AddEnable()
        End If

        lblRS_Schedule_Title.Text = "Schedule Time in (" & Selected_Location.TimeZone & ")"

        If Me.cmbUseMap.Items.Contains(Selected_Location.Loc_Name) Then
            Me.cmbUseMap.Text = Selected_Location.Loc_Name
        Else
            Me.cmbUseMap.Text = "Empty"
        End If
        If No_Focus = False Then
            Me.tcView.SelectTab(Me.tpCommonLocations)
        End If
        Try
            ' Overrides are reset before parsing, so a location with empty override text ends with
            ' no message, zero prices and no shutdown.
            Dim RealOverrides As String = Selected_Location.Override
            override__ETA = ""
            ' A week in the past makes the expiry check before Show__Popup fail unless a parsed
            ' expiry is later.
            override__Expire = Now.AddDays(-7)
            override__Message = ""
            override__NewPrice = 0.0
            override__Price_Addition = 0.0
            override__Shutdown = False

            If RealOverrides <> "" Then

                ' Fields are read in a fixed order: ETA, message, price mode, a price value,
                ' shutdown flag, expiry.
                override__ETA = Cut(RealOverrides, "oo45Pf")
                override__Message = Cut(RealOverrides, "oo45Pf")
                ' Mode 1 adds to the price and mode 2 replaces it; mode 0 still calls Cut once so
                ' each mode makes the same number of calls before the shutdown and expiry reads.
                Select Case Val(Cut(RealOverrides, "oo45Pf"))
                    Case 0
                        Cut(RealOverrides, "oo45Pf")
                    Case 1
                        override__Price_Addition = Val(Cut(RealOverrides, "oo45Pf"))
                    Case 2
                        override__NewPrice = Val(Cut(RealOverrides, "oo45Pf"))
                End Select
                override__Shutdown = CBool(Cut(RealOverrides, "oo45Pf"))
                ' If parsing throws, fields already read keep their values and the rest keep the
                ' defaults set above.
                override__Expire = fDate(Cut(RealOverrides, "oo45Pf"))

            End If
        Catch ex As Exception
        End Try
        Selected_Schedules = Schedule_Manager.get_Schedules(Selected_Location.Loc_ID, Selected_Location.MA_ID, NowTime)
        ' Shift tracking is checked only when at least one schedule was returned.
        If Selected_Schedules.Count > 0 Then
            Schedule_Manager.check_Shift_Tracked(Me.Selected_Schedules)
        End If

        If CallStart = "" Then
            CallStart = Now
        End If

        SubArea_Disabled = False
        If Not IsNothing(Selected_Sub_Area) Then
            ' Cover types 1 and 2 show nothing; 3 and 7 mark the sub-area disabled; 4, 5 and 6
            ' only inform.
            Dim Subtype As Integer = Selected_Sub_Area.CoverType
            Select Case Subtype
                Case 1, 2
                Case 3
                    pMsgbox("We do not cover " + Me.Selected_Sub_Area.Area_Name + ".", MsgBoxStyle.Exclamation, Me.Selected_Sub_Area.Area_Name)
                    SubArea_Disabled = True
                Case 4
                    ' The reminder is skipped for users of the dispatch center named here or with
                    ' job title 100.
                    If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Or My_Settings.MeMe.JobTitle = 100 Then Else pMsgbox("Make sure " + Me.Selected_Location.Loc_Name + " has a tech for " + Me.Selected_Sub_Area.Area_Name + ".", MsgBoxStyle.Information, Me.Selected_Sub_Area.Area_Name)
                Case 5
                    pMsgbox("-If RoadClub then ""We do not service that area at this time.""" + vbCrLf + "-If a customer then accept call.", MsgBoxStyle.Information, Me.Selected_Sub_Area.Area_Name)
                Case 6
                    pMsgbox(Me.Selected_Sub_Area.Message, MsgBoxStyle.Exclamation, Me.Selected_Sub_Area.Area_Name)
                Case 7
                    pMsgbox("No Cover Msg" + vbCrLf + vbCrLf + Me.Selected_Sub_Area.Message, MsgBoxStyle.Exclamation, Me.Selected_Sub_Area.Area_Name)
                    SubArea_Disabled = True
            End Select
        End If

        Me.lblTitle.Text = Selected_Location.Loc_Name
        Me.lblTitle.ForeColor = Me.Selected_Location.Color_Fore
        Me.lblTitle.BackColor = Me.Selected_Location.Color_Back
        Try
            ' Copies the first selected area's text; any error here is ignored.
            If lvAreas.SelectedItems.Count > 0 Then
                txtArea.Text = lvAreas.SelectedItems(0).Text
            End If
        Catch ex As Exception
        End Try

        Refresh__Auth_Adjus(True)
        Refresh__Holidays()
        Refresh__ZoneLimits()

        Setup__Techs_Menu()

        ' Users of that dispatch center or with job title 100 see the popup only while an
        ' unexpired override message exists; all other users always get it.
        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Or My_Settings.MeMe.JobTitle = 100 Then
            If Now.ToUniversalTime < (override__Expire) AndAlso override__Message <> "" Then
                Show__Popup("", False)
            End If
        Else
            Show__Popup("", False)
        End If

        If Selected_Location.Setting_Read(Loc_Settings.Pulsar_Connect__Active) Then Customer_Connect__Start()

        Refresh__ZoneVis()
        Refresh__CommonLocation()
        Refresh__LS_Pricing()
        If Not IsNothing(Selected_Sub_Area) Then
            ' Without a sub-area, p_OOA keeps whatever value it had before.
            p_OOA = Selected_Sub_Area.OOA_Charge
        End If

        ' The payment options start hidden before the service setup and screen refresh that
        ' follow.
        rbPaymentCredit.Visible = False
        rbPaymentCash.Visible = False
        rbPaymentCheck.Visible = False

        Setup_Services()
        Refresh__Screen()
        Show__Service_Note()

        NoClose = True

        ' The scheduler is given the same location and NowTime used for the schedules above.
        If Not IsNothing(The_Scheduler) Then
            The_Scheduler.Set_Loc(Selected_Location, NowTime)
        End If
    End Sub

#Region "Customer_Connect"
    Private Sub Customer_Connect__Start()

    End Sub

    ''' <summary>
    ''' Each tick moves all three colour channels by 10. Darkening, a colour at 100,100,100 reaches
    ''' 40 after six ticks, that tick finds a channel below 50, flips to brightening and steps up to
    ''' 50. Brightening flips back once a channel exceeds 220.
    ''' </summary>
    Private Sub Customer_Connect__Timer_Tick()
        Dim New_Color As System.Drawing.Color


        If Customer_Connect__Timer_Dir = 0 Then
            If lblCustomerConnect.ForeColor.G < 50 Or lblCustomerConnect.ForeColor.R < 50 Or lblCustomerConnect.ForeColor.B < 50 Then
                Customer_Connect__Timer_Dir = 1
                Customer_Connect__Round += 1
                New_Color = Color.FromArgb(lblCustomerConnect.ForeColor.R + 10, lblCustomerConnect.ForeColor.G + 10, lblCustomerConnect.ForeColor.B + 10)
                lblCustomerConnect.ForeColor = New_Color
                buttEmail_Customer.BackColor = New_Color
                ' The text button follows the pulse only while it is enabled.
                If buttTxt_Customer.Enabled = True Then buttTxt_Customer.BackColor = New_Color

            Else
                New_Color = Color.FromArgb(lblCustomerConnect.ForeColor.R - 10, lblCustomerConnect.ForeColor.G - 10, lblCustomerConnect.ForeColor.B - 10)
                lblCustomerConnect.ForeColor = New_Color
                buttEmail_Customer.BackColor = New_Color
                If buttTxt_Customer.Enabled = True Then buttTxt_Customer.BackColor = New_Color
            End If
        Else
            If lblCustomerConnect.ForeColor.G > 220 Or lblCustomerConnect.ForeColor.R > 220 Or lblCustomerConnect.ForeColor.B > 220 Then
                Customer_Connect__Timer_Dir = 0
                Customer_Connect__Round += 1
                New_Color = Color.FromArgb(lblCustomerConnect.ForeColor.R - 10, lblCustomerConnect.ForeColor.G - 10, lblCustomerConnect.ForeColor.B - 10)
                lblCustomerConnect.ForeColor = New_Color
                buttEmail_Customer.BackColor = New_Color
                If buttTxt_Customer.Enabled = True Then buttTxt_Customer.BackColor = New_Color
            Else
                New_Color = Color.FromArgb(lblCustomerConnect.ForeColor.R + 10, lblCustomerConnect.ForeColor.G + 10, lblCustomerConnect.ForeColor.B + 10)
                buttEmail_Customer.BackColor = New_Color
                If buttTxt_Customer.Enabled = True Then buttTxt_Customer.BackColor = New_Color
                lblCustomerConnect.ForeColor = New_Color
            End If
        End If

        ' After 15 flips the timer stops and the controls get their fixed resting colours.
        If Customer_Connect__Round > 14 Then
            buttEmail_Customer.BackColor = System.Drawing.Color.WhiteSmoke
            buttTxt_Customer.BackColor = System.Drawing.Color.WhiteSmoke
            lblCustomerConnect.ForeColor = Color.ForestGreen
            Customer_Connect__Timer.Stop()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the auth-adjustment combo from the location's encoded list, keeping only entries
    ''' selectable on new calls that apply to all tasks or to a checked service.
    ''' </summary>
    Private Sub Refresh__Auth_Adjus(enabled As Boolean)
        ' With no location nothing is rebuilt or changed.
        If IsNothing(Me.Selected_Location) Then
        Else
            Me.cmbAuthAdj.Items.Clear()
            Me.Auth_Adj__List.Clear()
            Dim tempstring As String = Me.Selected_Auth_Adj.Title
            ' A placeholder at index 0 means combo index i+1 matches Auth_Adj__List(i).
            Me.cmbAuthAdj.Items.Add("Auth Adj")

            Dim WorkingString As String = Me.Selected_Location.Auth_Adj
            While Not String.IsNullOrEmpty(WorkingString)
                Dim auth_adj As New Auth_Adjustment__Detail
                auth_adj.Decompile_Call(WorkingString)
                If auth_adj.Selectable__NewCall Then
                    If auth_adj.Task__All OrElse
                        (auth_adj.Task__LS_Auto AndAlso Me.Services_Checked(Services.LS_Auto)) OrElse
                        (auth_adj.Task__LS_Bus AndAlso Me.Services_Checked(Services.LS_Bus)) OrElse
                        (auth_adj.Task__LS_Res AndAlso Me.Services_Checked(Services.LS_Res)) OrElse
                        (auth_adj.Task__CDU AndAlso Me.Services_Checked(Services.CDU)) OrElse
                        (auth_adj.Task__Gas AndAlso Me.Services_Checked(Services.Gas)) OrElse
                        (auth_adj.Task__JS AndAlso Me.Services_Checked(Services.Jump)) OrElse
                        (auth_adj.Task__Tire AndAlso Me.Services_Checked(Services.TireChange)) Then
                        Me.cmbAuthAdj.Items.Add(auth_adj.Title)
                        Me.Auth_Adj__List.Add(auth_adj)
                    End If
                End If
            End While
            ' Restores the previous choice by title, or the placeholder when none was made.
            If String.IsNullOrEmpty(Me.Selected_Auth_Adj.Title) Then
                cmbAuthAdj.SelectedIndex = 0
            Else
                cmbAuthAdj.SelectedItem = Me.Selected_Auth_Adj.Title
            End If

            ' The combo is enabled only when the caller allows it and at least one entry matched.
            If enabled Then
                If Me.Auth_Adj__List.Count > 0 Then
                    cmbAuthAdj.Enabled = True
                Else
                    cmbAuthAdj.Enabled = False
                End If
            Else
                cmbAuthAdj.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The price check starts disabled and is enabled only when the location has pricing codes and
    ''' the user either has no dispatch center or one listed for the location.
    ''' </summary>
    Private Sub Refresh__LS_Pricing()
        buttCheckPrice.Enabled = False
        lblLS_Pricing__Notsetup.Visible = True
        If Not Selected_Location.LS_Pricing_Codes = "" Then
            If Not My_Settings.MeMe.Dispatch_Center = "" Then
                For Each dpc As WelroTra.PRIRELOR.Dispatch_Centers.Dispatch_Center__Detail In WelroTra.PRIRELOR.Dispatch_Centers.Main_List
                    If dpc.Center_Name = My_Settings.MeMe.Dispatch_Center Then
                        ' Center IDs are matched wrapped in asterisks, so ID 7 matches "*3**7*"
                        ' but not "*17*"; a null list counts as empty.
                        If If(Selected_Location.LS_Pricing__Centers, "").Contains("*" & dpc.Center_ID & "*") = False Then
                            ' The first center whose name matches decides; if it is not listed the
                            ' controls stay disabled.
                            Exit For
                        Else
                            buttCheckPrice.Enabled = True
                            lblLS_Pricing__Notsetup.Visible = False
                            Exit Sub
                        End If
                    End If
                Next
            Else
                buttCheckPrice.Enabled = True
                lblLS_Pricing__Notsetup.Visible = False
            End If
        End If
    End Sub
    Private Sub Refresh__Special_Screen()
    End Sub

    Public Sub Menu_Setup(ByVal callnum As Integer)

    End Sub
    ''' <summary>
    ''' Prepares the form for a new call; errors are logged rather than raised.
    ''' </summary>
    Private Sub Setup__NewCall()

        Try
            ' Forces the next Area_Selected to reload the local time.
            Time_Set = False

            LS_Imported = False

            cmbVehLoc.Visible = True
            txtMeetAt.Visible = False

            pQuote.Enabled = True
            buttCloseCallAsQuote.Visible = True

            cmbAdjPrice.Text = CStr(0)

            tcView.TabPages.Remove(tpDetails)

            buttClose.Visible = False
            ' One specific number on the USA line sets a sub-area filter instead of filling the
            ' caller ID, tooltips and account fields.
            If Screen_Detail.Calling_Line = Phone_Lines.USA Then
                If Screen_Detail.Calling_Number = "555-010-0199" Or Screen_Detail.Calling_Number = "5550100199" Then
                    Screen_Detail.SubArea_Filter = "Knoxville"
                    Refresh__SubAreas()
                Else
                    txtCallID.Text = Screen_Detail.Calling_Number
                    ToolTip1.SetToolTip(Me.buttAreaLookup, "Look up the address.")
                    ToolTip1.SetToolTip(Me.buttCornerLookup, "Look up both cross streets.")
                    ToolTip1.SetToolTip(Me.buttCrossLookup, "Look up the address & cross street.")
                    lblPhoneCitys.Text = ""

                    Refresh_Lowes()
                    Refresh__SubAreas()

                End If
            Else
                txtCallID.Text = Screen_Detail.Calling_Number
                ToolTip1.SetToolTip(Me.buttAreaLookup, "Look up the address.")
                ToolTip1.SetToolTip(Me.buttCornerLookup, "Look up both cross streets.")
                ToolTip1.SetToolTip(Me.buttCrossLookup, "Look up the address & cross street.")
                lblPhoneCitys.Text = ""

                Refresh_Lowes()
                Refresh__SubAreas()
            End If

        Catch ex As Exception
            Logger.Record(ex, "Setup__NewCall", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' For the two specific call-type codes checked here, adds and locks a fixed account entry,
    ''' fixes the membership text and opens the PO field.
    ''' </summary>
    Private Sub Refresh_Lowes()
        If sThe_CallType = "C-LOWES" Then
            cmbAccount.Items.Add("Lowe's Phone")
            cmbAccount.SelectedText = "Lowe's Phone"
            cmbAccount.Text = "Lowe's Phone"
            txtMem.Text = "National"
            txtMem.Enabled = False
            cmbAccount.Enabled = False
            txtPO.ReadOnly = False
            txtPO.Enabled = True


        ElseIf sThe_CallType = "C-LOWESFAX" Then
            cmbAccount.Items.Add("Lowe's Fax")
            cmbAccount.SelectedText = "Lowe's Fax"
            cmbAccount.Text = "Lowe's Fax"
            cmbAccount.Enabled = False
            txtMem.Text = "National"
            txtMem.Enabled = False
            txtPO.ReadOnly = False
            txtPO.Enabled = True
        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Me.tpBrowser.Text = "Web - Complete"
        Me.tcView.SelectTab(Me.tpBrowser)
    End Sub
    Private Sub buttBusinessLookup_Click(sender As Object, e As EventArgs) Handles buttBusinessLookup.Click
        ' Spaces become '+' for the map search query. The state is added only when a sub-area is selected.
        System.Diagnostics.Process.Start("https://www.google.com/maps/search/" & Me.txtBusiness.Text.Replace(" ", "+") & "," & Me.txtAddress.Text.Replace(" ", "+") & "," & Me.txtArea.Text.Replace(" ", "+") & If(IsNothing(Me.Selected_Sub_Area), "", "," & Me.Selected_Sub_Area.State_Initial))


    End Sub
    Private Sub buttCloseCallAsQuote_Click(sender As Object, e As EventArgs) Handles buttCloseCallAsQuote.Click
        Me.tcView.SelectTab(Me.tpSaveQuote)
    End Sub
    ''' <summary>
    ''' Sends one log note with the user's name, the call tracker and location IDs and the call's
    ''' unique ID; cancelling or a blank note sends nothing.
    ''' </summary>
    Private Sub buttAddEvent_Click(sender As Object, e As EventArgs) Handles buttAddEvent.Click
        Dim note As String = InputBox("Enter note?", "Log Note").Trim
        If Not String.IsNullOrEmpty(note) Then
            Dim senddata As String() = {note, My_Settings.MeMe.Get_Name}

            Dim longs As Long() = {Me.Screen_Detail.CallInfo.Call_ID_Tracker, Me.Screen_Detail.CallInfo.Loc_ID}

            Dim ids As Guid() = {Me.Screen_Detail.CallInfo.Call_UID}

            WelroTra.PRIRELOR.WCF_Engine.SendData(4011, WelroTra.PRIRELOR.WCF_Engine.Sections.Active_Jobs, Me.Screen_Detail.CallInfo.Loc_ID, 0, senddata, longs, ids)
            ' Disabled after one send, so a second note needs the button enabled again elsewhere.
            Me.buttAddEvent.Enabled = False
        End If
    End Sub

    Private Function is_Selected_Service__AutoLocksmith() As Boolean
        If Services_Checked(Services.LS_Auto) Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' True when any of the three locksmith services is checked.
    ''' </summary>
    Private Function is_Selected_Service__Locksmith() As Boolean
        If Services_Checked(Services.LS_Auto) Or Services_Checked(Services.LS_Res) Or Services_Checked(Services.LS_Bus) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' True when any of the eight listed roadside services is checked.
    ''' </summary>
    Private Function is_Selected_Service__Roadside() As Boolean
        If Services_Checked(Services.Air) Or Services_Checked(Services.Battery) Or Services_Checked(Services.CDU) Or Services_Checked(Services.Gas) Or Services_Checked(Services.Jump) Or Services_Checked(Services.Pick) Or Services_Checked(Services.TireChange) Or Services_Checked(Services.Trunk) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
