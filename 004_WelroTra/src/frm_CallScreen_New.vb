' Runs a call-intake screen that fills a call from shared sync messages, digital-job responses, a
' clipboard import and map lookups. Sync data arrives through Connection__New_Data, which keeps
' only messages for this screen's digital job or any flag update and passes them to
' Connection__New_Data__Action on the form's thread with Invoke. Map events come from the shared
' Lookup_Map and are handled only when their Source_ID equals My_ID. When Is_PAD_D is set,
' PAD_D__Controller drives the screen: it gets GPS and zone failure flags, skips close
' confirmation and prompts, and may end the screen when a response is not its own. Closing
' detaches every handler from the shared sources before the controller is shut down.
Imports System.Threading
Imports WelroTra.PRIRELOR.MM

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtExtra As TextBox
    Friend WithEvents txtCallBack As TextBox
    Friend WithEvents txtCusName As TextBox
    Friend WithEvents txtArea As TextBox
    Friend WithEvents txtPO As TextBox
    Friend WithEvents cmbModel As ComboBox
    Friend WithEvents cmbMake As ComboBox
    Friend WithEvents txtCarYear As TextBox
    Friend WithEvents lblTaxesIncluded As Label
    Friend WithEvents lblECommerce As Label
    Friend WithEvents lvTags As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents buttReactivateQuoter As Button
    Friend WithEvents pbPaymentArrived As PictureBox
    Friend WithEvents pNotifications As Panel
    Friend WithEvents pLeftSide As Panel
    Friend WithEvents pRightSide As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pClosePW As Panel
    Friend WithEvents Label62 As Label

    ''' <summary>
    ''' When True, the screen is run by PAD_D__Controller: closing needs no Other__I_Am_Closing
    ''' confirmation, the controller is shut down last, and contact and map results go to the
    ''' controller instead of waiting on the dispatcher.
    ''' </summary>
    Private Is_PAD_D As Boolean
    Dim PAD_D__Controller As WelroTra.PRIRELOR.PADD.Mgr.Screen_MGR
    ''' <summary>
    ''' Identifies this screen. Each map handler drops events whose Source_ID differs from it, and
    ''' it is sent with the acknowledgement of a Digital__Assigned message.
    ''' </summary>
    Public My_ID As Long

    Dim lsTQuoter__TP As TabPage
    Dim lsTQuoter As ucLSPricing
    ''' <summary>
    ''' Closing detaches the four quoter handlers only while this is True.
    ''' </summary>
    Dim lsTQuoter_Active As Boolean

    Private Selected_Header_Service As WelroTra.PRIRELOR.Location.Service_Header__Detail
    Public DInterface As WelroTra.PRIRELOR.Digital.NewCall_Interface
    Public Digital_Offer As Boolean
    Friend Selected_Location As WelroTra.PRIRELOR.Location.Location__Detail
    Friend Selected_Sub_Area As WelroTra.PRIRELOR.Sub_Areas.Area__Detail
    Private Auth_Adj__List As List(Of WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail)
    Private Selected_Auth_Adj As WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail
    ''' <summary>
    ''' Cleared when a Call_Flag_Update sets flag 1 on this call.
    ''' </summary>
    Private PrePay_Mode__Prompt_Activated As Boolean
    ''' <summary>
    ''' Set once a clipboard import is recognised, so later activations stop reading the clipboard.
    ''' </summary>
    Private LS_Imported As Boolean
    Public Screen_Detail As strucScreen_Detail
    Private New_Call_Info_v2 As WelroTra.PRIRELOR.Calls.Call__Detail
    ''' <summary>
    ''' Closing clears the entries from index 1 up to the upper bound, so element 0 is left as it
    ''' is.
    ''' </summary>
    Public Fax_List() As strucFaxInfo

#Region "  Forms Events  "


    Private Sub frm_CallScreen_New_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            ' Activated fires on every return to the form, so this check runs until an import
            ' succeeds. Any exception, such as the clipboard being unavailable, is swallowed.
            If Me.LS_Imported = False Then Check__LS_Import()
        Catch : End Try
    End Sub
    Private Sub frm_CallScreen_New_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Outside PAD_D mode the close is cancelled when Other__I_Am_Closing returns False. The
        ' early exit leaves every handler attached, because the screen stays open.
        If Is_PAD_D = False Then
            If Other__I_Am_Closing() = False Then
                e.Cancel = True
                Exit Sub
            End If
        End If


        ' The engine and the map outlive this form, so their handlers must be removed here.
        ' Otherwise the shared sources keep calling into a closed screen.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
        RemoveHandler Lookup_Map.GPS_Locate__Success, AddressOf Lookup_Map__GPS_Success
        RemoveHandler Lookup_Map.GPS_Locate__Failed, AddressOf Lookup_Map__GPS_Failed
        RemoveHandler Lookup_Map.GPS_Locate__Could_Not_Locate, AddressOf Lookup_Map__Could_Not_Locate
        RemoveHandler Lookup_Map.GPS_Locate__Found_But_Not_In_Zone, AddressOf GPS_Locate__Found_But_Not_In_Zone
        RemoveHandler Lookup_Map.Zone_Selected, AddressOf Lookup_Map__Zone_Selected
        RemoveHandler Lookup_Map.GPS_Locate__Success_AutoClicked, AddressOf Lookup_Map__GPS_Success_AutoClicked
        RemoveHandler Lookup_Map.Alert_PADD, AddressOf Lookup_Map__Alert_PADD
        RemoveHandler Lookup_Map.GPS_Locate__Multiple_Options, AddressOf GPS_Locate__Multiple_Options

        If Me.lsTQuoter_Active Then
            RemoveHandler lsTQuoter.Details__Updated, AddressOf ucLSPricing__Details__Updated
            RemoveHandler lsTQuoter.Veh_Year__Updated, AddressOf ucLSPricing__Veh_Year__Updated
            RemoveHandler lsTQuoter.Veh_Make__Updated, AddressOf ucLSPricing__Veh_Make__Updated
            RemoveHandler lsTQuoter.Veh_Model__Updated, AddressOf ucLSPricing__Model__Updated
        End If

        Try
            ' The Try covers a Fax_List that was never assigned, where GetUpperBound would throw.
            For I = 1 To Me.Fax_List.GetUpperBound(0)
                Me.Fax_List(I) = Nothing
            Next
        Catch : End Try


        ' Shutdown runs only after all handlers are detached, so no late event reaches the
        ' controller afterwards.
        If Is_PAD_D Then
            Me.PAD_D__Controller.Shutdown()
        End If

    End Sub
#End Region

#Region "  Connection Handlers  "
    ''' <summary>
    ''' The sync engine calls this with every message. Or (not OrElse) evaluates both ID
    ''' comparisons. Any failure, including Invoke on a form without a handle, is swallowed.
    ''' </summary>
    Private Sub Connection__New_Data(ByVal e As WelroTra.PRIRELOR.WCF_Engine.New_Data__Details)
        Try
            If e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Assigned Then
                If Not IsNothing(DInterface) = True Then
                    If DInterface.Digital__JID = e.s1 Or e.s1 = DInterface.Digital__Dispatch_ID Then
                        ' A matching assignment is acknowledged through SendData, echoing s1 and
                        ' l1, before it is handled on the form's thread.
                        WelroTra.PRIRELOR.WCF_Engine.SendData(6800, WelroTra.PRIRELOR.WCF_Engine.Sections.Active_Jobs, 0, Me.My_ID, New String() {e.s1}, New Long() {e.l1}, Nothing)
                        ' Invoke is synchronous, so the sync caller waits until
                        ' Connection__New_Data__Action finishes, including any message box or
                        ' retry loop it shows.
                        Me.Invoke(New WelroTra.PRIRELOR.WCF_Engine.Delegate__New_Data(AddressOf Connection__New_Data__Action), New Object() {e})
                    End If
                End If
            ElseIf e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Accepted Or e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Rejected Or e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Expired Or e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Cancelled Or e.header = WelroTra.PRIRELOR.Sync.Header_Types.Digital__Declined Then
                If Not IsNothing(DInterface) = True Then
                    ' For these headers the JID is compared with what Peek takes from s1 with the
                    ' "*" separator, while the dispatch ID is compared with the whole s1.
                    If DInterface.Digital__JID = Peek(e.s1, "*") Or e.s1 = DInterface.Digital__Dispatch_ID Then
                        Me.Invoke(New WelroTra.PRIRELOR.WCF_Engine.Delegate__New_Data(AddressOf Connection__New_Data__Action), New Object() {e})
                    End If
                End If


            ElseIf e.header = WelroTra.PRIRELOR.Sync.Header_Types.Call_Flag_Update Then
                ' Flag updates are forwarded for every call; the call UID is checked in
                ' Connection__New_Data__Action.
                Me.Invoke(New WelroTra.PRIRELOR.WCF_Engine.Delegate__New_Data(AddressOf Connection__New_Data__Action), New Object() {e})

            End If
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Accept_Result becomes 3 on acceptance, as opposed to 4 for rejection, expiry and
    ''' cancellation. Contacts come from one of two places: for the account named below they are
    ''' fetched into the name and callback boxes, and for other accounts they are read from the
    ''' "*"-separated data.
    ''' </summary>
    Private Sub Digital_Accept_Response(ByVal data As String)
        Dim Cut_Data As String
        Dim PO As String
        Dim Callback As String
        Dim Name_Number__Returned As Boolean

        If DInterface.Account = "Sybevia-Swoop" Then
            DInterface.Process__Stop("Accepted by Club")
            DInterface.Accept_Result = 3

            ' Each failed fetch waits one second, pumps messages, then asks Yes/No/Cancel. Only
            ' Yes tries again. In PAD_D mode one more fetch is made without asking and the loop
            ' ends whatever it returns.
            Do
                Name_Number__Returned = IDSS.Digital.Swoop.get_Job_Contacts(Me.DInterface.Selected_Digital_Account.Option1, Me.DInterface.Selected_Digital_Account.Option2, Me.DInterface.Digital__Dispatch_ID, Me.txtCusName, Me.txtCallBack, Me.DInterface.Selected_Digital_Account.is_Swoop_Test)

                If Name_Number__Returned = True Then
                    Exit Do
                Else
                    ' This runs on the UI thread through Invoke, so the sleep freezes the screen
                    ' for that second.
                    Thread.Sleep(1000)
                    My.Application.DoEvents()

                    If Is_PAD_D Then
                        IDSS.Digital.Swoop.get_Job_Contacts(Me.DInterface.Selected_Digital_Account.Option1, Me.DInterface.Selected_Digital_Account.Option2, Me.DInterface.Digital__Dispatch_ID, Me.txtCusName, Me.txtCallBack, Me.DInterface.Selected_Digital_Account.is_Swoop_Test)
                        Exit Do
                    End If
                End If
            Loop While MessageBox.Show("Failed to connect to swoop to collect the customer name and contact number, would you like to try again?", "Accepted", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes


            ' In PAD_D mode a response to a request the controller did not make ends the screen
            ' and skips the rest.
            If Is_PAD_D Then
                If Me.PAD_D__Controller.is_This_My_Request = False Then
                    PAD_D__Controller.End_This_Now("Not My Job, Someone else responded")
                    Exit Sub
                End If
            End If


        Else

            Cut_Data = data
            ' The first field Cut returns is discarded. The next two are taken as PO and callback,
            ' and an empty field keeps what the box already holds.
            Cut(Cut_Data, "*")

            PO = Cut(Cut_Data, "*")
            If String.IsNullOrEmpty(PO) = False Then Me.txtPO.Text = PO

            Callback = Cut(Cut_Data, "*")
            If String.IsNullOrEmpty(Callback) = False Then Me.txtCallBack.Text = Callback

            If Me.Digital_Offer = False Then
                ' One Replace pass halves runs of spaces but does not collapse them. For example,
                ' "Ann   Lee" with three spaces becomes "Ann  Lee" with two, and Trim then removes
                ' the outer spaces.
                Me.txtCusName.Text = Me.txtCusName.Text.Replace("  ", " ").Trim
                DInterface.Process__Stop("Accepted by Club")
                DInterface.Accept_Result = 3

                If Me.Is_PAD_D Then
                    If PAD_D__Controller.is_This_My_Request = False Then
                        PAD_D__Controller.End_This_Now("Not My Job, Someone else responded")
                        Exit Sub
                    End If
                End If

            End If
        End If


    End Sub
    ''' <summary>
    ''' Runs on the form's thread and dispatches by header. Every digital result except the
    ''' acceptance is ignored while Digital_Offer is True.
    ''' </summary>
    Private Sub Connection__New_Data__Action(ByVal e As WelroTra.PRIRELOR.WCF_Engine.New_Data__Details)
        If Me.Is_PAD_D Then
            ' In PAD_D mode each inbound message is logged to the controller with the offer state
            ' and account.
            PAD_D__Controller.add_Note("Connection__New_Data__Action", "Inbound: " & e.header.ToString + " " & Me.Digital_Offer.ToString & " " & Me.DInterface.Account)
        End If


        Select Case e.header
            Case WelroTra.PRIRELOR.Sync.Header_Types.Call_Flag_Update
                ' g(0) must match the current call's UID. s1 is parsed with sInt as the flag
                ' number, so s1 "1" sets flag 1 and clears the prepay prompt.
                If e.g(0) = Screen_Detail.New_Call_Info.Call_UID Then
                    New_Call_Info_v2.set_Flag(sInt(e.s1), 0)

                    If sInt(e.s1) = 1 Then Me.PrePay_Mode__Prompt_Activated = False


                    PrePay_Icon__Refresh()

                End If

            Case WelroTra.PRIRELOR.Sync.Header_Types.Digital__Accepted
                Digital_Accept_Response(e.s1)

            Case WelroTra.PRIRELOR.Sync.Header_Types.Digital__Rejected
                If Me.Digital_Offer = False Then
                    ' A rejection records Accept_Result 4, and in PAD_D mode ends the screen if
                    ' the request was not the controller's.
                    DInterface.Process__Stop("Rejected by Club")
                    DInterface.Accept_Result = 4

                    If Me.Is_PAD_D Then
                        If PAD_D__Controller.is_This_My_Request = False Then
                            PAD_D__Controller.End_This_Now("Not My Job, Someone else responded")
                            Exit Sub
                        End If
                    End If
                End If

            Case WelroTra.PRIRELOR.Sync.Header_Types.Digital__Expired
                If Me.Digital_Offer = False Then
                    ' An expired offer is recorded like a rejection, with Accept_Result 4.
                    DInterface.Process__Stop("Digital Expired")
                    DInterface.Accept_Result = 4

                    If Me.Is_PAD_D Then
                        If PAD_D__Controller.is_This_My_Request = False Then
                            PAD_D__Controller.End_This_Now("Not My Job, Someone else responded")
                            Exit Sub
                        End If
                    End If
                End If

            Case WelroTra.PRIRELOR.Sync.Header_Types.Digital__Cancelled
                If Me.Digital_Offer = False Then
                    DInterface.Process__Stop("Cancelled by Club")
                    DInterface.Accept_Result = 4
                    ' The cancellation is shown in a message box even in PAD_D mode, before the
                    ' controller check.
                    pMsgbox("Club cancelled this job!", MsgBoxStyle.OkOnly, "")
                    If Me.Is_PAD_D Then
                        If PAD_D__Controller.is_This_My_Request = False Then
                            PAD_D__Controller.End_This_Now("Not My Job, Someone else responded")

                        End If
                    End If
                End If
        End Select
    End Sub

#End Region


    Private Sub frm_CallScreen_New_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub


    ''' <summary>
    ''' Returns whether the quoter tab should be in use, judged by the location's LS_Quote_Used
    ''' setting. Value 1 sets the quoter up, selects its tab and returns True. Value 2 sets it up
    ''' but leaves the tab alone and returns False. Value 0 and any other value return False without
    ''' setup. For an automotive service, Selected_Location must be set.
    ''' </summary>
    Private Function lsTQuoter__Check_Vis() As Boolean
        If IsNothing(Me.Selected_Header_Service) = True Then Return False
        If Me.Selected_Header_Service.is_Automotive = False Then Return False
        If Me.Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 0 Then
            Return False
        ElseIf Me.Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 1 Then
            lsTQuoter__Setup()
            If tcView.SelectedTab.Name <> lsTQuoter__TP.Name Then
                Me.tcView.SelectedTab = lsTQuoter__TP
            End If
            Return True
        ElseIf Me.Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 2 Then
            lsTQuoter__Setup()
            Return False
        Else
            Return False
        End If
    End Function

#Region "  Cut Paste "
    Private Sub Check__LS_Import()
        ' Appending "" turns a missing clipboard text into an empty string. The import starts only
        ' when the "OY7s%" marker is present.
        Dim CClip As String = System.Windows.Forms.Clipboard.GetText & ""
        If CClip.Contains("OY7s%") = True Then
            Me.LS_Imported = True
            Dim Import As Call_Import_Info
            Import = New Call_Import_Info
            Import.DeCompile(CClip)

            ' True overwrites what is already typed with the imported text; False appends it.
            If Not Import.Additional_Info__Will_Replace Then
                Me.txtExtra.Text = (Me.txtExtra.Text & " " & Import.Additional_Info).Trim
            Else
                Me.txtExtra.Text = (Import.Additional_Info)
            End If

            Me.txtArea.Text = Import.Sub_Area
            Me.cmbMake.Text = Mgr.Check_Make(Import.Veh_Make)
            Me.cmbModel.Text = Import.Veh_Model
            Me.txtCarYear.Text = Import.Veh_Year

            ' The imported task replaces the current one, and the task boxes are updated to match.
            Me.Screen_Detail.Current_Task = Import.Task
            Other__Check_Task_Boxes(Import.Task)
            ' Overwriting the clipboard removes the marker, so no later check on this or another
            ' screen imports the same text again.
            Clipboard.SetText(" ")
            DoEvents()
            Check_Model_Selection()

            ' With no location chosen, the first sub-area whose name equals the imported one
            ' exactly selects the location. If none matches, the method returns early and the auth
            ' adjustment is not imported.
            If IsNothing(Me.Selected_Location) = True Then
                For Each SA In IDSS.Sub_Areas.Sub_Area_Mgr.SubArea_List
                    If SA.Area_Name = Import.Sub_Area Then
                        Me.Selected_Sub_Area = SA
                        Exit For
                    End If
                Next
                If IsNothing(Me.Selected_Sub_Area) = True Then Exit Sub
                Me.Selected_Location = WelroTra.PRIRELOR.Location.Locations.Get_Location(Me.Selected_Sub_Area.Loc_ID)
                Area_Selected(False)
            End If


            DoEvents()
            If String.IsNullOrEmpty(Import.Auth_Adj) = False Then
                ' Titles are compared without regard to case. The loop does not stop, so the last
                ' match wins. The match is copied into the existing Selected_Auth_Adj, which must
                ' already exist.
                For Each AA In Me.Auth_Adj__List
                    If AA.Title.ToUpper = Import.Auth_Adj.ToUpper Then
                        Me.Selected_Auth_Adj.Decompile_Call(AA.Compile_Call)
                        Me.cmbAuthAdj.Text = Me.Selected_Auth_Adj.Title

                    End If
                Next
            End If

        End If
    End Sub

#End Region




    Public Call_Required As Boolean
    Public fromAccounting As Boolean
    Private Digital_Account As String
    Private Discount__Viewing As mod_Discounts_Promotions.strucDiscount_Promotions
    Private LiveNotes As frm_CallScreen_Area

    ''' <summary>
    ''' The payment icon follows the call's flags: 1 payment applied, 2 partial or deposit applied.
    ''' </summary>
    Private Sub PrePay_Icon__Refresh()
        ' Flag 1 takes precedence, so a call with both flags shows the flag 1 image.
        If New_Call_Info_v2.hasFlag(1) Then
            pbPaymentArrived.Image = Calls.Call__Detail.get_Flag_Img("1")
            pbPaymentArrived.Visible = True
        ElseIf New_Call_Info_v2.hasFlag(2) Then
            pbPaymentArrived.Image = Calls.Call__Detail.get_Flag_Img("2")
            pbPaymentArrived.Visible = True
        Else
            pbPaymentArrived.Visible = False
        End If
    End Sub

#Region "  Lookup Map  "
    ' The map window is shared by every open call screen; each handler only acts on lookups this
    ' screen started (Web_Lookup passes My_ID as the Source_ID).

    ''' <summary>
    ''' The dispatcher confirmed the pin: its coordinates become the call's GPS.
    ''' </summary>
    Private Sub Lookup_Map__GPS_Success(point As PRIRELOR.Mapping.PointD, Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        Mapped_GPS__Lat = point.Lat
        Mapped_GPS__Lon = point.Lon
        Other__Grab_GPS_Loc()
        Refresh_Requirement_List()
    End Sub

    ''' <summary>
    ''' Every pin is remembered; PAD_D, with nobody to confirm it, takes it as the call's GPS.
    ''' </summary>
    Private Sub Lookup_Map__GPS_Success_AutoClicked(point As PRIRELOR.Mapping.PointD, Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        Mapped_GPS__Lat = point.Lat
        Mapped_GPS__Lon = point.Lon
        If Is_PAD_D Then
            ' An automatic pin counts as a GPS success for the controller.
            PAD_D__Controller.GPS_Failed = False
            Other__Grab_GPS_Loc()
        End If
    End Sub

    Private Sub Lookup_Map__GPS_Failed(Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        ' Only PAD_D mode tracks the failure; the interactive screen ignores it.
        If Is_PAD_D Then PAD_D__Controller.GPS_Failed = True
    End Sub

    Private Sub Lookup_Map__Could_Not_Locate(Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        If Is_PAD_D Then
            ' A failed lookup marks both GPS and zone as failed for the controller.
            PAD_D__Controller.GPS_Failed = True
            PAD_D__Controller.Zone_Failed = True
        End If
    End Sub

    ''' <summary>
    ''' The address is on the map but in none of the location's zones: the zone has to be picked.
    ''' </summary>
    Private Sub GPS_Locate__Found_But_Not_In_Zone(Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        If Is_PAD_D Then PAD_D__Controller.Zone_Failed = True
        ' The old zone is cleared. The combo is marked yellow with "*Select*" only when it is
        ' visible.
        Selected_Zone = Nothing
        If cmbZone.Visible Then
            cmbZone.Text = "*Select*"
            cmbZone.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub Lookup_Map__Zone_Selected(z As PRIRELOR.Mapping.Zone__Detail, Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        Selected_Zone = z
        ' White removes the highlight set when no zone matched.
        cmbZone.BackColor = Color.White
        cmbZone.Text = z.Zone_Name
        If Is_PAD_D Then
            PAD_D__Controller.Zone_Failed = False
            ' A zone marked No_Coverage makes the controller update its need to decline the job.
            If z.No_Coverage Then PAD_D__Controller.Update__Needs_to_Decline(z)
        End If
        Refresh__Screen()
    End Sub

    ''' <summary>
    ''' The address matched several places; the dispatcher picks one on the map.
    ''' </summary>
    Private Sub GPS_Locate__Multiple_Options(Source_ID As Long)
        If Source_ID <> My_ID Then Exit Sub
        If Is_PAD_D Then
            ' With nobody to choose among the options, PAD_D counts the lookup as failed.
            PAD_D__Controller.GPS_Failed = True
        Else
            Lookup_Map.BringToFront()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The in-screen browser of the Web tab (WebBrowser1), used for the address and reverse phone
    ''' lookups when the map is not windowed.
    ''' </summary>
    Private ReadOnly Property cBrowser As Browser_Tab
        Get
            ' Each read builds a new wrapper around the same WebBrowser. The wrapper holds only
            ' that reference, so creating it on every call keeps no extra state.
            Return New Browser_Tab(WebBrowser1)
        End Get
    End Property
    Private Class Browser_Tab
        Private ReadOnly wb As WebBrowser
        Public Sub New(w As WebBrowser)
            wb = w
        End Sub
        Public Function IsBrowserInitialized() As Boolean
            ' True only while the control exists and is not disposed.
            Return Not IsNothing(wb) AndAlso Not wb.IsDisposed
        End Function
        Public Sub Load(url As String)
            ' Load makes the browser visible and navigates without the initialisation check that
            ' Refresh makes.
            wb.Visible = True
            wb.Navigate(url)
        End Sub
        Public Sub Refresh()
            If IsBrowserInitialized() Then wb.Refresh()
        End Sub
    End Class
End Class
