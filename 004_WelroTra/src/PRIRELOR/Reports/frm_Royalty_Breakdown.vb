' Builds a royalty breakdown grid for the selected locations and date range by sending up to three
' report requests and filling the grid once every reply has come back. The pull button groups
' matching accounts' names by type and sends one request per group, tagging each with "1", "2" or
' "3" as its last parameter and counting the requests in Pulls. Replies arrive through the shared
' Req.Response event, are filtered by this form's page ID, marshalled to the UI thread, and
' decoded into one of four breakdown objects according to that tag. When the outstanding count
' reaches zero, Refresh_Report lays out a fixed set of rows read from all four breakdowns and
' re-enables the button. The load handler must define the grid columns and subscribe before any
' pull, and the closing handler unsubscribes.
Imports WelroTra.PRIRELOR.Master_Account.Royalties
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Loggingx
Imports WCF_Engine
Imports Janus.Windows.GridEX

Namespace PRIRELOR.Reports
Public Class frm_Royalty_Breakdown
    Private Const FILE_TAG As String = "frm_Royalty_Breakdown"
    ''' <summary>
    ''' Sent with every request and compared against each reply's Page_ID, so replies meant for
    ''' other forms listening on the same response event are ignored here.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()

    Public dFrom As Date
    Public dTo As Date

    ''' <summary>
    ''' Number of royalty requests still awaiting a reply. The pull handler sets it, each reply
    ''' decrements it, and the grid is rebuilt only when it returns to zero.
    ''' </summary>
    Private Pulls As Integer

    'setup for core
    Private Core_Breakdown As New Royalty_Breakdown__Detail
    ''' <summary>
    ''' Both Road Club breakdowns are decoded from the same reply (tag 2), so they are always
    ''' replaced together.
    ''' </summary>
    Private RoadClub_L25_Breakdown As New Royalty_Breakdown__Detail
    Private RoadClub_G25_Breakdown As New Royalty_Breakdown__Detail
    Private National_Breakdown As New Royalty_Breakdown__Detail

    ''' <summary>
    ''' Ignores its argument and calls Show_Report, whose body is empty; the grid is filled only
    ''' through the pull button.
    ''' </summary>
    Public Sub Setup_View(ByVal sData As String)
        Show_Report()
    End Sub
    Private Sub Show_Report()
    End Sub

    Public Sub Setup_RB_View(ByVal s As String)
        ' Only the width is set; the string argument is not read.
        Me.Width = 985
    End Sub

    Private Sub frm_Report__Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report
        'opening or beginning setup here

        gx.RootTable = New GridEXTable()
        ' These column keys are the exact names Refresh_Report writes to, so renaming one here
        ' without changing it there makes those cell lookups fail. The four sales columns share
        ' the caption Sales and are told apart only by the count column beside them.
        gx.RootTable.Columns.Add("Type")
        gx.RootTable.Columns.Add("Core Count")
        gx.RootTable.Columns.Add("Core Collected").Caption = "Sales"
        gx.RootTable.Columns.Add("RC L25 Count").Caption = "RC 25L Count"
        gx.RootTable.Columns.Add("RC L25 Collected").Caption = "Sales"
        gx.RootTable.Columns.Add("RC G25 Count").Caption = "RC G25 Count"
        gx.RootTable.Columns.Add("RC G25 Collected").Caption = "Sales"
        gx.RootTable.Columns.Add("Nat'l Count")
        gx.RootTable.Columns.Add("Nat'l Collected").Caption = "Sales"

        ' Every reply from the shared response event reaches Connection__Response, and the
        ' matching RemoveHandler in FormClosing stops replies reaching this form after it closes.
        AddHandler Req.Response, AddressOf Connection__Response
        rf.Setup(Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0)


    End Sub


    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        ' The event is raised for all listeners, so any reply without this form's page ID is
        ' dropped.
        If r.Page_ID = my_page_id Then
            Try
                ' Handling is marshalled to the UI thread with Invoke before the grid or counters
                ' are touched. Any exception is swallowed, so a reply lost here is never counted
                ' down.
                Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        Select Case r.Header
            Case RLoader_Comm_Headers.Pull_Royalty_Report
                ' Decremented before decoding, so each reply counts once whatever its tag.
                ' Example: a pull with Road Club but no National accounts sets Pulls to 2; the
                ' first reply leaves 1, and the second leaves 0 and triggers the refresh.
                Pulls -= 1
                ' The integer in the fifth entry of r.s picks the breakdown to fill: 1 for core, 2
                ' for both Road Club breakdowns, 3 for National. The pull handler sends these same
                ' values as the fifth request parameter. Any other value decodes nothing but still
                ' counts down.
                Select Case mod_General.sInt(r.s(4))
                    Case 1
                        Core_Breakdown = New IDSS.Master_Account.Royalties.Royalty_Breakdown__Detail
                        ' A fresh object is built before decoding, so nothing from an earlier pull
                        ' carries over into this column.
                        Core_Breakdown.Decompile(r.Results.ToString)

                    Case 2
                        ' The same result text is decoded into both Road Club objects, so the L25
                        ' and G25 columns both come from this one reply.
                        Dim s = r.Results
                        RoadClub_L25_Breakdown = New Royalty_Breakdown__Detail
                        RoadClub_L25_Breakdown.Decompile(s)
                        RoadClub_G25_Breakdown = New Royalty_Breakdown__Detail
                        RoadClub_G25_Breakdown.Decompile(s)

                    Case 3
                        National_Breakdown = New IDSS.Master_Account.Royalties.Royalty_Breakdown__Detail
                        National_Breakdown.Decompile(r.Results.ToString)

                End Select
                ' Only the last outstanding reply redraws the grid; earlier replies just store
                ' their breakdown.
                If Pulls = 0 Then
                    Refresh_Report()
                End If

        End Select

    End Sub


    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' When no location is checked, nothing is sent and the button stays enabled.
        If Not rf.is_Loc_Checked Then Exit Sub
        buttPullReport.Enabled = False
        ' The original caption is kept only for the failure path; a successful pull ends with
        ' Refresh_Report setting its own caption.
        Dim sButtonText As String = buttPullReport.Text
        DirectCast(sender, Button).Text = "Please Wait.."
        ' Repaints the button and pumps messages so the wait text shows before the account loop
        ' and the sends run on the UI thread.
        buttPullReport.Refresh() : DoEvents()

        'For pull total
        Core_Breakdown = New Royalty_Breakdown__Detail
        ' All four breakdowns are reset, so a column whose request is not sent shows an empty
        ' object rather than the previous pull's figures.
        RoadClub_L25_Breakdown = New Royalty_Breakdown__Detail
        RoadClub_G25_Breakdown = New Royalty_Breakdown__Detail
        National_Breakdown = New Royalty_Breakdown__Detail

        Try
            ' s collects Road Club and National names together, sr only Road Club names, and sn
            ' only National names. Each name is followed by "*!", so Road Club accounts A and B
            ' give sr = "A*!B*!".
            Dim s As String = ""
            Dim sr As String = ""
            Dim sn As String = "" 'nat

            Dim locs = rf.get_Selected_Locations

            ' An account is kept if it belongs to any selected location. The GoTo leaves the inner
            ' loop on the first match, so an account in several selected locations is still added
            ' only once, while Continue For skips accounts that are in none.
            For Each a In Accounts.Acc_List
                For Each l In locs
                    If a.is_In_Loc(l) Then GoTo Cont
                Next
                Continue For
Cont:

                Select Case a.Account_Type
                    ' Core accounts add no name to any list, and account types not listed here
                    ' fall through the Select without adding one either.
                    Case Accountsx.Account_Types.Customer__Core
                        Continue For
                    Case Accountsx.Account_Types.Customer__Road_Club
                        sr &= a.Account_Name & "*!"
                        s &= a.Account_Name & "*!"

                    Case Accountsx.Account_Types.Customer__National
                        sn &= a.Account_Name & "*!"
                        s &= a.Account_Name & "*!"


                End Select
            Next

            ' The tag 1 request is always sent, even when s is empty, so Pulls starts at 1 and
            ' each optional request below adds one. With no Road Club or National accounts, that
            ' single reply triggers the refresh.
            Pulls = 1
            WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, Sections.Reporting, my_page_id, _
                                           New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, s, "1"}, Nothing, Nothing)
            ' The Road Club request goes out only when at least one Road Club name was found;
            ' otherwise both Road Club columns keep the empty objects set above.
            If Len(sr) > 0 Then
                WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, Sections.Reporting, my_page_id, _
                                               New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, sr, "2"}, Nothing, Nothing)
                Pulls += 1
            End If
            ' The National request goes out only when at least one National name was found,
            ' otherwise that column stays empty.
            If Len(sn) > 0 Then
                WCF_Engine.Send_Data__Phaseout(RLoader_Comm_Headers.Pull_Royalty_Report, 0, Sections.Reporting, my_page_id, _
                                               New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, sn, "3"}, Nothing, Nothing)
                Pulls += 1
            End If

        Catch ex As Exception
            ' On failure the button is restored here, because Refresh_Report, which normally
            ' restores it, runs only once replies have arrived.
            Logger.Record(ex, "Pull Report", FILE_TAG, False)
            buttPullReport.Enabled = True
            buttPullReport.Text = sButtonText
        End Try
      
    End Sub
    Private Sub Refresh_Report()
        ' Rebuilds the whole grid from the four breakdowns on each call. Rows are added in display
        ' order, and each cell is addressed by the column keys defined in the load handler.
        gx.ClearItems()

        Dim r As GridEXRow = gx.AddItem
        r.BeginEdit()
        ' Section heading rows fill only the Type cell.
        r.Cells("Type").Value = "Opening / Unlocking"
        r.EndEdit()


        Dim rdu = gx.AddItem
        rdu.BeginEdit()
        rdu.Cells("Type").Value = "Car Door Unlocking"
        rdu.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.CDU_Count)
        rdu.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.CDU_Collected)

        rdu.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.CDU_Count)
        rdu.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.CDU_Collected)

        rdu.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.CDU_Count)
        rdu.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.CDU_Collected)

        rdu.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.CDU_Count)
        rdu.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.CDU_Collected)
        rdu.EndEdit()

        Dim rto = gx.AddItem
        rto.BeginEdit()
        rto.Cells("Type").Value = "Trunk Opening"
        rto.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.Trunk_Count)
        rto.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Trunk_Collected)

        rto.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.Trunk_Count)
        rto.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Trunk_Collected)

        rto.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.Trunk_Count)
        rto.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Trunk_Collected)

        rto.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.Trunk_Count)
        rto.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Trunk_Collected)
        rto.EndEdit()


        Dim fee = gx.AddItem
        fee.BeginEdit()
        fee.Cells("Type").Value = "CDU/Trunk Taxes"
        ' Tax rows leave the count cells blank and show only amounts.
        fee.Cells("Core Count").Value = ""
        fee.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.CDU_Trunk_Tax)

        fee.Cells("RC L25 Count").Value = ""
        fee.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.CDU_Trunk_Tax)

        fee.Cells("RC G25 Count").Value = ""
        fee.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.CDU_Trunk_Tax)

        fee.Cells("Nat'l Count").Value = ""
        fee.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.CDU_Trunk_Tax)
        fee.EndEdit()


        Dim edu = gx.AddItem
        edu.BeginEdit()
        edu.Cells("Type").Value = "Emergency Door Unlocking"
        edu.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.EDU_Count)
        ' The emergency door unlocking and dead call rows show counts only, with their sales cells
        ' blank.
        edu.Cells("Core Collected").Value = ""

        edu.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.EDU_Count)
        edu.Cells("RC L25 Collected").Value = ""

        edu.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.EDU_Count)
        edu.Cells("RC G25 Collected").Value = ""

        edu.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.EDU_Count)
        edu.Cells("Nat'l Collected").Value = ""
        edu.EndEdit()


        Dim rga = gx.AddItem
        rga.BeginEdit()
        rga.Cells("Type").Value = "GOA (All Services)"
        ' GOA and dead call figures are read from the RS_ fields, unlike the other service rows.
        rga.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.RS_GOA_Count)
        rga.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.RS_GOA_Collected)

        rga.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.RS_GOA_Count)
        rga.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.RS_GOA_Collected)

        rga.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.RS_GOA_Count)
        rga.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.RS_GOA_Collected)

        rga.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.RS_GOA_Count)
        rga.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.RS_GOA_Collected)
        rga.EndEdit()


        Dim dc = gx.AddItem
        dc.BeginEdit()
        dc.Cells("Type").Value = "Dead Calls (All Services)"
        dc.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.RS_Dead_Count)
        dc.Cells("Core Collected").Value = ""

        dc.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.RS_Dead_Count)
        dc.Cells("RC L25 Collected").Value = ""

        dc.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.RS_Dead_Count)
        dc.Cells("RC G25 Collected").Value = ""

        dc.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.RS_Dead_Count)
        dc.Cells("Nat'l Collected").Value = ""
        dc.EndEdit()

        'Space
        Dim s As GridEXRow = gx.AddItem
        s.BeginEdit()
        ' A single space in Type gives a blank spacer row between sections.
        s.Cells("Type").Value = " " 'nothing
        s.EndEdit()
        '************************************************************

        'Roadside Assistance
        Dim ra As GridEXRow = gx.AddItem
        ra.BeginEdit()
        ra.Cells("Type").Value = "Roadside Assantance"
        ra.EndEdit()

        Dim ro As GridEXRow = gx.AddItem
        ro.BeginEdit()
        ro.Cells("Type").Value = "Tire Changes"
        ro.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.Tire_Count)
        ro.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Tire_Collected)

        ro.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.Tire_Count)
        ro.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Tire_Collected)

        ro.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.Tire_Count)
        ro.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Tire_Collected)

        ro.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.Tire_Count)
        ro.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Tire_Collected)
        ro.EndEdit()

        Dim rj As GridEXRow = gx.AddItem
        rj.BeginEdit()
        rj.Cells("Type").Value = "Jump Start"
        rj.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.Jump_Count)
        rj.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Jump_Collected)

        rj.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.Jump_Count)
        rj.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Jump_Collected)

        rj.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.Jump_Count)
        rj.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Jump_Collected)

        rj.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.Jump_Count)
        rj.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Jump_Collected)
        rj.EndEdit()


        Dim gdel As GridEXRow = gx.AddItem
        gdel.BeginEdit()
        gdel.Cells("Type").Value = "Fuel Delivery"
        gdel.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.Gas_Count)
        gdel.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Gas_Collected)

        gdel.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.Gas_Count)
        gdel.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Gas_Collected)

        gdel.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.Gas_Count)
        gdel.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Gas_Collected)

        gdel.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.Gas_Count)
        gdel.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Gas_Collected)
        gdel.EndEdit()

        Dim os As GridEXRow = gx.AddItem
        os.BeginEdit()
        os.Cells("Type").Value = "Other Services"
        os.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.Roadside_Count)
        os.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Roadside_Collected)

        os.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.Roadside_Count)
        os.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Roadside_Collected)

        os.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.Roadside_Count)
        os.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Roadside_Collected)

        os.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.Roadside_Count)
        os.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Roadside_Collected)
        os.EndEdit()

        Dim rt As GridEXRow = gx.AddItem
        rt.BeginEdit()
        rt.Cells("Type").Value = "Roadside Taxes"
        rt.Cells("Core Count").Value = ""
        ' Each roadside tax cell adds four tax fields; for example, roadside 2, tire 3, jump 1 and
        ' fuel 4 give 10 for that column.
        rt.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Roadside_Tax + Core_Breakdown.Tire_Tax + Core_Breakdown.Jump_Tax + Core_Breakdown.Gas_Tax)

        rt.Cells("RC L25 Count").Value = ""
        rt.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Roadside_Tax + RoadClub_L25_Breakdown.Tire_Tax + RoadClub_L25_Breakdown.Jump_Tax + RoadClub_L25_Breakdown.Gas_Tax)

        rt.Cells("RC G25 Count").Value = ""
        rt.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Roadside_Tax + RoadClub_G25_Breakdown.Tire_Tax + RoadClub_G25_Breakdown.Jump_Tax + RoadClub_G25_Breakdown.Gas_Tax)

        rt.Cells("Nat'l Count").Value = ""
        rt.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Roadside_Tax + National_Breakdown.Tire_Tax + National_Breakdown.Jump_Tax + National_Breakdown.Gas_Tax)
        rt.EndEdit()

        '***********************************************************************************
        s = gx.AddItem : s.BeginEdit() : s.Cells("Type").Value = " " : s.EndEdit() 'space
        Dim ls As GridEXRow = gx.AddItem
        ls.BeginEdit()
        ls.Cells("Type").Value = "Locksmith (All Types)"
        ls.EndEdit()

        Dim sls As GridEXRow = gx.AddItem
        sls.BeginEdit()
        sls.Cells("Type").Value = "Locksmith Services"
        sls.Cells("Core Count").Value = Empty_Or_Int(Core_Breakdown.LS_Count)
        sls.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.LS_Collected)

        sls.Cells("RC L25 Count").Value = Empty_Or_Int(RoadClub_L25_Breakdown.LS_Count)
        sls.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.LS_Collected)

        sls.Cells("RC G25 Count").Value = Empty_Or_Int(RoadClub_G25_Breakdown.LS_Count)
        sls.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.LS_Collected)

        sls.Cells("Nat'l Count").Value = Empty_Or_Int(National_Breakdown.LS_Count)
        sls.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.LS_Collected)
        sls.EndEdit()


        Dim lst As GridEXRow = gx.AddItem
        lst.BeginEdit()
        lst.Cells("Type").Value = "Locksmith Taxes"
        lst.Cells("Core Count").Value = ""
        lst.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.LS_Tax)

        lst.Cells("RC L25 Count").Value = ""
        lst.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.LS_Tax)

        lst.Cells("RC G25 Count").Value = ""
        lst.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.LS_Tax)

        lst.Cells("Nat'l Count").Value = ""
        lst.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.LS_Tax)
        lst.EndEdit()


        '**********************************************************************************
        s = gx.AddItem : s.BeginEdit() : s.Cells("Type").Value = " " : s.EndEdit()  'space

        '************************************************************************************
        Dim t As GridEXRow = gx.AddItem
        t.BeginEdit()
        t.Cells("Type").Value = "Totals"
        t.Cells("Core Count").Value = ""
        ' Each column's total comes straight from its breakdown's Total field, not from summing
        ' the rows above.
        t.Cells("Core Collected").Value = Empty_Or_Money(Core_Breakdown.Total)

        t.Cells("RC L25 Count").Value = ""
        t.Cells("RC L25 Collected").Value = Empty_Or_Money(RoadClub_L25_Breakdown.Total)

        t.Cells("RC G25 Count").Value = ""
        t.Cells("RC G25 Collected").Value = Empty_Or_Money(RoadClub_G25_Breakdown.Total)

        t.Cells("Nat'l Count").Value = ""
        t.Cells("Nat'l Collected").Value = Empty_Or_Money(National_Breakdown.Total)
        t.EndEdit()
        Dim totalinvoiced As GridEXRow = gx.AddItem
        totalinvoiced.BeginEdit()
        totalinvoiced.Cells("Type").Value = "Total Invoiced"
        ' The grand total of the four Total values is written into the Core Count column, because
        ' this row fills no other cells. For example, 100 + 20 + 30 + 50 shows 200.
        totalinvoiced.Cells("Core Count").Value = Empty_Or_Money(Core_Breakdown.Total + RoadClub_L25_Breakdown.Total _
                                                                 + RoadClub_G25_Breakdown.Total + National_Breakdown.Total)
        totalinvoiced.EndEdit()

        ' Column widths are fitted to the new contents, and the second tab (index 1) is brought
        ' forward to show the grid.
        Me.gx.AutoSizeColumns()
        Me.TabControl1.SelectTab(1)

        ' The button is re-enabled here, after all replies of a pull have arrived.
        buttPullReport.Enabled = True
        ' This replaces the caption saved in the click handler, so a later failed pull restores
        ' "Pull Confirmed" rather than the first caption.
        buttPullReport.Text = "Pull Confirmed"
        Play_Sound(1)
    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        ' Minimizes this form, and frmNewReports when it exists, before exporting the grid as it
        ' is currently displayed.
        Me.WindowState = FormWindowState.Minimized : If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized
        Export_PHASEOUT.v2(gx, "Royalty Breakdown", "", "", False, False, False, False)
    End Sub

    Private Sub frm_Report__Marketing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared response event; without this, the event would keep calling
        ' Connection__Response on the closed form.
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub buttShowOther_Click(sender As Object, e As EventArgs) Handles buttManage_Accounts.Click
        ' Or evaluates both checks; the accounts screen opens for users with the Accounts access
        ' level or the Administrator job title.
        If Per.Check_My_Access(Per.Access_Levels.Accounts) Or My_Settings.MeMe.JobTitle = Personnel.Mgr.Job_Titles.Administrator Then
            Accounts.Open_Accounts()

        End If
    End Sub

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click

    End Sub
End Class
End Namespace
