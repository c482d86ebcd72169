' Runs the accounting manager form's load and close steps and handles the server replies that
' reach it. Load fills the master-account, year and pay-period pickers, chooses a master account,
' lists the locations the user may manage, subscribes to WCF_Engine.Req.Response and re-checks the
' locations saved in settings. Replies for this page are moved onto the form's thread with Invoke
' and routed by header to report, refresh and save handlers. Working_AccountDetail is the shared
' working set: Incoming_Pull sizes it, Pull_Arrived fills it batch by batch, and Update_Old
' patches entries in place after a save. Incoming_Pull must run before the first Pull_Arrived
' because it resizes the array and resets Working_AccountDetail_Spot.
Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any answer other than Yes, including No, cancels the close. The response handler is removed
    ''' on both branches, so the engine event stops calling into this form once it closes;
    ''' sybevia_Sync is closed only on the unsaved branch.
    ''' </summary>
    Private Sub frm_Accounting_Manager_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Can_Close = False Then 'Check to see if some non saved notes are being held here
            If MessageBox.Show("You have invoices that have not been saved, if you exit all changes made will be lost.  Are you sure you want to exit?", "Exit", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
            ' Undoes the AddHandler done in Load, so each Load subscription is paired with one
            ' removal here.
            RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response

            If IsNothing(sybevia_Sync) = False Then
                sybevia_Sync.Close()
            End If
        Else
            RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        End If
    End Sub

    Private Sub frm_Accounting_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report

        ' Starts each load with an empty list of Pull_Detail entries.
        Working_List = New List(Of Acc_Rec.Pull_Detail)

        cmbMA.Items.Clear()
        ' The blank entry sits at index 0, so master account titles begin at index 1 and a blank
        ' combo means no account chosen.
        cmbMA.Items.Add(" ")

        For Each MA As Master_Account.Master_Account__Detail In Master_Account.MA_Mgr.Master_Accounts
            cmbMA.Items.Add(MA.Title)
        Next

        ' Gives gxAging a fresh empty root table; Setup_Screen__Aging_Report later adds columns to
        ' it.
        Setup_Screen()

        ' When this colour shift reaches its target, BG_Shifter__Shift_To_Target__Complete makes
        ' the logo and sync controls visible.
        BG_Shifter = New Animations.Color_Shift(MyBase.BackColor, Color.LightBlue, Panel1, True, 100)
        AddHandler BG_Shifter.Shift_To_Target__Complete, AddressOf BG_Shifter__Shift_To_Target__Complete

        lblFilter.Text = ""
        Filter_Highlighter = New Animations.Color_Shift(cmbPView.BackColor, Color.LightBlue, cmbPView, True, 100)
        Filter_Label_Highlighter = New Animations.Color_Shift(lblFilter.ForeColor, Color.DarkRed, lblFilter, False, 100)

        Dim a As Integer
        ' Year range runs from 2000 to next year inclusive; in 2024 both combos get 2000 through
        ' 2025, which is 26 entries.
        For a = 2000 To Now.Year + 1
            cmbBDYear.Items.Add(a)
            cmbDelAccounts.Items.Add(a)
        Next a
        cmbBDYear.Text = Now.Year
        cmbDelAccounts.Text = Now.Year

        lblRef1.Text = ""
        lblRef2.Text = ""
        lblRef3.Text = ""
        lblRef4.Text = ""

        ' Creates a one-element array (index 0 only), so GetUpperBound(0) is 0 and loops over it
        ' run once before any pull.
        Working_AccountDetail = New mod_Accounting.strucAccountDetail(0) {}

        ' If there is exactly one master account, it is always chosen. Otherwise an already set
        ' Selected_MA is kept, or the ID from settings is restored when it is above 0. If that
        ' lookup returns Nothing, the combo stays blank.
        If Master_Account.MA_Mgr.Only_One_MA() = True Then
            Selected_MA = Master_Account.MA_Mgr.Master_Accounts(0)
            cmbMA.Text = Selected_MA.Title
        Else
            If IsNothing(Selected_MA) = True Then
                If Settingsx.Acc_Rec.Last_MA_Selected > 0 Then
                    Selected_MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Settingsx.Acc_Rec.Last_MA_Selected)
                    If IsNothing(Selected_MA) = False Then
                        cmbMA.Text = Selected_MA.Title
                    End If
                End If
            End If
        End If

        ' Must come after Selected_MA is chosen, because the location list is built from that
        ' account.
        Refresh_Locations()


        tmrASaveCalls.Enabled = True

        'Here we select the pay period the user is most likely here to process
        If Now.Day > 15 Then
            ' From day 16 on, the current month's first half is chosen; for example, March 20
            ' gives "March - 1st Half".
            cmbPP.Text = MonthName(Now.Month) & " - 1st Half"
        Else
            ' On days 1 to 15 the previous month's second half is chosen; March 10 gives "February
            ' - 2nd Half", and in January AddMonths(-1) gives December.
            cmbPP.Text = MonthName(Now.AddMonths(-1).Month) & " - 2nd Half"
        End If

        ' Replies that arrive from here on reach Connection__Response, which filters them by
        ' my_Page_ID.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        'Here will be where the screen will reload the configure of the screen from where the person was last
        Refresh_From_Saved(My.Settings.Acc_Rec_Last)


    End Sub

    ''' <summary>
    ''' Only replaces the root table; it has no columns until an aging report sets them up.
    ''' </summary>
    Private Sub Setup_Screen()
        gxAging.RootTable = New Janus.Windows.GridEX.GridEXTable
    End Sub ' Setup_Screen

    ''' <summary>
    ''' With ver 1 the last bucket is an open-ended "90 and Beyond". Any other value gives 90 to
    ''' 120, then "120 to Start of" a year, then three earlier single years, and also sorts by
    ''' Account. Each count column is followed by an "Owed" money column captioned "Outstanding".
    ''' The keys stay unique, but the captions repeat.
    ''' </summary>
    Private Sub Setup_Screen__Aging_Report(ByVal ver As Integer)
        gxAging.RootTable.Columns.Clear()
        gxAging.RootTable.Columns.Add("Account")
        ' Format sections are positive;negative;zero, so a count of zero shows as a blank space
        ' rather than 0.
        gxAging.RootTable.Columns.Add("Partial Payment Count").FormatString = "0;-0; "
        gxAging.RootTable.Columns.Add("Total Outstanding").FormatString = "0;-0; "

        ' Money format puts negatives in parentheses and also blanks a zero amount.
        gxAging.RootTable.Columns.Add("Outstanding").FormatString = "$#,##0.00;($#,##0.00); "

        gxAging.RootTable.Columns.Add("Less Than 30").FormatString = "0;-0; "

        With gxAging.RootTable.Columns.Add("Less Than 30 Owed")
            .FormatString = "$#,##0.00;($#,##0.00); "
            .Caption = "Outstanding"
        End With

        gxAging.RootTable.Columns.Add("30 to 60 Days").FormatString = "0;-0; "

        With gxAging.RootTable.Columns.Add("30 to 60 Days Owed")
            .FormatString = "$#,##0.00;($#,##0.00); "
            .Caption = "Outstanding"
        End With

        gxAging.RootTable.Columns.Add("60 to 90 Days").FormatString = "0;-0; "

        With gxAging.RootTable.Columns.Add("60 to 90 Days Owed")
            .FormatString = "$#,##0.00;($#,##0.00); "
            .Caption = "Outstanding"
        End With

        If ver = 1 Then
            gxAging.RootTable.Columns.Add("90 and Beyond").FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add("90 and Beyond Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With
        Else
            gxAging.RootTable.Columns.Add("90 to 120").FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add("90 to 120 Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With

            ' Year labels come from the date 120 days back; on 2024-03-15 this is 2023-11-16,
            ' which gives "120 to Start of 2023", then columns for 2022, 2021 and 2020.
            Dim Last_Year_DT As Date = Now.AddDays(-120)
            gxAging.RootTable.Columns.Add("120 to Start of " & Last_Year_DT.Year).FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add("120 to Start of " & Last_Year_DT.Year & " Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With

            ' Each AddYears(-1) steps the label one calendar year further back from the 120-day
            ' date.
            Last_Year_DT = Last_Year_DT.AddYears(-1)
            gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString).FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString & " Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With

            Last_Year_DT = Last_Year_DT.AddYears(-1)
            gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString).FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString & " Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With

            Last_Year_DT = Last_Year_DT.AddYears(-1)
            gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString).FormatString = "0;-0; "

            With gxAging.RootTable.Columns.Add(Last_Year_DT.Year.ToString & " Owed")
                .FormatString = "$#,##0.00;($#,##0.00); "
                .Caption = "Outstanding"
            End With

            gxAging.RootTable.SortKeys.Add("Account")
        End If


    End Sub ' Setup_Screen__Aging_Report


    ''' <summary>
    ''' Leaves the list untouched when no master account is selected. Otherwise the first row is
    ''' always "*ALL*" with ID "0". A location is added only if it belongs to the selected account
    ''' and passes the Accounting_Manager access check.
    ''' </summary>
    Private Sub Refresh_Locations()
        If IsNothing(Selected_MA) = False Then
            lvLocations.Items.Clear()
            lvLocations.Items.Add("*ALL*").SubItems.Add("0")

            For Each iLoc As Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List()
                If Selected_MA.Loc_List.Contains(iLoc.Loc_ID) = True Then
                    If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager, iLoc) = True Then
                        ' Sub-item 1 holds Loc_ID as text; Refresh_From_Saved and
                        ' get_Selected_Locations read it back with sLong.
                        lvLocations.Items.Add(iLoc.Loc_Name__Full).SubItems.Add(iLoc.Loc_ID)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs when the background colour shift finishes. The visibility of buttSync_Sybevia set here
    ''' is later tested in Connection__Response__Action.
    ''' </summary>
    Private Sub BG_Shifter__Shift_To_Target__Complete(sender As Animations.Color_Shift)
        pbAccount_Logo.Visible = True
        buttSync_Sybevia.Visible = True
        llSybevia.Visible = True
        buttSync_Settings.Visible = True

    End Sub

    ''' <summary>
    ''' Takes the section before the "A_j3" marker and reads location IDs separated by "*". Reading
    ''' stops at the first ID that parses to 0. Each ID goes into Selected_Loc_ID even when no list
    ''' row matches it, and matching rows are checked. Refresh_Selected_Locations runs only for a
    ''' non-empty string.
    ''' </summary>
    Private Sub Refresh_From_Saved(goodies As String)
        If String.IsNullOrEmpty(goodies) = False Then
            Dim L_ID As Long
            Dim rt As String = Cut(goodies, "A_j3")
            Do Until String.IsNullOrEmpty(rt) = True
                L_ID = sLong(Cut(rt, "*"))
                If L_ID = 0 Then Exit Do

                Selected_Loc_ID.Add(L_ID)
                For Each L As ListViewItem In lvLocations.Items
                    ' Skips the "*ALL*" row, whose ID text is "0".
                    If L.Text <> "*ALL*" Then
                        If sLong(L.SubItems(1).Text) = L_ID Then
                            L.Checked = True
                            Exit For
                        End If
                    End If
                Next L
            Loop

            Refresh_Selected_Locations()
        End If

    End Sub

    ''' <summary>
    ''' Returns location names, each followed by "&lt;", and sets iCount to how many names were
    ''' added. For example, checking A and B gives "A&lt;B&lt;" with iCount 2. It reads Items(0), so
    ''' the "*ALL*" row must exist.
    ''' </summary>
    Private Function get_Selected_Locations(ByRef iCount As Integer) As String
        iCount = 0
        Dim ret As String = ""

        Dim Lo As Location.Location__Detail

        ' When "*ALL*" is unchecked, only checked rows are used, and IDs that Get_Location cannot
        ' find are skipped and not counted.
        If lvLocations.Items(0).Checked = False Then
            For A = 0 To lvLocations.CheckedItems.Count - 1
                Dim OL As Long = sLong(lvLocations.CheckedItems(A).SubItems(1).Text)
                Lo = PRIRELOR.Location.Locations.Get_Location(OL)

                If IsNothing(Lo) = False Then
                    iCount += 1
                    ret &= Lo.Loc_Name & "<"
                End If
            Next A
        Else
            ' When "*ALL*" is checked, every location passing the access check is included, with
            ' no test against the selected master account's Loc_List.
            For Each iLo As Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List()
                If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager, iLo) = True Then
                    iCount += 1
                    ret &= iLo.Loc_Name & "<"

                End If
            Next iLo
        End If

        Return ret
    End Function


#Region "WCF and DB"

    ''' <summary>
    ''' Ignores replies meant for other pages. Invoke runs the action on the thread that owns the
    ''' form and waits for it to finish.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        If r.Page_ID = my_Page_ID Then
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        End If
    End Sub

    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            ' Rebuilds the call from the reply text and opens it in a new call screen in
            ' Accounting mode.
            Case WCF_Engine.Request_Codes.Call__Get_Call__Response, WCF_Engine.Request_Codes.UserActions__Call__Saved__Response
                'Here we imiate that the call did not open up from Dispatch, but it should open up anyway from here

                Dim sCall As New Calls.Call__Detail
                sCall.DeCompile__Full(r.Results.ToString)


                Dim iScreen As New frm_CallScreen_New(sCall, frm_CallScreen_New.CallTypes.Accounting, Nothing)
                iScreen.Visible = True
            Case WCF_Engine.Request_Codes.PAY__PullLastTwo
                Pull_Calls_Weekly_Decompile(r.Results)
            Case WCF_Engine.Request_Codes.PAY__Save__Bad_Debt
                If r.Result_to_Boolean = True Then

                    ' r.g(0) picks the working entry and r.s(0) carries its updated serialized
                    ' form, which is then copied into Working_AccountDetail by Call_UID.
                    Dim iAccountDetail As Acc_Rec.Pull_Detail = get_Working(r.g(0))
                    iAccountDetail.DeCompile(r.s(0).ToString)
                    Update_Old(iAccountDetail.Call_UID, iAccountDetail)

                    ' A disabled but visible Sybevia sync button means a sync is running, so the
                    ' screen refresh is skipped.
                    If buttSync_Sybevia.Visible = True AndAlso buttSync_Sybevia.Enabled = False Then
                        Exit Sub
                    End If

                    'done so that if the other thread is doing something it doesnt say invoice saved or refresh the screen
                    Refresh_Breakdown(Selected_Invoice)
                    ' Notes are reloaded from the array entry at Selected_Invoice, which
                    ' Update_Old has just refreshed from Account_Notes.
                    txtNotes.Text = Working_AccountDetail(Selected_Invoice).Notes

                    Refresh_Detail_Item(iAccountDetail)

                    Refresh_Totals()

                    lblIncoming.Text = "Entry Saved"

                    ' Passes False to Notes__Reset after the notes box has been reloaded.
                    Notes__Reset(False)
                Else
                    lblIncoming.Text = "Failed to update Entry"
                End If


            ' One step of the speed-pay chain: a successful save triggers the next one, and a
            ' failure hands off to Speed_Pay_All__Failed. lvList is re-enabled in both cases.
            Case WCF_Engine.Request_Codes.PAY__SAVE_INVOICE
                If r.Result_to_Boolean = True Then

                    Dim iAccountDetail As Acc_Rec.Pull_Detail = get_Working(r.g(0))
                    iAccountDetail.DeCompile(r.s(0).ToString)

                    Update_Old(iAccountDetail.Call_UID, iAccountDetail)
                    Refresh_Detail_Item(iAccountDetail)
                    Refresh_Totals()

                    'Then process the next guy in the array
                    Speed_Pay_All__Next()
                Else
                    'something went wrong
                    lblIncoming.Text = "Failed to update Entry"

                    Speed_Pay_All__Failed()
                End If
                lvList.Enabled = True
            Case WCF_Engine.Request_Codes.PAY__PULL_SUMM 'Updating from the server to the client the status of the invoice
                Refresh_Account(r.Results)
            Case WCF_Engine.Request_Codes.PAY__Report__Automated__Run
                Del_Report__Show(r.Results)
            Case WCF_Engine.Request_Codes.PAY__Report__Automated__Run_ByYear
                Del_ReportByYear__Show(r.Results)
            Case WCF_Engine.Request_Codes.REP__Bad_Debt_Report__Get
                Run_BadDebt_Report_Finished(r.Results)
            Case WCF_Engine.Request_Codes.PAY__Aging_Summ
                Del_Report_Aging(r.Results)
            Case WCF_Engine.Request_Codes.PAY__Aging_Summv2
                Del_Report_Agingv2(r.Results)
        End Select ' r.header
    End Sub ' Connection__Response

    ''' <summary>
    ''' sData holds the call ID and then the total count, separated by "&lt;". ReDim to Inc_Total
    ''' gives indexes 0 to Inc_Total; Pull_Arrived increments the spot before writing, so with a
    ''' total of 3 the rows land at 1, 2 and 3 and index 0 stays unused.
    ''' </summary>
    Public Sub Incoming_Pull(ByVal sData As String)
        My_Call_ID = CutIt(sData, "<")
        Inc_Total = Val(CutIt(sData, "<"))

        lblIncoming.Text = "Pulling " & Inc_Total & " calls"

        ReDim Working_AccountDetail(Inc_Total)
        Working_AccountDetail_Spot = 0

        ' Asks for the first batch; Pull_Arrived sends the same request for each later batch.
        mod_Local.TCP_Con.Send_Data("08102" & My_Call_ID)
    End Sub

    ''' <summary>
    ''' The first field is a task code, and only task 1 is acted on, by passing the rest to
    ''' Refresh_Account.
    ''' </summary>
    Public Sub Data_Responce(ByVal sData As String)
        Dim Task As Byte = CutIt(sData, "<")

        If Task = 1 Then
            Refresh_Account(sData)
        End If
    End Sub
    ''' <summary>
    ''' Loops through the whole array without stopping, so every entry whose Call_UID matches u gets
    ''' the new values.
    ''' </summary>
    Private Sub Update_Old(ByVal u As System.Guid, ByRef o As Acc_Rec.Pull_Detail)

        'Here we will update the pulled information here instead of having to pull all the information again,wast of client and server power


        For a = 0 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(a).Call_UID = u Then
                With Working_AccountDetail(a)

                    .Acc_Mem = o.Account_Mem
                    .Acc_PO = o.Account_PO
                    .CustomerName = o.Customer_Name
                    .Disp_Date = o.Pay_Period
                    .Index = o.Auto_ID
                    .Invoice = o.Invoice_Number
                    .Paid = o.Account_Amt
                    .Paid_Status = o.Account_Paid
                    .Payment_Account = o.Collected_Account
                    .Ref = o.Account_Ref
                    .Status = o.Status
                    .Task = o.Task
                    .Veh_Vin = o.Car_Vin
                    .Payments = o.Account_Payments
                    .Notes = o.Account_Notes
                    .SubArea = o.Sub_Area
                    .Labor = o.Charged_Labor
                    .Parts = o.Charged_Parts
                    .Call_ID = o.Call_ID
                    .Miles = o.Tech_Mileage
                    .Car_Miles = o.Car_Miles
                    .Call_UID = o.Call_UID
                    .Loc_ID = o.Loc_ID

                    ' Computed before a positive Paid is folded into Payments. The total is the
                    ' same either way: Paid 50 with Payments "20<R1<d<" gives 70, and after the
                    ' fold "50<ref<??/??/??<20<R1<d<" with Paid 0 still gives 70.
                    .Total_Collected = Collect_Breakdown(a)


                    If .Paid > 0 Then
                        ' Payments holds amount, ref and date triples separated by "<"; a
                        ' placeholder date is used because none is known here.
                        .Payments = .Paid & "<" & .Ref & "<" & "??/??/??<" & .Payments
                        .Paid = 0
                    End If
                    'Bad Characters in Customer Name

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("'", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("""", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("(", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace(")", "")


                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace(",", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace(";", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("{", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("}", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("[", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("]", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("~", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("/", "")
                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("\", "")

                    Working_AccountDetail(a).CustomerName = Working_AccountDetail(a).CustomerName.Replace("=", "")
                    'bad characters

                    If o.Tech_Assigned <> .Tech Then
                        ' Tech_Displayed falls back to the raw tech ID and is replaced by the
                        ' person's Displayed_ID when Personnel.Mgr finds one.
                        .Tech = o.Tech_Assigned

                        .Tech_Displayed = Working_AccountDetail(a).Tech

                        Dim iTech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Working_AccountDetail(a).Tech)
                        If IsNothing(iTech) = False Then
                            Working_AccountDetail(a).Tech_Displayed = iTech.Displayed_ID
                            ' Also set on o, which the callers then pass to Refresh_Detail_Item.
                            o.Tech_Displayed = iTech.Displayed_ID
                        End If
                    End If


                End With
            End If
        Next a
    End Sub

    ''' <summary>
    ''' Records are split on "Z53s,*" and fields on "Ma82s" in this order: name, billed, paid, owed.
    ''' Owed is negated for display, so a field of -40 shows as $40.00. A row is pink when paid is
    ''' below billed; billed 100 and paid 60 gives pink. A "Total" row with the summed columns is
    ''' always added last.
    ''' </summary>
    Private Sub Refresh_Account(ByVal sData As String)
        Dim Temp As String
        Dim NewItem As ListViewItem
        Dim Bill_Total As Decimal
        Dim Paid_Total As Decimal
        Dim Owe_Total As Decimal

        Dim Bill_Grand_Total As Decimal
        Dim Paid_Grand_Total As Decimal
        Dim Owe_Grand_Total As Decimal

        ' Sorting is turned off before the rows are added, so they keep the order in which they
        ' arrive.
        lvAccounts.Sorting = SortOrder.None

        lvAccounts.Items.Clear()
        lvAccounts.BeginUpdate()

        Do Until sData = ""
            Temp = Cut(sData, "Z53s,*")
            NewItem = New ListViewItem(Cut(Temp, "Ma82s"))

            Bill_Total = sDecimal(Cut(Temp, "Ma82s"))
            Paid_Total = sDecimal(Cut(Temp, "Ma82s"))
            Owe_Total = -sDecimal(Cut(Temp, "Ma82s"))

            Bill_Grand_Total += Bill_Total
            Paid_Grand_Total += Paid_Total
            Owe_Grand_Total += Owe_Total

            NewItem.SubItems.Add(String.Format("{0:c}", Bill_Total))
            NewItem.SubItems.Add(String.Format("{0:c}", Paid_Total))
            NewItem.SubItems.Add(String.Format("{0:c}", Owe_Total))
            If Paid_Total - Bill_Total < 0 Then
                NewItem.BackColor = Color.LightPink
            End If

            lvAccounts.Items.Add(NewItem)
        Loop

        NewItem = New ListViewItem("Total")
        NewItem.SubItems.Add(String.Format("{0:c}", Bill_Grand_Total))
        NewItem.SubItems.Add(String.Format("{0:c}", Paid_Grand_Total))
        NewItem.SubItems.Add(String.Format("{0:c}", Owe_Grand_Total))

        lvAccounts.Items.Add(NewItem)
        lvAccounts.EndUpdate()

        ' Lets the user request another refresh once the list has been rebuilt.
        buttRefresh.Enabled = True
    End Sub 'Refresh_Acount
    ''' <summary>
    ''' Adds Paid to the first field of each three-field group in Payments. For example, Paid 0 with
    ''' "25&lt;R1&lt;d1&lt;15&lt;R2&lt;d2&lt;" returns 40. The value is summed from Decimal values
    ''' and returned as a Double.
    ''' </summary>
    Private Function Collect_Breakdown(iCall As Integer) As Double
        Dim ret As Double = 0

        With Working_AccountDetail(iCall)
            ret += .Paid

            Dim a1 As String = .Payments
            Do Until a1 = ""
                ret += sDecimal(Cut(a1, "<"))
                Cut(a1, "<")
                Cut(a1, "<")
            Loop
        End With


        Return ret
    End Function
#End Region


    ''' <summary>
    ''' The first field is this batch's record count. Each record goes into the next slot, so the
    ''' total across all batches must not exceed the Inc_Total set by Incoming_Pull, or the index
    ''' runs past the array.
    ''' </summary>
    Public Sub Pull_Arrived(ByVal sData As String, Optional ByVal oCompleted As Boolean = False)
        Dim Total As Integer = Val(CutIt(sData, "<"))
        Dim a As Integer
        For a = 1 To Total

            Working_AccountDetail_Spot += 1
            Working_AccountDetail(Working_AccountDetail_Spot) = DeCompile_Accountdetail(sData)

            Dim b As Integer

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("'", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("""", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("(", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace(")", "")


            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace(",", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace(";", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("{", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("}", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("[", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("]", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("~", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("/", "")
            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("\", "")

            Working_AccountDetail(Working_AccountDetail_Spot).CustomerName = Working_AccountDetail(Working_AccountDetail_Spot).CustomerName.Replace("=", "")


            Working_AccountDetail(Working_AccountDetail_Spot).Tech_Displayed = Working_AccountDetail(Working_AccountDetail_Spot).Tech
            ' Case-insensitive search that starts at index 1, so entry 0 of Personnel_OLD_LIST is
            ' never matched; on no match Tech_Displayed stays as the raw tech ID.
            For b = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(b).ID.ToUpper = Working_AccountDetail(Working_AccountDetail_Spot).Tech.ToUpper Then
                    Working_AccountDetail(Working_AccountDetail_Spot).Tech_Displayed = Personnel_OLD_LIST(b).Displayed_ID
                    Exit For
                End If
            Next b

        Next a
        ' Progress text such as "40 / 120 calls have arrived".
        lblIncoming.Text = Working_AccountDetail_Spot & " / " & Inc_Total & " calls have arrived"

        ' On the last batch the detail list is built and the autosave timer restarts. Otherwise
        ' the next batch is requested with the same call ID.
        If oCompleted = True Then
            buttPullRange.Enabled = True
            Refresh_DetailList()

            lblIncoming.Text = Inc_Total & " Calls 0 Need Saved"
            tmrASaveCalls.Start()
        Else
            TCP_Con.Send_Data("08102" & My_Call_ID)
        End If
    End Sub
End Class
