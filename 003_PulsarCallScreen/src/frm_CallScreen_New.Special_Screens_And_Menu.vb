' Code for a call-entry form that fills the screen from call records, applies per-location and
' per-area rules, and starts new calls from the phone line they came in on. Setup__Digital copies
' a stored call's fields into the controls, and it also resolves Selected_Location and
' Selected_Area, which Area_Selected and the lookup handlers then use as indexes into Locs.
' Area_Selected must run after those indexes are set: it reads location overrides, coverage type,
' holidays, zone limits and popups for that pair. Other handlers record dispatcher mistakes or
' call notes through web services and rebuild the event log grid from the delimited EvtLog text.
Imports Pulsar_Call_Screen.mod_Location
Imports Pulsar_Call_Screen.modGlobal
Imports Pulsar_Call_Screen.Phone_Lines
Imports Pulsar_Call_Screen.mod_CallLimit
Imports Pulsar_Call_Screen.Per.mod_Per
Imports Pulsar_Call_Screen.Per
Imports Pulsar_Call_Screen.mod_CallInfo
Imports Pulsar_Call_Screen.mod_DataSetModule
Imports Pulsar_Call_Screen.Global_Tables


Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

#Region " Event Log "

    ''' <summary>
    ''' Builds the event log grid and the plain-text copy in txtEdit from EvtLog, one record per
    ''' pass; the loop ends only when EvtLog is empty, so it depends on Cut removing each record
    ''' from EvtLog.
    ''' </summary>
    Private Sub Refresh_EventLog__Finished()
        buttRefreshLog.Enabled = True
        gxEventLog.ClearItems()
        txtEdit.Text = ""
        Dim cur_date As Date
        Do While EvtLog <> ""
            ' Each record yields five fields, read in a fixed order: time, location, action, who,
            ' subject; changing that order misreads every later field.
            Dim sInfo As String = Cut(EvtLog, "juAfj4")
            Dim dtLine As Date = Cut(sInfo, "hg95ks")
            Dim LOC As String = Cut(sInfo, "hg95ks")
            Dim Act As Tech_Actions = Cut(sInfo, "hg95ks")
            Dim sByWho As String = Cut(sInfo, "hg95ks")
            Dim Subject As String = Cut(sInfo, "hg95ks")
            Dim Title As String = Subject
            Dim Details As String = "" & Act.ToString
            ' Stored times are converted to local time before grouping, so the date headers follow
            ' the user's clock.
            dtLine = dtLine.ToLocalTime
            ' cur_date starts at the default Date value, so the first record always gets a header
            ' row; each later date change inserts another header row that has only a date and
            ' "(your time)".
            If dtLine.ToShortDateString <> cur_date.ToShortDateString Then
                cur_date = dtLine
                Dim newITEM As Janus.Windows.GridEX.GridEXRow = gxEventLog.AddItem
                newITEM.BeginEdit()
                newITEM.Cells("Date/Time").Value = dtLine.ToShortDateString
                newITEM.Cells("Action").Value = "(your time)"
                newITEM.EndEdit()
            End If
            ' Both the actor and the location field may hold a personnel ID; a match, ignoring
            ' case, replaces that field with the person's name. Index 0 of Personnel is not
            ' searched.
            For i = 1 To Personnel.GetUpperBound(0)
                If Personnel(i).ID.ToUpper = sByWho.ToUpper Then
                    sByWho = Personnel(i).Per_Name
                End If
                If Personnel(i).ID.ToUpper = LOC.ToUpper Then
                    LOC = Personnel(i).Per_Name
                End If
            Next
            Tech_Actions__Get_Type(Act, LOC, Subject, sByWho, Title)
            ' txtEdit gets the subject alone when Title is empty; otherwise it gets the subject
            ' and the title, each record followed by a blank line.
            If Title = "" Then
                txtEdit.Text &= Subject & vbNewLine & vbNewLine
            Else
                txtEdit.Text &= Subject & vbNewLine & Title & vbNewLine & vbNewLine
            End If
            ' Add the row to the grid control
            Dim newRow As Janus.Windows.GridEX.GridEXRow = gxEventLog.AddItem
            newRow.BeginEdit()
            newRow.Cells("Date/Time").Value = dtLine.ToShortTimeString
            newRow.Cells("Action").Value = Details
            newRow.Cells("Details").Value = Subject
            newRow.Cells("Msg").Value = Title
            newRow.EndEdit()
            newRow.PreviewRowText = Subject
            newRow.PreviewRowVisible = True
        Loop
        gxEventLog.RootTable.PreviewRow = True
        ' A second pass replaces the preview text with the Msg cell wherever Msg is set; rows with
        ' an empty Msg keep what was set earlier, and header rows have no Msg.
        For Each ROW As Janus.Windows.GridEX.GridEXRow In gxEventLog.GetRows
            If ROW.Cells("Msg").Text = "" Then Continue For
            ROW.PreviewRowText = ROW.Cells("Msg").Text
            ROW.PreviewRowVisible = True
        Next

    End Sub

    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    Private Function Show_Eventlog(s As String) As String
        Return s
    End Function

#End Region

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
    End Sub

    Private Sub buttGetFaxes_Click(sender As Object, e As EventArgs) Handles buttGetFaxes.Click
    End Sub

    ''' <summary>
    ''' Loads an existing call into the form: it first resolves the location and area indexes, then
    ''' runs Area_Selected, then copies the stored call fields into the controls.
    ''' </summary>
    Private Sub Setup__Digital()

        DoEvents()

        DoEvents()

        ' Location entries are searched from index 1 by exact name; Selected_Location is not
        ' cleared first, so the warning below fires only if it is 0 after the search.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).Loc_Name = Screen_Detail.CallInfo.Loc Then
                Selected_Location = i
                Exit For
            End If
        Next
        If Selected_Location = 0 Then Call MessageBox.Show("Could not locate location", "Setup", MessageBoxButtons.OK)

        Selected_Area = 0
        ' An area matches only if it belongs to the selected location and its name equals LocCity,
        ' ignoring case and surrounding spaces; on a match LocCity takes the stored spelling, so "
        ' denver" becomes the area's own name.
        For i = 0 To Locs.Area.Count - 1
            If Locs.Area(i).Location_Pointer = Selected_Location And Locs.Area(i).Area_Name.ToUpper = Screen_Detail.CallInfo.LocCity.ToUpper.Trim Then
                Selected_Area = i
                Screen_Detail.CallInfo.LocCity = Locs.Area(i).Area_Name
                Exit For
            End If
        Next
        txtArea.Text = Screen_Detail.CallInfo.LocCity

        If Selected_Area = 0 Then Call MessageBox.Show("Could not locate area", "Setup", MessageBoxButtons.OK)

        Area_Selected()

        DoEvents()

        DoEvents()

        ' The stored GPS pair is copied to the screen; the button shows it as stored only when
        ' both longitude and latitude are nonzero.
        Screen_Detail.Call_Lon = Screen_Detail.CallInfo.GPS_Lon : Screen_Detail.Call_Lat = Screen_Detail.CallInfo.GPS_Lat
        If Screen_Detail.Call_Lon <> 0 And Screen_Detail.Call_Lat <> 0 Then
            buttGetGPS.BackColor = Color.LightGreen
            buttGetGPS.Text = "GPS Stored"
        End If

        Screen_Detail.Current_Task = Screen_Detail.CallInfo.Task
        Other__Check_Task_Boxes(Screen_Detail.CallInfo.Task)

        txtCusName.Text = Screen_Detail.CallInfo.Cus_Name
        txtCallBack.Text = Screen_Detail.CallInfo.Phone_CallBack
        txtAddress.Text = Screen_Detail.CallInfo.Address
        txtBusiness.Text = Screen_Detail.CallInfo.Business
        txtCross1.Text = Screen_Detail.CallInfo.Add_Cross : txtCross2.Text = ""
        cmbVehLoc.Text = Screen_Detail.CallInfo.MeetAt
        txtCallID.Text = Screen_Detail.CallInfo.Phone_CallID
        txtExtra.Text = Screen_Detail.CallInfo.Extra_Notes
        txtCarYear.Text = Screen_Detail.CallInfo.Car_Year
        cmbMake.Text = Screen_Detail.CallInfo.Car_Make
        cmbModel.Text = Screen_Detail.CallInfo.Car_Model
        cmbColor.Text = Screen_Detail.CallInfo.Car_Color
        cmbAccount.Text = Screen_Detail.CallInfo.RCName
        txtMem.Text = Screen_Detail.CallInfo.RCMem
        txtPO.Text = Screen_Detail.CallInfo.RCPO
        txtZipCode.Text = Screen_Detail.CallInfo.Customer_ZipCode
        cmbZone.Text = Selected_RSOZone

        ' The fetch button for a digital PO appears only when a digital job ID is present.
        If Digital_JobID <> "" Then
            buttFetchDigitalPO.Visible = True
        End If

    End Sub

#Region "Call Menu"

    ''' <summary>
    ''' Records a dispatcher mistake: the description is asked for first, then anything other than
    ''' Yes on the confirmation cancels, even when the description is empty.
    ''' </summary>
    Private Sub menu_Mistake()

        Dim s As String = InputBox("Please enter a full description of the Error.", "Dispatcher Mistakes")

        If MessageBox.Show("Are you sure you want to add this Error.", "Dispatcher Mistakes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Exit Sub

        ' The subject joins the callback number and the call-taker field, each followed by "<".
        Dim sSubject As String = txtCallBack.Text & "<" & txtCTook.Text & "<"

        Dim i As String = ""
        ' The request goes to the primary or the secondary service, whichever is active; if
        ' neither case matches, nothing is sent and i stays empty.
        Select Case Goodies.IP_Active_Now
            Case modGlobal.IP_Actives.Primary
                i = My.WebServices.Pulsar_Call_Screen_com_alsaVan_Service1.per__Call_Mistakes_Add(sSubject, "And don't call me Surley", CallInfo_Compile_New(Screen_Detail.CallInfo), Screen_Detail.CallInfo.StatusDate.Dispatched, s)
            Case modGlobal.IP_Actives.Secondary
                i = My.WebServices.Pulsar_Call_Screen_com_alsaVan_B_Service1.per__Call_Mistakes_Add(sSubject, "And don't call me Surley", CallInfo_Compile_New(Screen_Detail.CallInfo), Screen_Detail.CallInfo.StatusDate.Dispatched, s)
        End Select

        ' Any non-empty reply from the service is shown to the user as an error.
        If i <> "" Then MessageBox.Show(i, "Dispatcher Call Errors", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

#End Region

    ''' <summary>
    ''' Applies the rules of the selected location and area to the screen; Selected_Location and
    ''' Selected_Area must already point at valid entries of Locs.
    ''' </summary>
    Private Sub Area_Selected(Optional ByVal No_Focus As Boolean = False)

        ' New calls that pass Sig_Check lose the minimize and maximize buttons.
        If Screen_Detail.CallType = CallTypes.New_Call AndAlso Sig_Check() = True Then
            If MinimizeBox = True Then MinimizeBox = False : MaximizeBox = False
        End If

        Call Refresh__Special_Screen()

        'Check if all secondary screens are allowed.
        If Locs.Location(Selected_Location).Loc_Set(Loc_Settings.Shutdown_Location) = True Then
            ' For a shut-down location the message shown is chosen in order: the location's own
            ' disabled message, else a notice when it has no office number, else a referral to its
            ' office number.
            If Locs.Location(Selected_Location).Disabled_Message <> "" Then
                Call MessageBox.Show(Locs.Location(Selected_Location).Disabled_Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf Locs.Location(Selected_Location).Office_Number = "" Then
                Call MessageBox.Show("We no longer answer for this location.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Call MessageBox.Show("For service in that city you have to call " & Locs.Location(Selected_Location).Office_Number, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            Call Refresh__AddEnable()
        End If

        If No_Focus = False Then

            tcView.SelectTab(tpCommonLocations)

        End If

        ' The override string holds ETA, message, price-adjuster type, a price value, shutdown
        ' flag and expiry, in that order. The fields are reset first, and expiry defaults to a
        ' week ago so an absent override never counts as active.
        Try
            Dim x As String = Locs.Location(Selected_Location).Override
            override__ETA = ""
            override__Expire = Now.AddDays(-7)
            override__Message = ""
            override__NewPrice = 0
            override__Price_Addition = 0
            override__Shutdown = False

            If x <> "" Then
                override__ETA = Cut(x, "oo45Pf")
                override__Message = Cut(x, "oo45Pf")

                ' The price value is read for every adjuster type, including the default one, so
                ' the shutdown and expiry fields that follow stay aligned.
                Select Case Val(Cut(x, "oo45Pf"))
                    Case Location_Price_Adjusters.Price_Is_Default
                        Call Cut(x, "oo45Pf")
                    Case Location_Price_Adjusters.Price_Is_Given_Addition
                        override__Price_Addition = Val(Cut(x, "oo45Pf"))
                    Case Location_Price_Adjusters.Price_Is_Given
                        override__NewPrice = Val(Cut(x, "oo45Pf"))
                End Select

                ' A parse failure is swallowed by the Catch, leaving the fields read so far and
                ' the reset values for the rest.
                override__Shutdown = CBool(Cut(x, "oo45Pf"))
                ' The expiry is stored in the location's own time and moved to local time: with
                ' 18:00 entered, TimeAdj -7 and Time_Zone -5, it becomes 01:00 UTC next day, then
                ' 20:00 local.
                override__Expire = CDate(Cut(x, "oo45Pf"))

                'Convert from Entered Time Zone to Universal time. So that all locations can set different expire dates.
                override__Expire = override__Expire.AddHours(-Locs.Location(Selected_Location).TimeAdj)

                'Now adjust from UNIVERSAL time to the LOCAL computer time. This will be compaired against the time zone adjusted real time. 
                override__Expire = override__Expire.AddHours(My_Settings.Time_Zone)


            End If
        Catch ex As Exception

        End Try

        ' CallStart is set only once, so selecting another area later does not restart the call
        ' timer.
        If CallStart = "" Then CallStart = Now

        ' Coverage type decides the warning: full coverage and "no cover, sub-areas OK" show
        ' nothing; "sub-areas no cover" warns and disables sub-areas; "provide tech" reminds
        ' everyone except one named dispatch center and administrators; out-of-area shows how to
        ' answer.
        SubArea_Disabled = False
        With Locs.Area(Selected_Area)
            Select Case .CoverType
                Case strucArea.CoverageTypes.Cover
                Case strucArea.CoverageTypes.Area__No_Cover_Sub_Areas_OK
                Case strucArea.CoverageTypes.Area__Sub_Areas_No_Cover
                    Call MsgBox("We do not cover " & .Area_Name & ".", MsgBoxStyle.Exclamation, Locs.Area(Selected_Area).Area_Name)
                    SubArea_Disabled = True
                Case strucArea.CoverageTypes.Area__Provide_Tech
                    If My_Settings.MeMe.Dispatch_Center = "Signal Communications" = True Or My_Settings.MeMe.JobTitle = Job_Titles.Administrator Then
                    Else
                        Call MsgBox("Make sure " & Locs.Location(Selected_Location).Loc_Name & " has a tech for " & Locs.Area(Selected_Area).Area_Name & ".", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Locs.Area(Selected_Area).Area_Name)
                    End If
                Case strucArea.CoverageTypes.Area_OOA
                    Call MsgBox("-If LannoTia then ""We do not service that area at this time.""" & vbNewLine & "-If a customer then accept call.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Locs.Area(Selected_Area).Area_Name)
            End Select
        End With

        lblTitle.Text = Locs.Location(Selected_Location).Loc_Name
        lblTitle.ForeColor = Locs.Location(Selected_Location).Color_Fore
        lblTitle.BackColor = Locs.Location(Selected_Location).Color_Back

        Try
            If lvAreas.SelectedItems.Count > 0 Then
                txtArea.Text = lvAreas.SelectedItems(0).Text
            End If

        Catch ex As Exception

        End Try

        Call Refresh__Holidays()

        Call Refresh__ZoneLimits()

        Call Setup__Techs_Menu()

        ' Users of that one dispatch center and administrators see the popup only while an
        ' override is unexpired and has a message; all other users always get it.
        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" = True Or My_Settings.MeMe.JobTitle = Job_Titles.Administrator Then
            If Now < override__Expire AndAlso override__Message <> "" Then
                Call Show__Popup("", False)
            End If
        Else
            Call Show__Popup("", False)
        End If

        Refresh__ZoneVis()

        Refresh__CommonLocation()

        p_OOA = Locs.Area(Selected_Area).OOA_Charge

        rbPaymentCredit.Visible = False
        rbPaymentCash.Visible = False
        rbPaymentCheck.Visible = False

        Call Refresh__Screen()

        Call Show__Service_Note()

        ' The result is ignored here; the call only clears a disallowed pair of checked services
        ' after the location changes.
        Call Lafayette_Check()

        ' NoClose is set at the end, after the screen has been prepared for the chosen area.
        NoClose = True

    End Sub

    Private Sub Refresh__Special_Screen()

    End Sub

    Public Sub Menu_Setup(ByVal callnum As Integer)

    End Sub

    ''' <summary>
    ''' Prepares the form for a new call: quoting is enabled, the details tab is removed, and caller
    ''' ID, tooltips and title come from the calling line.
    ''' </summary>
    Private Sub Setup__NewCall()

        cmbVehLoc.Visible = True
        txtMeetAt.Visible = False

        pQuote.Enabled = True
        buttCloseCallAsQuote.Visible = True
        cmbAdjPrice.Text = 0

        tcView.TabPages.Remove(tpDetails)

        buttClose.Visible = False

        ' The test number on the USA line, in either format, only sets the sub-area filter and
        ' returns. Caller ID, tooltips, the Calvenix's account setup and the title are all
        ' skipped.
        If Screen_Detail.Calling_Line = Phone_Lines.USA AndAlso (Screen_Detail.Calling_Number = "555-555-0100" Or Screen_Detail.Calling_Number = "5555550100") Then
            Screen_Detail.SubArea_Filter = "Knoxville"
            Refresh__SubAreas()
            Exit Sub
        End If

        txtCallID.Text = Screen_Detail.Calling_Number

        ToolTip1.SetToolTip(buttAreaLookup, "Look up the address.")
        ToolTip1.SetToolTip(buttCornerLookup, "Look up both cross streets.")
        ToolTip1.SetToolTip(buttCrossLookup, "Look up the address & cross street.")

        lblPhoneCitys.Text = ""

        Call Refresh_Lowes()

        ' Calls from any line other than USA show the line's enum name as the title, with "__"
        ' turned into ", " before "_" becomes a space; Fort_Collins__Cheyenne__Greeley gives "Fort
        ' Collins, Cheyenne, Greeley".
        If Screen_Detail.Calling_Line <> Phone_Lines.USA Then
            lblTitle.Text = "Calling From: " & Screen_Detail.Calling_Line.ToString.Replace("__", ", ").Replace("_", " ")
            lblTitle.ForeColor = Color.OrangeRed

            ' Most lines preset the location filter; two lines only change the title, and any line
            ' not listed uses its enum name with spaces as the filter.
            Select Case Screen_Detail.Calling_Line
                Case Phone_Lines.Fort_Collins__Cheyenne__Greeley
                    cmbFilter_Location.Text = "Fort Collins"
                Case Phone_Lines.Utah__Salt_Lake_City
                    cmbFilter_Location.Text = "Utah"
                Case Phone_Lines.North_Cook_County : cmbFilter_Location.Text = "Utah"
                Case Phone_Lines.Sacramento__Placer
                    cmbFilter_Location.Text = "Sacramento"
                Case Phone_Lines.St_Tammany
                    cmbFilter_Location.Text = "Sacramento"
                Case Phone_Lines.Kansas_City
                    cmbFilter_Location.Text = "Sacramento"
                Case Phone_Lines.Lannotia
                    lblTitle.Text = "Lannotia Calling"
                Case Phone_Lines.Dial
                    lblTitle.Text = "Ops Line"
                Case Else
                    cmbFilter_Location.Text = Screen_Detail.Calling_Line.ToString.Replace("_", " ")
            End Select

        End If

    End Sub

#Region " Web W/ GMaps "

    Private Sub Refresh_Lowes()
        ' Calvenix's calls lock the account and membership fields and leave only the PO open for
        ' entry.
        If sThe_CallType = "C-LOWES" Then
            cmbAccount.Items.Add("Calvenix's Phone")
            cmbAccount.SelectedText = "Calvenix's Phone"
            cmbAccount.Text = "Calvenix's Phone"
            txtMem.Text = "National"
            txtMem.Enabled = False
            cmbAccount.Enabled = False
            txtPO.ReadOnly = False : txtPO.Enabled = True

        ElseIf sThe_CallType = "C-LOWESFAX" Then
            cmbAccount.Items.Add("Calvenix's Fax")
            cmbAccount.SelectedText = "Calvenix's Fax"
            cmbAccount.Text = "Calvenix's Fax"
            cmbAccount.Enabled = False
            txtMem.Text = "National"
            txtMem.Enabled = False
            txtPO.ReadOnly = False : txtPO.Enabled = True
        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        tpBrowser.Text = "Web - Complete"
        tcView.SelectTab(tpBrowser)
    End Sub

    ''' <summary>
    ''' Opens a Google Maps search built from business, address, area and the selected area's state,
    ''' with spaces in each control's text turned into "+".
    ''' </summary>
    Private Sub buttBusinessLookup_Click(sender As Object, e As EventArgs) Handles buttBusinessLookup.Click

        Navigate_To_This("http://maps.google.com/maps?mrt=yp&q=" & txtBusiness.Text.Replace(" ", "+") & "," & txtAddress.Text.Replace(" ", "+") & "," & _
                         txtArea.Text.Replace(" ", "+") & "," & Locs.Area(Selected_Area).State_Initial)

        tcView.SelectTab(tpBrowser)

    End Sub

#End Region

    Private Sub buttCloseCallAsQuote_Click(sender As Object, e As EventArgs) Handles buttCloseCallAsQuote.Click
        tcView.SelectTab(tpSaveQuote)
    End Sub

    ''' <summary>
    ''' Adds a note to a closed call; Call_ID 0 stops it, and so does an empty note after trimming.
    ''' </summary>
    Private Sub buttAddEvent_Click(sender As Object, e As EventArgs)
        If Screen_Detail.CallInfo.Call_ID = 0 Then MessageBox.Show("This can only be used on calls that have been closed", "Add Event", MessageBoxButtons.OK) : Exit Sub

        Dim s As String = InputBox("Enter Notes", "Add Event").Trim
        If s = "" Then Exit Sub

        If MessageBox.Show("Is this correct?" & vbNewLine & vbNewLine & s & vbNewLine & vbNewLine, "Add Event", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' rSuc stays False when the service call throws, so any failure reports "Error adding
            ' event".
            Dim rSuc As Boolean = False
            Try
                rSuc = My.WebServices.Pulsar_Call_Screen_com_torbeRia_Service1.Change_Call__Add_Notes("SERVICE_KEY_PLACEHOLDER", Screen_Detail.CallInfo.Call_ID, s, My_Settings.MeMe.ID)
            Catch ex As Exception

            End Try

            If rSuc = True Then
                MessageBox.Show("Event Added", "Add Event")
            Else
                MessageBox.Show("Error adding event", "Add Event")
            End If

        End If

        ' The log is reloaded whatever answer the user gave, but not after the two early exits
        ' above.
        Call Refresh_EventLog()

    End Sub

    ' Processes when checkbox item is checked.
    Private Sub lvServices_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvServices.ItemChecked

        ' Only checks made while the list has focus are handled, so checks set in code while focus
        ' is elsewhere do not trigger service changes.
        If lvServices.Focused = False Then Exit Sub

        If Lafayette_Check() = False Then Exit Sub

        Call lvServices__Item_Check(e.Item.Text, e.Item.Checked, False)

    End Sub

    ''' <summary>
    ''' Returns False and clears every checked service when the selected location's name contains
    ''' "Lafayette" and exactly two services are checked; returns True in every other case,
    ''' including when no location is selected.
    ''' </summary>
    Private Function Lafayette_Check() As Boolean

        If Selected_Location > 0 AndAlso Locs.Location(Selected_Location).Loc_Name.Contains("Lafayette") AndAlso lvServices.CheckedItems.Count = 2 Then
            For Each livi As System.Windows.Forms.ListViewItem In lvServices.CheckedItems
                livi.Checked = False
            Next

            MessageBox.Show(Me, "You can not have 2 services checked", "Service", MessageBoxButtons.OK)
            Return False
        End If

        Return True

    End Function

End Class
