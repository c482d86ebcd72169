''' <summary>
''' Requests a tax report from the remote service and shows the delimited reply in a list view, with
''' one row per tax location and then grand totals. Loading stores the form in the shared frmR_Tax
''' variable and subscribes to the shared response event. Closing unsubscribes, and disposal clears
''' that variable. The pull button checks that a location is selected, disables itself and sends a
''' request tagged with this form's page id. Only replies carrying that id are run on the UI thread
''' and parsed, after which the results tab is shown.
''' </summary>
Public Class frm_Report__Tax


    Private Sub frm_Report__Tax_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Clears the shared reference so other code does not keep reaching a disposed form.
        frmR_Tax = Nothing
    End Sub

    Private Sub frm_Report__Tax_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Published here so other code can find the open instance until Disposed clears it again.
        frmR_Tax = Me
        Icon = My.Resources.icon_report
        rf.Setup(Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0)

        ' Paired with the RemoveHandler in FormClosing; without that removal the shared event
        ' would keep calling this closed form.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Dim Approved_MAs As New List(Of Long)
    ''' <summary>
    ''' Fetched once per form instance and sent with each request, so replies meant for other forms
    ''' on the same shared event can be told apart.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    Dim oTax As Boolean
    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' The event is raised for every reply, so anything without this form's page id is ignored.
        If r.Page_ID = my_page_id Then
            Try
                ' Invoke runs the handler on the form's own thread. Any exception it raises,
                ' including one from parsing, is swallowed here, and in that case the pull button
                ' is not re-enabled.
                Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Both request types use the same parser, and the button is enabled again only after the
        ' report has been drawn.
        Select Case r.header
            Case IDSS.WCF_Engine.Builder.REQUEST_TYPE.pull_acct_taxes
                Show_Tax_Report_v7(r.Results)
                buttPullv7.Enabled = True

            Case IDSS.WCF_Engine.Builder.REQUEST_TYPE.tax_report_V3
                Show_Tax_Report_v7(r.Results)
                buttPullv7.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' results holds records split by lvDivider, and each record holds fields split by dvDivider.
    ''' The fields are read in this order: location name, tax, taxed labor, non-taxed labor, taxed
    ''' parts, non-taxed parts, taxed surcharge, non-taxed surcharge.
    ''' </summary>
    Private Sub Show_Tax_Report_v7(ByVal results As String)

        Dim tax_loc_name As String
        Dim tax_amt, labor_amt, non_labor_amt, parts_amt, non_parts_amt, surch_amt, non_surch_amt As Decimal
        Dim taxed_tax_total As Decimal = 0
        Dim taxed_labor_total As Decimal = 0
        Dim non_labor_total As Decimal = 0
        Dim taxed_parts_total As Decimal = 0
        Dim non_parts_total As Decimal = 0
        Dim taxed_surch_total As Decimal = 0
        Dim non_surch_total As Decimal = 0

        Dim dvDivider As String = "S93#"
        Dim lvDivider As String = "Z391"

        ' Columns and items are rebuilt on every call, so a new pull replaces the previous report
        ' completely.
        lvOutput.Columns.Clear()
        lvOutput.Columns.Add("Tax Location", 200, HorizontalAlignment.Left)
        lvOutput.Columns.Add("Labor", 100, HorizontalAlignment.Center)
        lvOutput.Columns.Add("Parts", 100, HorizontalAlignment.Center)
        lvOutput.Columns.Add("Surcharge", 100, HorizontalAlignment.Center)
        lvOutput.Columns.Add("Tax", 100, HorizontalAlignment.Center)

        lvOutput.Items.Clear()
        ' The loop ends only when results becomes empty, so it relies on each Cut call shortening
        ' results.
        While Not String.IsNullOrEmpty(results)
            Dim curr As String = Cut(results, lvDivider)

            tax_loc_name = Cut(curr, dvDivider)
            ' For example, "Main|5" becomes "Main (5)". An empty name stays empty and gets no
            ' parentheses.
            If Not String.IsNullOrEmpty(tax_loc_name) Then
                tax_loc_name = tax_loc_name.Replace("|", " (") & ")"
            End If
            ' The order of these Cut calls is the field order of each record, so reordering them
            ' would shift every column.
            tax_amt = sDecimal(Cut(curr, dvDivider))
            labor_amt = sDecimal(Cut(curr, dvDivider))
            non_labor_amt = sDecimal(Cut(curr, dvDivider))
            parts_amt = sDecimal(Cut(curr, dvDivider))
            non_parts_amt = sDecimal(Cut(curr, dvDivider))
            surch_amt = sDecimal(Cut(curr, dvDivider))
            non_surch_amt = sDecimal(Cut(curr, dvDivider))

            taxed_tax_total += tax_amt
            taxed_labor_total += labor_amt
            non_labor_total += non_labor_amt
            taxed_parts_total += parts_amt
            non_parts_total += non_parts_amt
            taxed_surch_total += surch_amt
            non_surch_total += non_surch_amt

            ' Each location row shows only the taxed amounts. Non-taxed amounts appear only in the
            ' totals below.
            Dim lvi As New ListViewItem(tax_loc_name)
            lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(labor_amt))
            lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(parts_amt))
            lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(surch_amt))
            lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(tax_amt))
            lvOutput.Items.Add(lvi)

        End While
        ' Sums the non-taxed amounts over all locations. The tax column is left blank because no
        ' tax applies to these amounts.
        Dim tmp_lvi As New ListViewItem("Non Taxed")

        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_labor_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_parts_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_surch_total))
        tmp_lvi.SubItems.Add("")
        lvOutput.Items.Add(tmp_lvi)

        ' A blank gray row separates the location rows from the grand total block.
        Dim x As New ListViewItem("")
        x.BackColor = Color.Gray
        lvOutput.Items.Add(x)

        lvOutput.Items.Add("Grand Total")

        ' The same non-taxed totals are repeated inside the grand total block.
        tmp_lvi = New ListViewItem("Non Taxed")
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_labor_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_parts_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(non_surch_total))
        tmp_lvi.SubItems.Add("")
        lvOutput.Items.Add(tmp_lvi)

        tmp_lvi = New ListViewItem("Taxed")

        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(taxed_labor_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(taxed_parts_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(taxed_surch_total))
        tmp_lvi.SubItems.Add(IDSS.Currency.Empty_Or_Money(taxed_tax_total))

        lvOutput.Items.Add(tmp_lvi)

        x = New ListViewItem
        x.BackColor = Color.Gray
        lvOutput.Items.Add(x)

        ' Switches to the results tab and plays a sound once the list is filled.
        TabControl1.SelectTab(1)
        Play_Sound(1)
    End Sub
    Private Sub Refresh_Location_List()
    End Sub

    Private Sub buttExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttExport.Click
        WindowState = FormWindowState.Minimized
        If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized
        ' Minimizes this form, and frmNewReports when it is open, before handing the list view to
        ' the exporter.
        IDSS.Export_PHASEOUT.v2(lvOutput, "Tax", "", "")
    End Sub
    Private Sub buttPullReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttPullReport.Click

    End Sub
    ''' <summary>
    ''' Parses a reply whose fields are split by "&lt;": location, sub total, tax total and tax
    ''' data. The tax data holds backtick-separated labor, parts and tax triples for eleven tax
    ''' slots.
    ''' </summary>
    Private Sub Show_Tax_Report(ByVal sData As String)

        Dim y, i As Integer
        Dim Labor As Double
        Dim Parts As Double
        Dim Tax As Double
        Dim Loc As String
        Dim Sub_Total As Double
        Dim Tax_Total As Double
        Dim Tax_Data As String
        Dim Labor_Total As Double = 0
        Dim Parts_Total As Double = 0
        Dim Tax_Grand_Total As Double = 0
        Dim TotalNonTaxed_Labor As Double = 0
        Dim TotalNonTaxed_Parts As Double = 0
        oTax = True

        lvOutput.Columns.Clear()
        lvOutput.Columns.Add("Tax Location", 100, HorizontalAlignment.Left)
        lvOutput.Columns.Add("Labor", 100, HorizontalAlignment.Center)
        lvOutput.Columns.Add("Parts", 100, HorizontalAlignment.Center)
        lvOutput.Columns.Add("Tax", 100, HorizontalAlignment.Center)
        lvOutput.Items.Clear()

        Dim x As ListViewItem
        While sData <> ""
            Loc = CutIt(sData, "<")
            Sub_Total = Val(CutIt(sData, "<"))
            Tax_Total = Val(CutIt(sData, "<"))
            Tax_Data = CutIt(sData, "<")
            ' Looks up the location by name starting at index 1. If the loop finishes with no
            ' match, i is set to 0 so that the tax names come from entry 0.
            For i = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(i).Loc_Name = Loc Then
                    GoTo Got_It
                End If
            Next
            i = 0
Got_It:     lvOutput.Items.Add(Loc)
            ' The per-location sub total is added to non-taxed labor, and the tax total to
            ' non-taxed parts.
            TotalNonTaxed_Labor += Sub_Total
            TotalNonTaxed_Parts += Tax_Total
            For y = 0 To 10
                Labor = Val(CutIt(Tax_Data, "`"))
                Parts = Val(CutIt(Tax_Data, "`"))
                Tax = Val(CutIt(Tax_Data, "`"))
                ' A slot is skipped when its three values sum to zero. For example, labor 5, parts
                ' -5 and tax 0 gives no row.
                If Labor + Parts + Tax <> 0 Then
                    Dim lvi As New ListViewItem
                    ' Uses the location's own tax name for the slot. If that name is empty, slot 0
                    ' is labeled "General" and every other slot gets a fixed placeholder.
                    lvi.Text = IIf(Locs.Location(i).Tax_Name(y) = "", IIf(y = 0, "General", "*tax title removed*"), Locs.Location(i).Tax_Name(y))
                    lvi.SubItems.Add(String.Format("{0:c}", Labor))
                    lvi.SubItems.Add(String.Format("{0:c}", Parts))
                    lvi.SubItems.Add(String.Format("{0:c}", Tax))
                    Labor_Total += Labor
                    Parts_Total += Parts
                    Tax_Grand_Total += Tax
                    lvOutput.Items.Add(lvi)
                End If
            Next

            x = New ListViewItem("Non Taxed")
            x.SubItems.Add(String.Format("{0:c}", Sub_Total))
            x.SubItems.Add(String.Format("{0:c}", Tax_Total))
            x.SubItems.Add("-")
            lvOutput.Items.Add(x)

            x = New ListViewItem("")
            x.BackColor = Color.Gray
            lvOutput.Items.Add(x)
        End While
        ' Totals here cover only the slot rows that were shown, because zero-sum slots never reach
        ' the running totals.
        lvOutput.Items.Add("Grand Total")
        x = New ListViewItem("")
        x.SubItems.Add(String.Format("{0:c}", Labor_Total))
        x.SubItems.Add(String.Format("{0:c}", Parts_Total))
        x.SubItems.Add(String.Format("{0:c}", Tax_Grand_Total))

        lvOutput.Items.Add(x)

        x = New ListViewItem("Non Taxed")
        x.SubItems.Add(String.Format("{0:c}", TotalNonTaxed_Labor))
        x.SubItems.Add(String.Format("{0:c}", TotalNonTaxed_Parts))
        x.SubItems.Add("-")
        lvOutput.Items.Add(x)

        x = New ListViewItem
        x.BackColor = Color.Gray
        lvOutput.Items.Add(x)

    End Sub

    Private Sub frm_Report__Tax_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Undoes the AddHandler from Load so replies stop reaching this form once it closes.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub buttPullv7_Click(sender As Object, e As EventArgs) Handles buttPullv7.Click
        ' No request is sent until a location is chosen.
        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If
        ' Disabled so a second request cannot be sent while one is pending.
        ' Connection__Response__Action enables it again.
        buttPullv7.Enabled = False
        ' The request carries my_page_id so that Connection__Response accepts only its own reply.
        IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.Builder.REQUEST_TYPE.tax_report_V3, IDSS.WCF_Engine.Sections.Reporting, 0, my_page_id, _
                                {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT}, _
                                {rf.getMA_ID}, Nothing)
    End Sub
    Private Sub old_report()
    End Sub

End Class
