' Fills the call-entry form's zone, holiday, clock and area data from the selected location, and
' lets the operator pick or filter sub-areas, schedule a call and load faxes. Selected_Location is
' the shared state that most of it reads: the zone list, the holiday arrays, the clocks and the
' popup board text all come from it, and the area list double-click handlers set it. Zone and
' holiday data arrive as delimited strings that CutIt consumes field by field into arrays indexed
' from 1. Scheduling builds the call from Other__Get_Screen and sends it to whichever web service
' IP_Active_Now names. Faxes load on a worker thread that hands back to the UI thread when it
' finishes.
Imports System.Drawing.Imaging
Imports System.Reflection
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Sub_Areas.Sub_Area_Mgr
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Accountsx.Account_Mgr
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Location.Locations
Imports WelroTra.PRIRELOR.Sub_Areas
Imports WelroTra.PRIRELOR.Loggingx

Partial Public Class frm_CallScreen_New
    Inherits Form

    ''' <summary>
    ''' Set to True just before the form disposes itself after a call is scheduled.
    ''' </summary>
    Public Let_This_Close As Boolean
    ''' <summary>
    ''' Placed ahead of both board texts and shown in a prompt, but only while UTC now is earlier
    ''' than override__Expire.
    ''' </summary>
    Private override__Message As String
    ''' <summary>
    ''' dStart, dEnd and cExtra are parallel arrays filled by Refresh__Holidays, one holiday per
    ''' index starting at 1.
    ''' </summary>
    Private dStart() As Date
    Private dEnd() As Date
    Private cExtra() As Double

    ''' <summary>
    ''' Carries the requested fax length from fax__Fax_Pull to the worker thread, which takes no
    ''' arguments.
    ''' </summary>
    Private Fax_Langth As Integer

    Friend WithEvents dtpSch As DateTimePicker

    Private Sub BRAVEBEX_Account_Check()
        ' Returns at once unless the dispatch center setting equals this one name.
        If My_Settings.MeMe.Dispatch_Center <> "Example Dispatch Center" Then Exit Sub

        Dim i As Integer

        ' After the loop, i is at most the upper bound only when a match caused Exit For; with no
        ' match, i ends one past it.
        For i = 0 To BRAVEBEX_Accounts.GetUpperBound(0)
            If (BRAVEBEX_Accounts(i) = cmbAccount.Text) Then
                Exit For
            End If
        Next i

        If (i <= BRAVEBEX_Accounts.GetUpperBound(0)) Then
            If mPrompt(BRAVEBEX_Accounts(i) & " is a BRAVEBEX Account, Move to BRAVEBEX?",
                       BRAVEBEX_Accounts(i), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                Dim ExpRef As String
                ExpRef = "" & txtCusName.Text.Trim & "hg95ks" & cmbAccount.Text & "hg95ks" & txtAddress.Text & "hg95ks"
            End If
        End If
    End Sub

    Private Sub Refresh__ZoneVis()

        ' The zone picker shows only when the location requires zones and the upper-cased login
        ' name contains none of TOW, KING or PDS; for example, "kingpin" hides it.
        If Selected_Location.Req_Zones = True Then
            If My_Settings.MeMe.Login_Name.ToUpper.IndexOf("TOW") > -1 Or
               My_Settings.MeMe.Login_Name.ToUpper.IndexOf("KING") > -1 _
            Or My_Settings.MeMe.Login_Name.ToUpper.IndexOf("PDS") > -1 Then

                Me.cmbZone.Visible = False
                Me.lblZone.Visible = False
            Else
                Me.cmbZone.Visible = True
                Me.lblZone.Visible = True
            End If
        Else
            Me.cmbZone.Visible = False
            Me.lblZone.Visible = False
        End If
    End Sub
    Private Sub Refresh__Popup_Get_LiveText(ByRef sRegText As String, ByRef sLSText As String)

        ' Returns with both ByRef strings unchanged when no location is selected.
        If IsNothing(Selected_Location) Then Exit Sub

        ' Only sRegText is cleared, so sLSText keeps the caller's value when no board detail is
        ' returned.
        sRegText = ""


        Dim BB As IDSS.BB.BB__Detail = IDSS.BB.Get_BB(Selected_Location.Loc_ID)

        If Not IsNothing(BB) Then
            sRegText = BB.RS__Board
            sLSText = BB.LS__Board
        End If


        ' Any error while the override is checked or shown is ignored, and the board text stays as
        ' it is.
        Try
            If Now.ToUniversalTime < override__Expire _
                AndAlso Not override__Message = "" Then

                sRegText = override__Message & vbCrLf & vbCrLf & sRegText
                sLSText = override__Message & vbCrLf & vbCrLf & sLSText
                mPrompt(override__Message, "Override Message", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            End If
        Catch
        End Try
    End Sub

    Private Sub Refresh__ZoneLimits()

        ' Returns when there is no location, or when there is neither a Zone_Details string nor a
        ' map to read zones from.
        If IsNothing(Selected_Location) OrElse
            (Selected_Location.Zone_Details = "" And IsNothing(Selected_Map)) _
        Then Exit Sub

        If Selected_Location.Req_Zones = False Then Exit Sub

        ' The two fixed entries always come first, so parsed zone names begin at the third combo
        ' item.
        Me.cmbZone.Items.Clear()
        Me.cmbZone.Items.Add("*Select*")
        Me.cmbZone.Items.Add("Not Zone-Able")

        If IsNothing(Selected_Map) Then
            Dim cZone As String
            Dim iCount As Integer

            iCount = 0
            cZone = Selected_Location.Zone_Details
            ' Each CutIt call takes the next field off the front of cZone, and the loop ends once
            ' the string is used up. Each zone uses 14 fields: name, three N/other flags, minutes,
            ' price, message, the two time ranges (start before "-", end before "*"), the pick
            ' flag, and three fields that are read and dropped. For example,
            ' "North*N*Y*N*15*25*Hi*08-17*09-18*N*a*b*c*" fills one zone, North, with NoAccounts
            ' True, NoCore False, 15 added minutes and a price of 25.
            Do Until cZone = ""

                iCount += 1
                ' Active_Zones is indexed from 1, so element 0 is never filled here, and the array
                ' ends up sized to this location's zone count.
                ReDim Preserve Active_Zones(iCount)

                With Active_Zones(iCount)
                    Try
                        .Name = CutIt(cZone, "*")
                        .NoAccounts = IIf(CutIt(cZone, "*") = "N", True, False)
                        .NoCore = IIf(CutIt(cZone, "*") = "N", True, False)
                        .NoLocksmith = IIf(CutIt(cZone, "*") = "N", True, False)
                        .Add_Mins = CInt(Val(CutIt(cZone, "*")))
                        .Add_Price = Val(CutIt(cZone, "*"))
                        .Message = CutIt(cZone, "*")
                        .NoCore_Start = CutIt(cZone, "-")
                        .NoCore_End = CutIt(cZone, "*")
                        .NoLS_Start = CutIt(cZone, "-")
                        .NoLS_End = CutIt(cZone, "*")
                        .NoPick = IIf(CutIt(cZone, "*") = "N", True, False)
                        CutIt(cZone, "*")
                        CutIt(cZone, "*")
                        CutIt(cZone, "*")

                        cmbZone.Items.Add(.Name)
                    Catch ex As Exception
                        Logger.Record(ex, "Refresh_ZoneLimits:Add", FILE_TAG, True)
                    End Try
                End With
            Loop

            ' A single parsed zone is preselected; with none or several, the operator must choose
            ' from "*Select*".
            If iCount = 1 Then
                Me.cmbZone.Text = Active_Zones(1).Name
            Else
                Me.cmbZone.Text = "*Select*"
            End If
        Else
            For Each Zn As Zone__Detail In Selected_Map.Zones
                cmbZone.Items.Add(Zn.Zone_Name)
            Next

            ' Zones from a map are preselected only when there is exactly one; otherwise the combo
            ' text is left as it was.
            If Selected_Map.Zones.Count = 1 Then
                cmbZone.Text = Selected_Map.Zones(0).Zone_Name
            End If
        End If
    End Sub
    Private Sub Refresh__Holidays()
        ' Holiday_Extra holds start*end*extra triples, each read into the same index of dStart,
        ' dEnd and cExtra.
        Dim cExtraList As String = Selected_Location.Holiday_Extra
        ' The count is a Byte, so a list with more than 255 triples would overflow on the next
        ' increment.
        Dim bListCount As Byte

        bListCount = 0
        Do Until cExtraList = ""
            bListCount += 1
            ReDim Preserve cExtra(bListCount)
            ReDim Preserve dStart(bListCount)
            ReDim Preserve dEnd(bListCount)

            dStart(bListCount) = sDate(CutIt(cExtraList, "*"))
            dEnd(bListCount) = sDate(CutIt(cExtraList, "*"))
            cExtra(bListCount) = Val(CutIt(cExtraList, "*"))
        Loop
    End Sub

    Private Sub Refresh__Clocks()
        ' The location clock is only updated when a location is selected; otherwise lblLocTime
        ' keeps its last value.
        Me.lblOurTime.Text = ""

        If Not IsNothing(Selected_Location) Then
            Me.lblLocTime.Text = Selected_Location.Get_Local_Now(False).ToShortTimeString

        End If
    End Sub

    ''' <summary>
    ''' True as soon as any selected service is automotive; False when none are selected.
    ''' </summary>
    Public Function is_Selected_Task_Automotive() As Boolean
        For Each serv As Service_Header__Detail In Selected_Services
            If serv.is_Automotive = True Then
                Return True
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Puts an asterisk before and after every short title: "Tow" and "Lock" give "*Tow*Lock*", and
    ''' no services give "*".
    ''' </summary>
    Public Function get_Selected_Task_ID() As String
        get_Selected_Task_ID = "*"

        For Each serv As Service_Header__Detail In Selected_Services
            get_Selected_Task_ID &= serv.Short_Title & "*"
        Next

    End Function

    Private Sub lvAreas_DoubleClick(sender As Object, e As EventArgs) Handles lvAreas.DoubleClick

        ' Acts only while the sub-areas tab is showing and a row is selected.
        If Not tcView.SelectedTab.Name = tpSubAreas.Name Then Exit Sub
        If Me.lvAreas.SelectedItems.Count = 0 Then Exit Sub

        Refresh__AddEnable()

        ' Column 5 holds the sub-area ID; 0 means the row must be matched by location name in
        ' column 1 and by sub-area title in the row text.
        Dim nID As Long = sLong(Me.lvAreas.SelectedItems(0).SubItems(5).Text)

        If nID = 0 Then
            Me.Selected_Location = Nothing
            For Each l In Locations.Loc_List
                If l.Loc_Name = Me.lvAreas.SelectedItems(0).SubItems(1).Text Then
                    Me.Selected_Location = l
                    Exit For
                End If
            Next
            If IsNothing(Selected_Location) Then Exit Sub
            Selected_Sub_Area = Nothing
            If Not Select_Sub_Area__From_Loc__By_Title(Me.lvAreas.SelectedItems(0).Text) Then Exit Sub
            If IsNothing(Selected_Sub_Area) Then Exit Sub
        Else
            ' With an ID, the sub-area is fetched directly and its Loc_ID gives the location; a
            ' failed lookup at either step ends the handler with no area selected.
            Selected_Sub_Area = Sub_Area_Mgr.Get_SubArea(nID)
            If Not IsNothing(Selected_Sub_Area) Then
                Me.Selected_Location = Locations.Get_Location(Selected_Sub_Area.Loc_ID)
                If IsNothing(Selected_Location) Then Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' Reached only when both a location and a sub-area are set.
        Call Area_Selected(False)

    End Sub

    Private Sub lvAreas_MouseDown(sender As Object, e As MouseEventArgs) Handles lvAreas.MouseDown
        If e.Button = MouseButtons.Right Then
            Call lvSubAreas_Menu()
        End If
    End Sub

    Private Sub lvSubAreas_Menu()
        Dim g As New ContextMenu()

        'ALPHA FILTER
        Dim mFS As New MenuItem("Filter by Alpha")

        ' All 26 letters and "Clear" share one handler, which reads the clicked item's text.
        mFS.MenuItems.Add("Clear", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("A", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("B", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("C", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("D", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("E", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("F", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("G", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("H", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("I", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("J", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("K", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("L", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("M", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("N", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("O", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("P", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("Q", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("R", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("S", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("T", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("U", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("V", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("W", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("X", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("Y", AddressOf lvSubAreas_Menu_AlphaFilter)
        mFS.MenuItems.Add("Z", AddressOf lvSubAreas_Menu_AlphaFilter)

        g.MenuItems.Add(mFS)

        Dim mFL As New MenuItem("Filter by Location")


        mFL.MenuItems.Add("Clear", AddressOf lvSubAreas_Menu_LocFilter)

        ' Locations are listed from index 1, so element 0 of Locs.Location is not offered.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            mFL.MenuItems.Add(Locs.Location(i).Loc_Name, AddressOf lvSubAreas_Menu_LocFilter)
        Next

        g.MenuItems.Add(mFL)

        ' The new menu is attached before the old one is disposed, so each right-click does not
        ' leave the previous menu undisposed.
        Dim Old_Menu As ContextMenu = Me.lvAreas.ContextMenu
        Me.lvAreas.ContextMenu = g
        If Old_Menu IsNot Nothing Then Old_Menu.Dispose()



    End Sub

    Private Sub lvSubAreas_Menu_AlphaFilter(ByVal sender As Object, ByVal e As EventArgs)

        Dim mLI As MenuItem = CType(sender, MenuItem)
        ' The letter and location filters write the same SubArea_Filter, so picking one replaces
        ' the other; letters are stored upper-cased and location names as shown.
        If mLI.Text = "Clear" Then
            Me.Screen_Detail.SubArea_Filter = ""
        Else
            Me.Screen_Detail.SubArea_Filter = mLI.Text.ToUpper
        End If


        Refresh__SubAreas()
    End Sub
    Private Sub lvSubAreas_Menu_LocFilter(ByVal sender As Object, ByVal e As EventArgs)

        Dim mLI As MenuItem = CType(sender, MenuItem)
        If mLI.Text = "Clear" Then
            Me.Screen_Detail.SubArea_Filter = ""
        Else
            Me.Screen_Detail.SubArea_Filter = mLI.Text
        End If


        Refresh__SubAreas()
    End Sub

    Private Sub menu_Schedule_Call(ByVal sender As Object, ByVal e As EventArgs)
        ' Only Yes goes on; No and Cancel both leave the call as it is.
        If mPrompt("Are you sure you want to schedule this call?" _
                   , "Schedule Call" _
                   , MessageBoxButtons.YesNoCancel _
                   , MessageBoxIcon.Question _
                   , MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

            Try
                ' The checks run in order: form requirements, server lock,
                ' Other__Check_Before_Add, then a selected location. Any failure ends the method
                ' with nothing sent.
                If Not Check_Requirements() Then
                    Exit Sub
                End If

                Me.buttResubmit.Visible = False

                If Server_ShuttingDown Then
                    pMsgbox("This call will not be sent to the server because the server has been LOCKED.  Possibly because the server has been rebooted, " _
                    & "exiting and logging back in will allow you to add calls in again." _
                    & vbCrLf & vbCrLf & vbCrLf _
                    & "NOTE: Exiting the program will lose this calls information." _
                    , MsgBoxStyle.Critical _
                    , "Server LOCKED")

                    Exit Sub
                End If

                If Other__Check_Before_Add() = False Then Exit Sub
                If IsNothing(Me.Selected_Location) Then Exit Sub

                Screen_Detail.New_Call_Info = Other__Get_Screen()

                ' A negative Dispatched_By_Length is stored as 0.
                If Screen_Detail.New_Call_Info.Dispatched_By_Length < 0 Then
                    Screen_Detail.New_Call_Info.Dispatched_By_Length = 0
                End If

                If Screen_Detail.New_Call_Info.Task = "" Then
                    pMsgbox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
                    Exit Sub
                End If


                ' The key location is added only when the notes do not already hold K/Interior or
                ' K/Trunk.
                If Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Interior") = -1 And
                    Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Trunk") = -1 Then

                    If Not lblKeyLocation.Text = "" Then
                        Screen_Detail.New_Call_Info.Extra_Notes &= " K/" & lblKeyLocation.Text
                    End If
                End If

                ' Billing notes need both an RCName and a selected account. COD wins over the
                ' other two flags, and going rate and send price add the same quoted-price note.
                If Not Screen_Detail.New_Call_Info.RCName = "" Then
                    If Not IsNothing(Selected_Account) Then
                        If Selected_Account.COD = True Then
                            Screen_Detail.New_Call_Info.Extra_Notes &= " /Must collect payment from customer, Customer is on COD "
                        ElseIf Selected_Account.Charge_Going_Rate = True Then
                            Screen_Detail.New_Call_Info.Extra_Notes &= " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted
                        ElseIf Selected_Account.Send_Price = True Then
                            Screen_Detail.New_Call_Info.Extra_Notes &= " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted
                        End If
                    End If
                End If


                If Not IsNothing(Selected_SVP) Then Screen_Detail.New_Call_Info.Extra_Notes &= " /SVP+" & Selected_SVP.Amt & " "

                If Me.cb411.Checked = True Then
                    Screen_Detail.New_Call_Info.Extra_Notes &= " /411:Call"
                End If

                If Me.cmbZone.Visible = True _
                    And Not Me.cmbZone.Text = "" _
                    And Not Me.cmbZone.Text = "*Select*" Then
                    Screen_Detail.New_Call_Info.Extra_Notes &= " Zone: " & Me.cmbZone.Text
                End If

                ' Notes are appended to Extra_Notes in a fixed order (key, billing, SVP, 411,
                ' zone) before the call is compiled to text and passed through Fit_For_SQL.
                Dim CallText As String = Fit_For_SQL(CallInfo_Compile__v1(Screen_Detail.New_Call_Info))

                Dim b As Boolean = False

                ' An IP_Active_Now value other than these three leaves b False, which shows the
                ' connection prompt.
                Select Case IP_Active_Now
                    Case eIP_Active_Now.Primary
                        b = My.WebServices.WelroTra_alsaVan_p_Service1.pulsar_LS_Scheduled_New(Selected_Location.ID_Num, "<service-key>", CallText, Me.dtpSch.Value)
                    Case eIP_Active_Now.Backup
                        b = My.WebServices.WelroTra_alsaVan_b_Service1.pulsar_LS_Scheduled_New(Selected_Location.ID_Num, "<service-key>", CallText, Me.dtpSch.Value)
                    Case eIP_Active_Now.Tertiary
                        b = My.WebServices.WelroTra_alsaVan_t_Service1.pulsar_LS_Scheduled_New(Selected_Location.ID_Num, "<service-key>", CallText, Me.dtpSch.Value)
                End Select

                ' On success the form is marked closable and disposed; on failure it stays open
                ' with its data so the operator can retry.
                If b = True Then
                    Let_This_Close = True
                    MyBase.Dispose()
                Else
                    mPrompt("Pulsar could not submit the call because of your internet connection.  Please try again.", "Add Call", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If

            Catch ex As Exception
                ' Errors are reported and not rethrown, so the form stays open.
                Local_Report_Error(ex, "Call Screen", "Schedule Call", False)
            End Try

        End If
    End Sub


    Private Sub lvCommonLocList_DoubleClick(sender As Object, e As EventArgs) Handles lvCommonLocList.DoubleClick
        If Me.lvCommonLocList.SelectedItems.Count = 0 Then Exit Sub

        ' Column 3 holds the index into Acc.Accounts.
        Dim acct As strucAccounts = Acc.Accounts(Val(lvCommonLocList.SelectedItems(0).SubItems(3).Text))
        Dim bArea_Found As Boolean = False

        ' The account's callback number fills the field only when it is empty, but a non-empty
        ' account address always replaces the typed one.
        If Not acct.Business_CB = "" _
            And Me.txtCallBack.Text.Trim = "" Then

            Me.txtCallBack.Text = acct.Business_CB
        End If

        If Not acct.Address = "" Then Me.txtAddress.Text = acct.Address

        If Not acct.Area = "" Then


            ' The first location whose name matches ends the search through Area_Over, even if
            ' none of its sub-areas has the account's area name.
            For Each l In Locations.Loc_List
                If l.Loc_Name = acct.Location Then
                    For Each a In Sub_Area_Mgr.Build_List(l.Loc_ID)
                        If a.Area_Name = acct.Area Then
                            Me.Selected_Sub_Area = a
                            Me.Selected_Location = l
                            bArea_Found = True

                            txtArea.Text = acct.Area
                            txtBusiness.Text = acct.Business
                            Refresh__CommonLocation()
                            Refresh__Screen()
                            GoTo Area_Over
                        End If
                    Next
                    GoTo Area_Over
                End If
            Next
        End If

Area_Over:

        ' The cross street is split at the first "&": "Main St & 5th Ave" gives "Main St" and "5th
        ' Ave"; with no "&", the whole text goes to the first field and the second is cleared.
        If Not acct.Cross_Street = "" Then
            If acct.Cross_Street.IndexOf("&") > -1 Then
                Me.txtCross1.Text = acct.Cross_Street.Substring(0, acct.Cross_Street.IndexOf("&")).Trim
                Me.txtCross2.Text = acct.Cross_Street.Substring(acct.Cross_Street.IndexOf("&") + 1).Trim
            Else
                Me.txtCross1.Text = acct.Cross_Street
                Me.txtCross2.Text = ""
            End If
        End If
        ' When no area matched above, the location comes from the Loc_ID__OLD lookup, which may be
        ' Nothing.
        If Not bArea_Found Then Me.Selected_Location = Locations.Get_Location(acct.Loc_ID__OLD)


        If Not IsNothing(Me.Selected_Location) Then
            ' Area_Selected runs only when a sub-area with the account's area title is found under
            ' the selected location.
            If Select_Sub_Area__From_Loc__By_Title(acct.Area) Then
                acct = Nothing
                Area_Selected(False)
            End If
        End If

    End Sub

    Private Sub fax__Fax_Pull(Optional iLength As Integer = 30)
        ' The worker thread reads the length from this field, so it must be set before the thread
        ' starts.
        Fax_Langth = iLength


        Me.lvFaxes.Items.Clear()
        ' Stays disabled until fax__Fax_Pull__Finished runs on the UI thread.
        Me.buttFax_Refresh.Enabled = False

        Dim m_thread As New System.Threading.Thread(AddressOf fax__Fax_Pull__Thread)
        m_thread.Start()
    End Sub
    Private Sub fax__Fax_Pull__Thread()

        Dim iMin As Integer = Fax_Langth
        Dim sAcc As String = ""
        Dim it As Integer
        For it = 1 To Locs.Location.GetUpperBound(0) - 1
            sAcc &= "(Loc_ID = " & Locs.Location(it).ID_Num & ") OR "
        Next
        sAcc &= "(Loc_ID = " & Locs.Location(it).ID_Num & ")"


        ' A length of 0 skips the fetch; fax__Fax_Pull__Finished still runs, to refill the list
        ' and turn the refresh button back on.
        If Not iMin = 0 Then
            ' The length is capped at 1000 minutes, moved by the time-zone offset in minutes, then
            ' negated: 30 with Time_Zone 2 becomes 30 + 120 = 150, sent as -150.
            If iMin > 1000 Then iMin = 1000
            iMin += (My_Settings.Time_Zone * 60)
            iMin *= -1

            Try
                Dim Fax As Dormetix.strucFax() = My.WebServices.WelroTra_Dormetix_Service1.Grab_Faxes__Length("555", Now, Now, iMin)

                ' Fax_List is sized to match the result, and only indexes from 1 are copied, so
                ' element 0 stays at its default.
                ReDim Fax_List(Fax.GetUpperBound(0))

                For i As Integer = 1 To Fax.GetUpperBound(0)
                    With Fax_List(i)
                        .Fax_Img = ConvertByteArrayToImage(Fax(i).bPic)
                        .Arrived = Fax(i).Arrived

                        ' Arrival times are moved by the same Time_Zone hours used for the length.
                        .Arrived = .Arrived.AddHours(My_Settings.Time_Zone)

                        .Auto_ID = Fax(i).Auto_ID
                        .Cus_Name = Fax(i).Account_Name
                        .Confirmed_PO = Fax(i).Confirmed_ID
                    End With
                Next

            Catch
                ' Any failure in the fetch or copy gives this message, raised from the worker
                ' thread.
                pMsgbox("You do not have access to faxes.", MsgBoxStyle.OkOnly, "NO Access")
            End Try
        End If

        Try
            ' Invoke moves the finish step onto the UI thread; an error from Invoke, such as when
            ' the form has already been disposed, is ignored.
            Me.Invoke(New MethodInvoker(AddressOf fax__Fax_Pull__Finished))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCallID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallID.Leave

        Try
            ' When focus leaves the call ID box and the clipboard holds that same ID, the
            ' clipboard is replaced with a reminder, so pasting elsewhere does not paste the ID.
            ' Clipboard errors are ignored.
            Dim sClip As String = Windows.Forms.Clipboard.GetText

            If sClip = txtCallID.Text Then
                Windows.Forms.Clipboard.SetText("Ask for the number!")
            End If
        Catch
        End Try

    End Sub
End Class
