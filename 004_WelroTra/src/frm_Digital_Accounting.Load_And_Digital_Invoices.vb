' Builds and runs the accounting form. Setup_Screen creates the grids' columns and the starting
' date range. Load then attaches engine events, restores saved options and the master account,
' sizes the deposit panel and applies the saved column order. Sync messages from other pages
' trigger reloads through Connection_New_Data and Update_Totals_from_Sync, and both skip messages
' carrying this page's My_Page_ID. Digital invoices are pulled in pages of 100, first with request
' 101 and then 110; they collect in Digital_Invoice_List and are attached to matching calls before
' the list form shows them.
Imports Newtonsoft.Json
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR.Active_Job

Partial Public Class frm_Digital_Accounting
    Inherits Form

    Private Sub frm_Digital_Accounting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_report
        ' Setup_Screen must run before ReOrder_Columns at the end of Load, because it creates the
        ' gxDetails and gxDetails__Total columns that ReOrder_Columns positions.
        Setup_Screen()
        Core.setDefault_Font(Me)

        ' Handlers are attached here, so sync traffic can arrive any time after load.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection_New_Data

        TaxEverythingToolStripMenuItem.Checked = Settingsx.Accounting.Tax_Everything
        ' The item is hidden when the setting is off, so this menu can switch the setting off but
        ' not back on.
        If Not TaxEverythingToolStripMenuItem.Checked Then TaxEverythingToolStripMenuItem.Visible = False
        NoPromptOnBalancedConfirmToolStripMenuItem.Checked = Settingsx.Accounting.No_Prompt_On_Confirm
        AutoReCalOnPendingToolStripMenuItem.Checked = Settingsx.Accounting.ReCal_On_Pending
        DisableAutoShiftTaxable.Checked = Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable
        NoPromptAndRollRightClickMenuOptionsToolStripMenuItem.Checked = Settingsx.Accounting.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem
        ClearOOAOnAccountsToolStripMenuItem.Checked = Settingsx.Accounting.Clear_OOA_On_Accounts__Non_Public

        '1. populate master account dropdown
        '2. pull last selected MA...if it doesn't exist - default to account #1
        '3. split last saved position or default.
        '4. Populate Dep/E
        '5. populate details

        'DETAILS
        For Each ma In MA_Mgr.Master_Accounts
            ' Items are added in MA_Mgr.Master_Accounts order and are selected below by their
            ' title text.
            cmbMasterAccount.Items.Add(ma.Title)
        Next

        ' Items(0) needs at least one master account, since it is the fallback when nothing was
        ' saved.
        If String.IsNullOrEmpty(My.Settings.AP__Last_MA) Then
            cmbMasterAccount.SelectedItem = cmbMasterAccount.Items(0)
        Else
            ' The saved ID is stored as a string and sLong converts it for the lookup. If that
            ' account no longer exists, the first item is used; otherwise it is selected by its
            ' title.
            Dim last_ma = MA_Mgr.Get_MA__By_MA_ID(sLong(My.Settings.AP__Last_MA))
            If IsNothing(last_ma) Then cmbMasterAccount.SelectedItem = cmbMasterAccount.Items(0) Else cmbMasterAccount.Text = last_ma.Title
        End If

        'Move the splitter until the deposit panel reaches its last saved size.
        Dim x = 0
        ' Saved sizes of 100 or less are ignored and the designer layout stays. Each pass moves
        ' the splitter up one pixel, which grows Panel2. x stops the loop after 1001 passes, so a
        ' size the form can't reach does not hang the load. Example: a saved 300 with Panel2 at
        ' 240 takes about 60 passes.
        If Settingsx.Accounting.Deposit_Size > 100 Then
            While SplitContainer2.Panel2.Height < Settingsx.Accounting.Deposit_Size
                SplitContainer2.SplitterDistance -= 1
                x += 1
                If x > 1000 Then Exit While
            End While
        End If


        'change checkboxes to be correct
        QuotedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Quoted
        PayVsInvoicedToolStripMenuItem.Checked = Settingsx.Accounting.Column__PayPercent
        LaborPayVsInvoicedLaborPercentageToolStripMenuItem.Checked = Settingsx.Accounting.Column__LaborPercent
        OOAOOAPayOOAToolStripMenuItem.Checked = Settingsx.Accounting.Column__OOA
        HolHazPayHolHazToolStripMenuItem.Checked = Settingsx.Accounting.Column__HolHaz
        PartsTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Parts_Taxed
        PartsNonTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Parts_Non_Taxed
        LaborTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Labor_Taxed
        LaborNonTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Labor_Non_Taxed
        SurchargeTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Surcharge_Taxed
        SurchangeNonTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Surcharge_Non_Taxed
        PartsLaborSurchargeTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Parts_Labor_Surcharge_Taxed
        PartsLaborSurchargeNonTaxedToolStripMenuItem.Checked = Settingsx.Accounting.Column__Parts_Labor_Surcharge_Non_Taxed
        TechNameToolStripMenuItem.Checked = Settingsx.Accounting.Column__Tech_Assigned
        POToolStripMenuItem.Checked = Settingsx.Accounting.Column__PO
        Column__Service_Labor.Checked = Settingsx.Accounting.Column__Service_Labor
        CompletedDateToolStripMenuItem.Checked = Settingsx.Accounting.Column__DT_Completed
        CreditCardAuthToolStripMenuItem.Checked = Settingsx.Accounting.Column__Credit_Last_4
        ' Runs after the column menu items are checked, and applies the saved order to both detail
        ' grids.
        ReOrder_Columns()

        ' isSetup is set last, so it reads False while Load is still applying settings.
        isSetup = True

    End Sub

    Private Sub Connection_New_Data(e As WCF_Engine.New_Data__Details)
        Select Case e.header
            Case 7010
                ' Reloads only for the master account on screen, and only for messages sent by
                ' another page (l2 differs from My_Page_ID). Invoke runs AA__Load on the form's UI
                ' thread rather than on the thread that raised New_Data.
                If Selected_MA.AutoNum = e.l1 AndAlso e.l2 <> My_Page_ID Then Invoke(New MethodInvoker(AddressOf AA__Load))
        End Select
    End Sub
    ''' <summary>
    ''' Column_Order is a comma-separated list of column indexes. The nth entry is moved to position
    ''' n. For example, "3,0," puts column 3 first and column 0 second. The indexes are the details
    ''' grid's; the totals grid moves the column of the same key.
    ''' </summary>
    Private Sub ReOrder_Columns()
        Dim st = Settingsx.Accounting.Column_Order
        Dim c = 0
        While Not String.IsNullOrEmpty(st)
            ' Each Cut yields the next index, and the loop ends only once st is empty. Entry c is
            ' placed at position c.
            Dim s_int = sInt(Cut(st, ","))
            gxDetails.RootTable.Columns(s_int).Position = c
            ' The totals grid adds its columns in a different order. For example, Service Labor
            ' comes before Location in gxDetails but after the AA columns there. So the column is
            ' found by key rather than by the same index, which keeps both grids aligned.
            gxDetails__Total.RootTable.Columns(gxDetails.RootTable.Columns(s_int).Key).Position = c
            c += 1
        End While
    End Sub

    Public Sub Update_Totals_from_Sync(ByVal data As String, ByVal loc_id As Long, ByVal MyPageID As Long)
        ' Ignores updates from this page and from locations not in Selected_Loc_IDs. data holds
        ' two dates separated by '*', and Cut takes the head and then the tail.
        If Not MyPageID = My_Page_ID AndAlso Selected_Loc_IDs.Contains(loc_id) Then
            Dim se_dt_head As DateTime = set_SDT(Cut(data, "*"))
            Dim se_dt_tail As DateTime = set_SDT(Cut(data, "*"))
            'If I am in date range, re-pull locations 
            If dtpTo.Value >= se_dt_head And dtpFrom.Value <= se_dt_head Then
                Refresh_Locations()
                ' Request 2012 carries the selected start, end and master account ID, plus the
                ' selected location IDs.
                WCF_Engine.SendData(2012, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {get_SDT(Selected_Date__Start), get_SDT(Selected_Date__End), CStr(Selected_MA.AutoNum)}, Selected_Loc_IDs.ToArray, Nothing)
            ElseIf dtpTo.Value >= se_dt_tail And dtpFrom.Value <= se_dt_tail Then
                Refresh_Locations()
                WCF_Engine.SendData(2012, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {get_SDT(Selected_Date__Start), get_SDT(Selected_Date__End), CStr(Selected_MA.AutoNum)}, Selected_Loc_IDs.ToArray, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the columns of every grid and the initial date range, but adds no rows. AA__Setup
    ''' runs first.
    ''' </summary>
    Private Sub Setup_Screen()
        '0. populate tech list.
        '1a. populate left-hand totals
        '1b. populate locations
        ' at this point, push loc details and tally tech list
        '2. populate tech details
        AA__Setup()

        ' The 16 labels are stored in order, so label lblDn sits at index n minus one in
        ' Date_Selection__Labels.
        Date_Selection__Labels.Add(lblD1)
        Date_Selection__Labels.Add(lblD2)
        Date_Selection__Labels.Add(lblD3)
        Date_Selection__Labels.Add(lblD4)
        Date_Selection__Labels.Add(lblD5)
        Date_Selection__Labels.Add(lblD6)
        Date_Selection__Labels.Add(lblD7)
        Date_Selection__Labels.Add(lblD8)
        Date_Selection__Labels.Add(lblD9)
        Date_Selection__Labels.Add(lblD10)
        Date_Selection__Labels.Add(lblD11)
        Date_Selection__Labels.Add(lblD12)
        Date_Selection__Labels.Add(lblD13)
        Date_Selection__Labels.Add(lblD14)
        Date_Selection__Labels.Add(lblD15)
        Date_Selection__Labels.Add(lblD16)

        lblTitle.Text = ""
        ' Pay_Peroid__Set fills cmbPP before a period name is assigned to its Text.
        Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)
        If String.IsNullOrEmpty(My.Settings.AP__Last_DateRange) Then
            ' With no saved range, dates after the 15th pick the current month's first half, and
            ' earlier dates pick last month's second half. Example: March 20 gives 'March - 1st
            ' Half' and March 10 gives 'February - 2nd Half'. Invariant culture keeps the month
            ' names in English.
            If Now.Day > 15 Then
                cmbPP.Text = System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Now.Month) & " - 1st Half"
            Else
                cmbPP.Text = System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Now.AddMonths(-1).Month) & " - 2nd Half"
            End If
        Else  'Use last saved date values
            ' The saved range is stored as 'from,to', and Cut takes the two dates in that order.
            Dim temp = My.Settings.AP__Last_DateRange
            dtpFrom.Value = set_SDT(Cut(temp, ","))
            dtpTo.Value = set_SDT(Cut(temp, ","))
        End If
        ' Start is midnight of the from-date and end is 23:59:59.998 of the to-date, so the
        ' selection covers both days completely.
        Selected_Date__Start = New DateTime(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New DateTime(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)
        buttDate_Range.Text = "Date Range: " & CStr(dtpFrom.Value.Date) & " - " & CStr(dtpTo.Value.Date)

        ' gxDeposits and gxDandE use the same keys, with gxDandE adding Tech. Both sort on the
        ' Deposit key, which is captioned Date.
        gxDeposits.RootTable = New GridEXTable
        With gxDeposits.RootTable.Columns
            .Add("ID").Visible = False
            .Add("DType").Caption = "Type"
            .Add("Deposit").Caption = "Date"
            .Add("Amount")
            .Add("Comments")
            .Add("Pay Period")
            .Add("Created By")
            .Add("Created On")
            .Add("Img_ID").Visible = False
            .Add("DepositType").Visible = False
        End With

        gxDandE.RootTable = New GridEXTable
        With gxDandE.RootTable.Columns
            .Add("ID").Visible = False
            .Add("DType").Caption = "Type"
            .Add("Deposit").Caption = "Date"
            .Add("Amount")
            .Add("Comments")
            .Add("Pay Period")
            .Add("Created By")
            .Add("Created On")
            .Add("Img_ID").Visible = False
            .Add("DepositType").Visible = False
            .Add("Tech")
        End With
        gxDeposits.RootTable.SortKeys.Add("Deposit")
        gxDandE.RootTable.SortKeys.Add("Deposit")

        'Call UID| Attached Forms|DI|Invoice #|Status|Cash|CC|Billed|Check|TC|Account|Tech|Labor|Parts|Tax|CoG|Paid Labor|Paid Parts|Gross|Customer Name|Date|Task|Auth Adj|Notes|Pay Adj|Tax Area|Surcharge|OOA|HolHaz|  (offsceen: ||Master Acount||DT Complete|Audited)|
        gxDetails.RootTable = New GridEXTable
        ' Columns are added by position, and the Column_Order indexes used by ReOrder_Columns
        ' count from CallUID at 0. Inserting or moving a column here shifts every saved index
        ' after it.
        With gxDetails.RootTable.Columns
            .Add("CallUID").Visible = False
            .Add("Attached Forms").Visible = False
            .Add("DI", ColumnType.Image)
            .Add("Invoice #")
            .Add("Status")
            ' The money format has three sections: positive, negative and zero. Example: 12.5
            ' shows $12.50, -12.5 shows ($12.50), and 0 shows a blank.
            gxDetails.RootTable.Columns.Add("Cash").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("CC").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Billed").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Check").FormatString = "$0.00;($0.00); "
            .Add("Account")
            .Add("TC")
            gxDetails.RootTable.Columns.Add("Labor").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Parts").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Tax").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("CoG").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Paid Labor").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Paid Parts").FormatString = "$0.00;($0.00); "
            gxDetails.RootTable.Columns.Add("Gross").FormatString = "$0.00;($0.00); "
            .Add("Customer Name")
            gxDetails.RootTable.Columns.Add("Date").FormatString = "M/d/yyyy"

            .Add("Task")
            .Add("Auth Adj")
            .Add("Notes")

            .Add("Pay Adj")
            .Add("Tax Area")

            gxDetails.RootTable.Columns.Add("Surcharge").FormatString = "$0.00;($0.00); "
            With gxDetails.RootTable.Columns.Add("Quoted")
                .Visible = Settingsx.Accounting.Column__Quoted
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Pay%")
                .Visible = Settingsx.Accounting.Column__PayPercent
                ' The percent format multiplies by 100: 0.25 shows 25%, -0.1 shows -10%, and zero
                ' shows a blank.
                .FormatString = "0%;-0%; "
            End With
            With gxDetails.RootTable.Columns.Add("Labor%")
                .Visible = Settingsx.Accounting.Column__LaborPercent
                .FormatString = "0%;-0%; "
            End With
            gxDetails.RootTable.Columns.Add("HolHaz").Visible = Settingsx.Accounting.Column__HolHaz
            gxDetails.RootTable.Columns.Add("OOA").Visible = Settingsx.Accounting.Column__OOA

            gxDetails.RootTable.Columns.Add("PO").Visible = Settingsx.Accounting.Column__PO
            gxDetails.RootTable.Columns.Add("CC L4").Visible = Settingsx.Accounting.Column__Credit_Last_4

            ' Adds six hidden columns keyed AA1 to AA6, each 80 wide. The totals grid gets the
            ' same keys.
            For c = 1 To 6
                With gxDetails.RootTable.Columns.Add("AA" & c.ToString)
                    .Visible = False
                    .Width = 80
                End With
            Next

            With gxDetails.RootTable.Columns.Add("Service Labor")
                .Visible = Settingsx.Accounting.Column__Service_Labor
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Service Labor Pay")
                .Visible = Settingsx.Accounting.Column__Service_Labor
                .FormatString = "$0.00;($0.00); "
            End With
            gxDetails.RootTable.Columns.Add("Location")


            With gxDetails.RootTable.Columns.Add("Parts (Taxed)")
                .Visible = Settingsx.Accounting.Column__Parts_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Parts (Non-Taxed)")
                .Visible = Settingsx.Accounting.Column__Parts_Non_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Labor (Taxed)")
                .Visible = Settingsx.Accounting.Column__Labor_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Labor (Non-Taxed)")
                .Visible = Settingsx.Accounting.Column__Labor_Non_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Surcharge (Taxed)")
                .Visible = Settingsx.Accounting.Column__Surcharge_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Surcharge (Non-Taxed)")
                .Visible = Settingsx.Accounting.Column__Surcharge_Non_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Parts/Labor/Surcharge (Taxed)")
                .Visible = Settingsx.Accounting.Column__Parts_Labor_Surcharge_Taxed
                .FormatString = "$0.00;($0.00); "
            End With
            With gxDetails.RootTable.Columns.Add("Parts/Labor/Surcharge (Non-Taxed)")
                .Visible = Settingsx.Accounting.Column__Parts_Labor_Surcharge_Non_Taxed
                .FormatString = "$0.00;($0.00); "
            End With

            gxDetails.RootTable.Columns.Add("Tech").Visible = Settingsx.Accounting.Column__Tech_Assigned
            gxDetails.RootTable.Columns.Add("DT Completed").Visible = Settingsx.Accounting.Column__DT_Completed

        End With


        'CALL_UID
        gxDetails__Total.RootTable = New GridEXTable
        ' Each gxDetails key is looked up here by ReOrder_Columns, so any key added to gxDetails
        ' needs a matching column in this grid. Blank captions leave the unsummed columns
        ' unlabeled.
        With gxDetails__Total.RootTable.Columns
            .Add("CallUID").Visible = False
            .Add("Attached Forms").Visible = False
            .Add("DI")
            ' In the totals row the invoice column holds a count, so it is captioned as one.
            .Add("Invoice #").Caption = "Inv Count"
            .Add("Status").Caption = ""
            .Add("Cash")
            .Add("CC")
            .Add("Billed")
            .Add("Check")
            .Add("Account").Caption = ""
            .Add("TC").Caption = ""
            .Add("Labor")
            .Add("Parts")
            .Add("Tax")
            .Add("CoG")
            .Add("Paid Labor")
            .Add("Paid Parts")
            .Add("Gross")
            .Add("Customer Name").Caption = ""
            .Add("Date").Caption = ""
            .Add("Task").Caption = ""
            .Add("Auth Adj").Caption = ""
            .Add("Notes").Caption = ""
            .Add("Pay Adj").Caption = ""
            .Add("Tax Area").Caption = ""
            .Add("Surcharge").Caption = ""
            .Add("Quoted").Caption = ""
            .Add("Pay%").Caption = ""
            .Add("Labor%").Caption = ""
            .Add("HolHaz").Caption = ""
            .Add("OOA").Caption = ""
            .Add("PO").Caption = ""
            .Add("CC L4").Caption = ""

            .Add("Parts (Taxed)").Caption = ""
            .Add("Parts (Non-Taxed)").Caption = ""
            .Add("Labor (Taxed)").Caption = ""
            .Add("Labor (Non-Taxed)").Caption = ""
            .Add("Surcharge (Taxed)").Caption = ""
            .Add("Surcharge (Non-Taxed)").Caption = ""

            .Add("Parts/Labor/Surcharge (Taxed)").Caption = ""
            .Add("Parts/Labor/Surcharge (Non-Taxed)").Caption = ""

            .Add("Tech").Caption = ""
            .Add("DT Completed").Caption = ""

            For c = 1 To 6
                With gxDetails__Total.RootTable.Columns.Add("AA" & c.ToString)
                    .Visible = False
                    .Width = 80
                End With
            Next

            gxDetails__Total.RootTable.Columns.Add("Service Labor").FormatString = "$0.00;($0.00); "
            gxDetails__Total.RootTable.Columns.Add("Service Labor Pay").FormatString = "$0.00;($0.00); "
            gxDetails__Total.RootTable.Columns.Add("Location")

        End With
        ' Details sort by invoice number, while the totals grid gets no sort key.
        gxDetails.RootTable.SortKeys.Add("Invoice #")

        gxTech_List.RootTable = New GridEXTable
        gxTech_List.RootTable.Columns.Add("PID").Visible = False
        gxTech_List.RootTable.Columns.Add("Tech")
        gxTech_List.RootTable.Columns.Add("ID")
        gxTech_List.RootTable.Columns.Add("Title")
        gxTech_List.RootTable.Columns.Add("Complete")
        ' Key and caption differ here. Code that reads this column must use the key 'Uncofirmed'.
        gxTech_List.RootTable.Columns.Add("Uncofirmed").Caption = "Unconfirmed"
        gxTech_List.RootTable.Columns.Add("Pending")
        gxTech_List.RootTable.Columns.Add("Confirmed")
        gxTech_List.RootTable.Columns.Add("Unreported")
        gxTech_List.RootTable.Columns.Add("PerC").Visible = False
        gxTech_List.RootTable.SortKeys.Add("Tech")

        ' Three columns: a field name, an unlabeled count and its value.
        gxSide_Totals.RootTable = New GridEXTable
        gxSide_Totals.RootTable.Columns.Add("Field")
        gxSide_Totals.RootTable.Columns.Add("Count").Caption = ""
        gxSide_Totals.RootTable.Columns.Add("Value")

        gxLocs.RootTable = New GridEXTable
        With gxLocs.RootTable.Columns
            .Add("LID").Visible = False
            .Add("GID").Visible = False
            .Add("Location")
            .Add("Complete")
            ' Same key and caption split as in the tech list.
            .Add("Uncofirmed").Caption = "Unconfirmed"
            .Add("Pending")
            .Add("Confirmed")
            .Add("Unreported")
            .Add("PerC").Visible = False

        End With
        gxLocs.RootTable.SortKeys.Add("Location")


    End Sub
    ''' <summary>
    ''' Starts the paged digital invoice pull for the selected tech, and does nothing if no tech is
    ''' selected. Pull_digital_Invoices__Step handles each response and asks for the next page.
    ''' </summary>
    Private Sub Pull_Digital_Invoices()
        '3. puller invoice into wrapers
        If IsNothing(Selected_Tech) Then Exit Sub
        ' Stays disabled until the last page of the second table arrives.
        PullDigitalInvoicesToolStripMenuItem.Enabled = False
        ' The pull covers whole days, from the from-date through the to-date, and is sent in UTC.
        Pull_Calls__DT_Start = CDate(CStr(dtpFrom.Value.Date) & " 00:00:00")
        Pull_Calls__DT_End = CDate(CStr(dtpTo.Value.Date) & " 23:59:59")
        ' The list is cleared only here, so pages from both tables collect in it.
        Digital_Invoice_List.Clear()


        Dim s_out = ""
        ' Start, end and tech ID, each followed by the same separator, make up one request string.
        s_out = s_out & get_SDT(Pull_Calls__DT_Start.ToUniversalTime) & "A(2k" & 1
        s_out = s_out & get_SDT(Pull_Calls__DT_End.ToUniversalTime) & "A(2k" & 1
        s_out = s_out & Selected_Tech.ID & "A(2k" & 1

        ' Stays True while pages are still pending.
        Pull_DI_Active = True
        ' The old table starts at 0. The new table (110) is requested once the old table finishes.
        WCF_Engine.SendData(101, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {s_out}, {0}, Nothing)

    End Sub
    Private Sub Pull_digital_Invoices__Step(r As WCF_Engine.Request_Details, Optional is_Old_Table As Boolean = True)
        Dim new_start As Long = 0
        Dim x = r.Results
        Dim loops As Integer = 0
        While Not String.IsNullOrEmpty(x)
            Dim temp = Cut(x, "L$25u")
            Dim t_1 = Cut(temp, "9*22a")
            Dim temp_EI As New Invoice_Builder
            temp_EI.Decompile_Closed(t_1)
            'Invoice_Auto, Invoice_Number__Tech, Invoice_Number__Loc, Call_ID_Tracker, GMT_Created, Call_UID
            temp_EI.Invoice_Auto = sLong(Cut(temp, "9*22a"))
            temp_EI.Invoice_Number__Tech = sLong(Cut(temp, "9*22a"))
            temp_EI.Invoice_Number__Loc = sLong(Cut(temp, "9*22a"))
            temp_EI.call_id_tracker = sLong(Cut(temp, "9*22a"))
            temp_EI.GMT_Created = set_SDT(Cut(temp, "9*22a"))
            temp_EI.Call_UID = sGuid(Cut(temp, "9*22a"))

            Digital_Invoice_List.Add(temp_EI)

            loops += 1
            ' new_start ends as the highest Invoice_Auto on the page, which is where the next page
            ' request starts.
            If temp_EI.Invoice_Auto > new_start Then new_start = temp_EI.Invoice_Auto

            'Record it into the call
            Dim temp_call As ACall__Detail = get_Call(temp_EI.Call_UID)
            ' An invoice whose call get_Call can't find stays in the list without a link to a
            ' call.
            If Not IsNothing(temp_call) Then temp_call.EI = temp_EI
        End While

        ' A page of exactly 100 records means more may follow, so the same table is asked again
        ' from new_start, with r.s1 passed back as the string parameter. Fewer than 100 means the
        ' table is finished. Example: 250 invoices arrive as 100, 100 and 50. A table holding
        ' exactly 100 takes one more request, which returns none and leaves loops at 0.
        If loops = 100 Then
            If is_Old_Table Then
                WCF_Engine.SendData(101, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {r.s1}, {new_start}, Nothing)
            Else
                WCF_Engine.SendData(110, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {r.s1}, {new_start, Selected_MA.AutoNum}, Nothing)
            End If
        Else
            'done pulling di's
            If is_Old_Table Then
                ' Once the old table is finished, the new one is requested from 0 along with the
                ' master account ID.
                WCF_Engine.SendData(110, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {r.s1}, {CLng(0), Selected_MA.AutoNum}, Nothing)
            Else
                ' Only the final page of the new table re-enables the menu item.
                PullDigitalInvoicesToolStripMenuItem.Enabled = True

                'if we are in loc mode, DO nothing with this. This is only preload for listings.
                If Not Location__Mode Then
                    ' Pull_DI_Active is cleared only on this branch.
                    Pull_DI_Active = False
                    ' The list form is created once and reused. Its closing handler sets
                    ' frmDigital_Invoices to Nothing, so the next pull creates a new form.
                    If IsNothing(frmDigital_Invoices) Then
                        frmDigital_Invoices = New frm_Accounting__Pro__DI(Me)
                        frmDigital_Invoices.Visible = True
                        AddHandler frmDigital_Invoices.FormClosing, AddressOf frmDigital_Invoices__Closing
                        AddHandler frmDigital_Invoices.Open_Invoice, AddressOf frmDigital_Invoices__Open_Invoice
                    End If

                    ' Show_Jobs receives the full list collected from both tables before
                    ' Run_Comparison runs.
                    frmDigital_Invoices.Show_Jobs(Digital_Invoice_List)
                    frmDigital_Invoices.Run_Comparison()

                End If

                ' Runs in both modes once the pull is complete.
                Refresh_Detail_List(False, False)


            End If


        End If
    End Sub

    Private Sub frmDigital_Invoices__Closing(sender As Object, e As FormClosingEventArgs)
        ' Clearing the reference makes the next completed pull open a fresh list form.
        frmDigital_Invoices = Nothing
    End Sub
    Private Sub frmDigital_Invoices__Open_Invoice(tracking_id As Long)
        'pop open the active job screen after finding the path 
        For Each tempCall In Working_Jobs
            ' Only the first working job with a matching tracking ID is used, and nothing is sent
            ' if none matches.
            If tempCall.Call_Tracking_ID = tracking_id Then
                ' Request 155 is sent for the job's location, with its target table, master
                ' account and call UID.
                WCF_Engine.Send_Data__Phaseout(155, tempCall.Loc_ID, WCF_Engine.Sections.Active_Jobs, My_Page_ID, {tempCall.Target_Table.ToString}, {tempCall.MA_ID}, {tempCall.Call_UID})
                Exit For
            End If
        Next
    End Sub


End Class
