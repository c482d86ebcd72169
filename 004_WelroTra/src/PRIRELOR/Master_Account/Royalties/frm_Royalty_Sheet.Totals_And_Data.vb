' Recomputes the royalty sheet's subtotals, rate payments and grand totals whenever one of its
' text boxes changes, acts on server replies to report submits and updates, and fills the screen
' for viewing or editing an existing report. An edit runs TextBoxes_TextChanged, which rebuilds
' each group's subtotal and payment, then Calc_TOTS for the section totals, which ends in
' Final_TOTS for the overall royalty and Calc_GROSS for the gross of all collected sales. Every
' figure is read from and written back to the form's text boxes, so the boxes are the shared state
' and each step needs the previous one to have written its outputs first. Replies come in through
' Connection__Data_Arrived, are filtered to this page and run on the form's thread with Me.Invoke.
Imports WelroTra.WebView2__REV2.form__Base

Namespace PRIRELOR.Master_Account.Royalties
Partial Public Class frm_Royalty_Sheet
    Inherits Form

#Region "Calculations"
    ''' <summary>
    ''' One handler for every input and output box on the sheet. Several outputs it writes
    ''' (subtotals, payments, totals) are in this same Handles list, so each write re-enters the
    ''' handler. The re-entry stops because WinForms raises no TextChanged when a box is given the
    ''' text it already holds.
    ''' </summary>
    Private Sub TextBoxes_TextChanged(sender As Object, e As EventArgs) Handles txtAd_Totals.TextChanged, txtCDU_CM_Num.TextChanged, txtRoyalty_NA_Sales.TextChanged, txtTotal_Open_Royalty.TextChanged, txtTrunk_CM_Num.TextChanged, txtOU_Rate_NA_Sales.TextChanged, txtService_CM_Num.TextChanged, txtSub_NA_Sales.TextChanged, txtGOA_CM_Num.TextChanged, txtTax_NA_Sales.TextChanged, txtEDU_CM_Num.TextChanged, TextBox48.TextChanged, txtDead_Call.TextChanged, TextBox49.TextChanged, txtTax_CM_Num.TextChanged, txtGOA_NA_Sales.TextChanged, TextBox24.TextChanged, TextBox51.TextChanged, TextBox27.TextChanged, txtTrunk_NA_Sales.TextChanged, TextBox30.TextChanged, txtCDU_NA_Sales.TextChanged, txtCDU_CM_Sales.TextChanged, TextBox54.TextChanged, txtTrunk_CM_Sales.TextChanged, TextBox55.TextChanged, txtService_CM_Sales.TextChanged, TextBox56.TextChanged, TextBox41.TextChanged, TextBox57.TextChanged, TextBox40.TextChanged, TextBox58.TextChanged, TextBox39.TextChanged, TextBox59.TextChanged, txtTax_CM_Sales.TextChanged, txtGOA_NA_Num.TextChanged, txtSub_CM_Sales.TextChanged, TextBox61.TextChanged, txtOU_Rate_CM_Sales.TextChanged, txtTrunk_NA_Num.TextChanged, txtRoyalty_CM_Sales.TextChanged, txtCDU_NA_Num.TextChanged, txtCDU_MC_Num.TextChanged, txtTrunk_MC_Num.TextChanged, txtRoyalty_MC_Sales.TextChanged, TextBox26.TextChanged, txtOU_Rate_MC_Sales.TextChanged, txtGOA_MC_Num.TextChanged, txtSub_MC_Sales.TextChanged, TextBox23.TextChanged, txtTax_MC_Sales.TextChanged, TextBox22.TextChanged, TextBox7.TextChanged, TextBox20.TextChanged, TextBox8.TextChanged, TextBox19.TextChanged, txtGOA_MC_Sales.TextChanged, TextBox17.TextChanged, TextBox11.TextChanged, TextBox16.TextChanged, txtTrunk_MC_Sales.TextChanged, txtCDU_MC_Sales.TextChanged, txtTotal_Royalty.TextChanged, txtAD_Fee.TextChanged, txtAD_Gross.TextChanged, txtRoad_Totals.TextChanged, txtTire_CM_Num.TextChanged, txtJump_CM_Num.TextChanged, txtFuel_CM_Num.TextChanged, txtRA_Payment_NA.TextChanged, txtOther_CM_Num.TextChanged, txtRA_Rate_NA_Sales.TextChanged, TextBox73.TextChanged, txtRA_Sub_NA_Sales.TextChanged, TextBox75.TextChanged, txtRA_Tax_NA.TextChanged, TextBox77.TextChanged, txtOther_NA_Sales.TextChanged, TextBox79.TextChanged, txtFuel_NA_Sales.TextChanged, txtJump_NA_Sales.TextChanged, txtTire_NA_Sales.TextChanged, txtTire_CM_Sales.TextChanged, txtJump_CM_Sales.TextChanged, txtFuel_CM_Sales.TextChanged, TextBox90.TextChanged, txtOther_CM_Sales.TextChanged, TextBox92.TextChanged, txtRA_Tax_CM.TextChanged, TextBox94.TextChanged, txtRA_Sub_CM_Sales.TextChanged, TextBox96.TextChanged, txtRA_Rate_CM_Sales.TextChanged, txtOther_NA_Num.TextChanged, txtRA_Payment_CM.TextChanged, txtFuel_NA_Num.TextChanged, txtJump_NA_Num.TextChanged, txtTire_NA_Num.TextChanged, txtTire_MC_Num.TextChanged, txtJump_MC_Num.TextChanged, txtFuel_MC_Num.TextChanged, txtOther_MC_Num.TextChanged, txtRA_Payment_MC.TextChanged, TextBox112.TextChanged, txtRA_Rate_MC_Sales.TextChanged, TextBox114.TextChanged, txtRA_Sub_MC_Sales.TextChanged, TextBox116.TextChanged, txtRA_Tax_MC.TextChanged, TextBox118.TextChanged, txtOther_MC_Sales.TextChanged, txtFuel_MC_Sales.TextChanged, txtJump_MC_Sales.TextChanged, txtTire_MC_Sales.TextChanged, txtLS_Totals.TextChanged, txtLS_Service_CM_Num.TextChanged, TextBox83.TextChanged, TextBox86.TextChanged, TextBox101.TextChanged, Label31.TextChanged, TextBox107.TextChanged, txtLS_Payment_NA_Sales.TextChanged, txtLS_Rate_NA_Sales.TextChanged, txtLS_Sub_NA_Sales.TextChanged, txtLS_Tax_NA_Sales.TextChanged, txtLS_Service_NA_Sales.TextChanged, txtLS_Service_CM_Sales.TextChanged, txtLS_Tax_CM_Sales.TextChanged, txtLS_Sub_CM_Sales.TextChanged, txtLS_Rate_CM_Sales.TextChanged, txtLS_Payment_CM_Sales.TextChanged, TextBox140.TextChanged, TextBox142.TextChanged, TextBox144.TextChanged, TextBox145.TextChanged, txtLS_Service_NA_Num.TextChanged, txtLS_Service_MC_Num.TextChanged, TextBox148.TextChanged, TextBox149.TextChanged, TextBox150.TextChanged, TextBox152.TextChanged, txtLS_Payment_MC_Sales.TextChanged, txtLS_Rate_MC_Sales.TextChanged, txtLS_Sub_MC_Sales.TextChanged, txtLS_Tax_MC_Sales.TextChanged, txtLS_Service_MC_Sales.TextChanged, txtOU_Rate_MC2_Sales.TextChanged, txtRA_Payment_MC2.TextChanged, txtRA_Rate_MC2_Sales.TextChanged, txtLS_Rate_MC2_Sales.TextChanged
        ' While Is_View is True nothing is recomputed, so text loaded into the boxes is left
        ' exactly as it was set.
        If Not Is_View Then
            ' New Decimal starts at zero. The three accumulators are reused, being cleared before
            ' each group.
            Dim Open_Royalty_Sales As New Decimal
            Dim RA_Sales As New Decimal
            Dim LS_Sales As New Decimal

#Region "Open Royalties Sales"
            ' Core group subtotal is CDU + Trunk + Service minus Tax. Example: 100 + 50 + 25 - 10
            ' = 165, shown as currency in the current culture.
            Open_Royalty_Sales = 0
            'Core Sales
            Open_Royalty_Sales += Currency.Cleand(txtCDU_CM_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtTrunk_CM_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtService_CM_Sales.Text)
            ' Tax is subtracted, so the subtotal and the royalty are both computed on the amount
            ' net of tax.
            Open_Royalty_Sales -= Currency.Cleand(txtTax_CM_Sales.Text)
            txtSub_CM_Sales.Text = String.Format("{0:c}", Open_Royalty_Sales)
            ' The rate box may carry a percent sign. It is stripped, read as a number and scaled
            ' by 0.01, and the product is taken in Double. Example: a subtotal of 165 with a rate
            ' text of "6%" gives 6 * 0.01 = 0.06, so the payment is 9.9, shown as 9.90 in currency
            ' format.
            txtRoyalty_CM_Sales.Text = String.Format("{0:c}", (CDbl(Open_Royalty_Sales) * (CDbl(Currency.Cleand(txtOU_Rate_CM_Sales.Text.Replace("%", ""))) * 0.01)))
            'RC<25 Sales
            Open_Royalty_Sales = 0
            ' The RC<25 and NA groups add GOA sales where the core group adds Service sales. The
            ' rest of the formula is the same.
            Open_Royalty_Sales += Currency.Cleand(txtCDU_MC_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtTrunk_MC_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtGOA_MC_Sales.Text)
            Open_Royalty_Sales -= Currency.Cleand(txtTax_MC_Sales.Text)
            txtSub_MC_Sales.Text = String.Format("{0:c}", Open_Royalty_Sales)
            txtRoyalty_MC_Sales.Text = String.Format("{0:c}", (CDbl(Open_Royalty_Sales) * (CDbl(Currency.Cleand(txtOU_Rate_MC_Sales.Text.Replace("%", ""))) * 0.01)))
            'NA Sales
            Open_Royalty_Sales = 0
            Open_Royalty_Sales += Currency.Cleand(txtCDU_NA_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtTrunk_NA_Sales.Text)
            Open_Royalty_Sales += Currency.Cleand(txtGOA_NA_Sales.Text)
            Open_Royalty_Sales -= Currency.Cleand(txtTax_NA_Sales.Text)
            txtSub_NA_Sales.Text = String.Format("{0:c}", Open_Royalty_Sales)
            txtRoyalty_NA_Sales.Text = String.Format("{0:c}", (CDbl(Open_Royalty_Sales) * (CDbl(Currency.Cleand(txtOU_Rate_NA_Sales.Text.Replace("%", ""))) * 0.01)))
#End Region

#Region "Road Assist (Normal/G>25)"

#Region "Rate Sales"

            ' Road assist subtotal per group is Tire + Jump + Fuel minus the road assist tax box.
            ' The payment is that subtotal times the group's RA rate percent, computed the same
            ' way as the open royalty payment.
            RA_Sales = 0
            RA_Sales += Currency.Cleand(txtTire_CM_Sales.Text)
            RA_Sales += Currency.Cleand(txtJump_CM_Sales.Text)
            RA_Sales += Currency.Cleand(txtFuel_CM_Sales.Text)
            RA_Sales -= Currency.Cleand(txtRA_Tax_CM.Text)
            txtRA_Sub_CM_Sales.Text = String.Format("{0:c}", RA_Sales)
            ' txtRA_Payment_CM is read back by Calc_TOTS, so this write must happen before the
            ' section totals are taken.
            txtRA_Payment_CM.Text = String.Format("{0:c}", (CDbl(RA_Sales) * (CDbl(Currency.Cleand(txtRA_Rate_CM_Sales.Text.Replace("%", ""))) * 0.01)))

            'MC
            RA_Sales = 0
            RA_Sales += Currency.Cleand(txtTire_MC_Sales.Text)
            RA_Sales += Currency.Cleand(txtJump_MC_Sales.Text)
            RA_Sales += Currency.Cleand(txtFuel_MC_Sales.Text)
            RA_Sales -= Currency.Cleand(txtRA_Tax_MC.Text)
            txtRA_Sub_MC_Sales.Text = String.Format("{0:c}", RA_Sales)
            txtRA_Payment_MC.Text = String.Format("{0:c}", (CDbl(RA_Sales) * (CDbl(Currency.Cleand(txtRA_Rate_MC_Sales.Text.Replace("%", ""))) * 0.01)))

            'NA
            RA_Sales = 0
            RA_Sales += Currency.Cleand(txtTire_NA_Sales.Text)
            RA_Sales += Currency.Cleand(txtJump_NA_Sales.Text)
            RA_Sales += Currency.Cleand(txtFuel_NA_Sales.Text)
            RA_Sales -= Currency.Cleand(txtRA_Tax_NA.Text)
            txtRA_Sub_NA_Sales.Text = String.Format("{0:c}", RA_Sales)
            txtRA_Payment_NA.Text = String.Format("{0:c}", (CDbl(RA_Sales) * (CDbl(Currency.Cleand(txtRA_Rate_NA_Sales.Text.Replace("%", ""))) * 0.01)))

#End Region

#End Region

#Region "Road Assist (Limited Services)"

#Region "Rate Sales"

            'CM
            LS_Sales = 0
            ' Limited services has a single sales line per group, so its subtotal is just Service
            ' minus LS tax.
            LS_Sales += Currency.Cleand(txtLS_Service_CM_Sales.Text)
            LS_Sales -= Currency.Cleand(txtLS_Tax_CM_Sales.Text)
            txtLS_Sub_CM_Sales.Text = String.Format("{0:c}", LS_Sales)
            ' LS payment = LS subtotal * (LS rate percent * 0.01). Example: 200 at "5%" gives 10.
            txtLS_Payment_CM_Sales.Text = String.Format("{0:c}", (CDbl(LS_Sales) * (CDbl(Currency.Cleand(txtLS_Rate_CM_Sales.Text.Replace("%", ""))) * 0.01)))

            'MC
            LS_Sales = 0
            LS_Sales += Currency.Cleand(txtLS_Service_MC_Sales.Text)
            LS_Sales -= Currency.Cleand(txtLS_Tax_MC_Sales.Text)
            txtLS_Sub_MC_Sales.Text = String.Format("{0:c}", LS_Sales)
            txtLS_Payment_MC_Sales.Text = String.Format("{0:c}", (CDbl(LS_Sales) * (CDbl(Currency.Cleand(txtLS_Rate_MC_Sales.Text.Replace("%", ""))) * 0.01)))

            'NA
            LS_Sales = 0
            LS_Sales += Currency.Cleand(txtLS_Service_NA_Sales.Text)
            LS_Sales -= Currency.Cleand(txtLS_Tax_NA_Sales.Text)
            txtLS_Sub_NA_Sales.Text = String.Format("{0:c}", LS_Sales)
            txtLS_Payment_NA_Sales.Text = String.Format("{0:c}", (CDbl(LS_Sales) * (CDbl(Currency.Cleand(txtLS_Rate_NA_Sales.Text.Replace("%", ""))) * 0.01)))

#End Region

#End Region

            ' Must run after all nine group payments above are written, because Calc_TOTS sums
            ' those boxes. Calc_TOTS already reaches Calc_GROSS through Final_TOTS. The second
            ' call reads the same boxes, so it writes the same gross.
            Calc_TOTS()
            Calc_GROSS()
        End If
    End Sub
    ''' <summary>
    ''' Sums the three per-group payments of each section into that section's total box. It takes
    ''' its inputs only from text written by TextBoxes_TextChanged, never from the raw sales boxes.
    ''' </summary>
    Private Sub Calc_TOTS()
        Dim xSales As Decimal
        Dim Totals As Decimal
        Totals = 0
        'Open Royalties
        xSales = 0
        ' Open royalty total = NA + CM + MC royalty payments. Example: 9.90 + 4.00 + 1.10 = 15.00.
        xSales += Currency.Cleand(txtRoyalty_NA_Sales.Text)
        xSales += Currency.Cleand(txtRoyalty_CM_Sales.Text)
        xSales += Currency.Cleand(txtRoyalty_MC_Sales.Text)
        ' Writing a total box raises TextChanged, and the total boxes are in the handler's list.
        ' So this write can re-run the whole calculation until the values stop changing.
        txtTotal_Open_Royalty.Text = xSales.ToString("c")
        'Road Assist
        xSales = 0
        xSales += Currency.Cleand(txtRA_Payment_CM.Text)
        xSales += Currency.Cleand(txtRA_Payment_MC.Text)
        xSales += Currency.Cleand(txtRA_Payment_NA.Text)
        txtRoad_Totals.Text = xSales.ToString("c")
        'LS
        xSales = 0
        xSales += Currency.Cleand(txtLS_Payment_CM_Sales.Text)
        xSales += Currency.Cleand(txtLS_Payment_MC_Sales.Text)
        xSales += Currency.Cleand(txtLS_Payment_NA_Sales.Text)
        txtLS_Totals.Text = xSales.ToString("c")


        ' Final_TOTS reads the three section totals written just above, so it has to come last
        ' here.
        Final_TOTS()
    End Sub
    ''' <summary>
    ''' Adds the open royalty, road assist and limited services section totals into the overall
    ''' royalty box, then refreshes the gross.
    ''' </summary>
    Private Sub Final_TOTS()
        Dim xSales As Decimal
        Dim Totals As Decimal
        xSales = 0
        ' Example: open 15.00 + road 6.00 + LS 10.00 gives a total royalty of 31.00.
        xSales += Currency.Cleand(txtTotal_Open_Royalty.Text)
        xSales += Currency.Cleand(txtRoad_Totals.Text)
        xSales += Currency.Cleand(txtLS_Totals.Text)
        txtTotal_Royalty.Text = String.Format("{0:c}", xSales)
        Totals = 0

        ' Keeps the gross in step whenever the royalty total is rebuilt on its own.
        Calc_GROSS()
    End Sub
    ''' <summary>
    ''' Gross is the plain sum of the collected sales boxes across all groups and sections. No tax
    ''' box is subtracted, unlike the subtotals. Example: core CDU 100 + Trunk 50 + Service 25 alone
    ''' gives 175, while the core subtotal for the same figures with 10 tax is 165.
    ''' </summary>
    Private Sub Calc_GROSS()
        Dim xSales As Decimal
        xSales = 0
        ' Core group: CDU, Trunk and Service sales, the same three lines used in its open royalty
        ' subtotal.
        xSales += Currency.Cleand(txtCDU_CM_Sales.Text)
        xSales += Currency.Cleand(txtTrunk_CM_Sales.Text)
        xSales += Currency.Cleand(txtService_CM_Sales.Text)

        ' RC<25 and NA groups: CDU, Trunk and GOA sales.
        xSales += Currency.Cleand(txtCDU_MC_Sales.Text)
        xSales += Currency.Cleand(txtTrunk_MC_Sales.Text)
        xSales += Currency.Cleand(txtGOA_MC_Sales.Text)

        xSales += Currency.Cleand(txtCDU_NA_Sales.Text)
        xSales += Currency.Cleand(txtTrunk_NA_Sales.Text)
        xSales += Currency.Cleand(txtGOA_NA_Sales.Text)

        ' Road assist: Tire, Jump and Fuel sales for each of the three groups.
        xSales += Currency.Cleand(txtTire_CM_Sales.Text)
        xSales += Currency.Cleand(txtJump_CM_Sales.Text)
        xSales += Currency.Cleand(txtFuel_CM_Sales.Text)

        xSales += Currency.Cleand(txtTire_MC_Sales.Text)
        xSales += Currency.Cleand(txtJump_MC_Sales.Text)
        xSales += Currency.Cleand(txtFuel_MC_Sales.Text)

        xSales += Currency.Cleand(txtTire_NA_Sales.Text)
        xSales += Currency.Cleand(txtJump_NA_Sales.Text)
        xSales += Currency.Cleand(txtFuel_NA_Sales.Text)

        ' Limited services: one service sales line per group.
        xSales += Currency.Cleand(txtLS_Service_CM_Sales.Text)
        xSales += Currency.Cleand(txtLS_Service_MC_Sales.Text)
        xSales += Currency.Cleand(txtLS_Service_NA_Sales.Text)
        'Total
        txtAD_Gross.Text = String.Format("{0:c}", xSales)
    End Sub
#End Region

#Region "Data Manipulation"
    ''' <summary>
    ''' Entry point for server replies. Only replies carrying this form's page id and the Reporting
    ''' section are handled. Any other reply falls through and is ignored.
    ''' </summary>
    Private Sub Connection__Data_Arrived(ByVal r As WCF_Engine.Request_Details)
        ' Me.Invoke runs the action on the form's own thread and waits for it, so the controls are
        ' touched only there. The Return after it is inside the same single-line If.
        If r.Page_ID = my_page_id AndAlso r.Section = WCF_Engine.Sections.Reporting Then Me.Invoke(New Connection__Data_ArrivedDel(AddressOf Connection__Data_Arrived__Action), r) : Return
    End Sub
    ''' <summary>
    ''' Branches on the reply header. Headers other than 300 and 5010 do nothing.
    ''' </summary>
    Private Sub Connection__Data_Arrived__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            ' Reply to a report submit.
            Case 300
                ' In a single-line If every colon-joined statement belongs to its branch. On
                ' failure the submit button is enabled again so the user can retry, and a message
                ' is shown. On success Refresh_List is raised, then the form closes.
                If Not r.Result_to_Boolean Then buttSubmit_Report.Enabled = True : MessageBox.Show("Failed to submit report") Else RaiseEvent Refresh_List() : Me.Close()
            ' Reply to an update of an existing report.
            Case 5010
                ' On success Admin_Update_Record is raised with r.l(0) and r.l(1) converted by
                ' CInt, and the form closes. On failure only a message is shown and the form stays
                ' open.
                If Not r.Result_to_Boolean Then MessageBox.Show("Error Updating Report") Else RaiseEvent Admin_Update_Record(r.l(0), CInt(r.l(1))) : Me.Close()
        End Select
    End Sub
#End Region

#Region "View/Update Report"
    ''' <summary>
    ''' Loads a saved report for viewing or editing.
    ''' </summary>
    Private Sub Show_RR(ByVal data As String)
        ' Page__Reset comes first so that any box Fill_Screen does not set shows the reset
        ' default, not a value left from a previous report.
        Page__Reset()
        Selected_RR = New Royalty_Report__Detail
        Selected_RR.DeCompile(data)
        Fill_Screen(Selected_RR.Data)
        ' The verify box is shown checked and locked, so it cannot be changed for a loaded report.
        cbVerify.Checked = True
        cbVerify.Enabled = False

        ' The submit button is swapped for the post-changes button, so a loaded report can only be
        ' updated, not submitted again.
        buttSubmit_Report.Visible = False

        buttPost_Changes.Visible = True
        buttPost_Changes.Enabled = True

    End Sub
    ''' <summary>
    ''' Returns every input box to its starting value: the advertising fee to "1%", and counts,
    ''' sales and taxes to 0.
    ''' </summary>
    Private Sub Page__Reset()
        ' The fee keeps its percent sign here, unlike the other defaults.
        txtAD_Fee.Text = "1%"
        ' Assigning the integer 0 to Text converts it to the string "0". Each such write on a box
        ' in the handler's list raises TextChanged, so the totals are rebuilt as the reset
        ' proceeds unless Is_View is set.
        txtAD_Gross.Text = 0
        txtAd_Totals.Text = 0

        'Open Royalites
        txtCDU_CM_Num.Text = 0
        txtCDU_CM_Sales.Text = 0
        txtCDU_MC_Num.Text = 0
        txtCDU_MC_Sales.Text = 0
        txtCDU_NA_Num.Text = 0
        txtCDU_NA_Sales.Text = 0

        txtTrunk_CM_Num.Text = 0
        txtTrunk_CM_Sales.Text = 0
        txtTrunk_MC_Num.Text = 0
        txtTrunk_MC_Sales.Text = 0
        txtTrunk_NA_Num.Text = 0
        txtTrunk_NA_Sales.Text = 0

        txtService_CM_Num.Text = 0
        txtService_CM_Sales.Text = 0
        txtGOA_MC_Num.Text = 0
        txtGOA_MC_Sales.Text = 0
        txtGOA_NA_Num.Text = 0
        txtGOA_NA_Sales.Text = 0

        txtEDU_CM_Num.Text = 0
        txtDead_Call.Text = 0

        txtTax_CM_Sales.Text = 0
        txtTax_MC_Sales.Text = 0
        txtTax_NA_Sales.Text = 0

        'RA Rates
        txtTire_CM_Num.Text = 0
        txtTire_CM_Sales.Text = 0
        txtTire_MC_Num.Text = 0
        txtTire_MC_Sales.Text = 0
        txtTire_NA_Num.Text = 0
        txtTire_NA_Sales.Text = 0

        txtJump_CM_Num.Text = 0
        txtJump_CM_Sales.Text = 0
        txtJump_MC_Sales.Text = 0
        txtJump_MC_Num.Text = 0
        txtJump_NA_Num.Text = 0
        txtJump_NA_Sales.Text = 0

        txtFuel_CM_Num.Text = 0
        txtFuel_CM_Sales.Text = 0
        txtFuel_MC_Num.Text = 0
        txtFuel_MC_Sales.Text = 0
        txtFuel_NA_Num.Text = 0
        txtFuel_NA_Sales.Text = 0

        txtOther_CM_Num.Text = 0
        txtOther_CM_Sales.Text = 0
        txtOther_MC_Sales.Text = 0
        txtOther_MC_Num.Text = 0
        txtOther_NA_Num.Text = 0
        txtOther_NA_Sales.Text = 0

        txtRA_Tax_CM.Text = 0
        txtRA_Tax_MC.Text = 0
        txtRA_Tax_NA.Text = 0


        'LS
        txtLS_Service_CM_Num.Text = 0
        txtLS_Service_CM_Sales.Text = 0
        txtLS_Service_MC_Num.Text = 0
        txtLS_Service_MC_Sales.Text = 0

        txtLS_Service_NA_Num.Text = 0
        txtLS_Service_NA_Sales.Text = 0

        txtLS_Tax_CM_Sales.Text = 0
        txtLS_Tax_MC_Sales.Text = 0
        txtLS_Tax_NA_Sales.Text = 0

        txtAD_Gross.Text = 0
        txtAd_Totals.Text = 0


    End Sub
    ''' <summary>
    ''' Copies counts and amounts from four groups into the boxes: xCore for core, xNA for
    ''' non-agent, xRC_25L for RC&lt;25 and xRC_G25 for RC&gt;25. Count boxes take the number as
    ''' text, and most sales boxes are formatted as currency with "c".
    ''' </summary>
    Private Sub Setup_View(ByVal sData As String)
        'XNa is non-agent
        txtCDU_CM_Num.Text = xCore.CDU_Count
        ' Core CDU and Trunk sales are formatted as currency.
        txtCDU_CM_Sales.Text = xCore.CDU_Collected.ToString("c")
        txtCDU_NA_Num.Text = xNA.CDU_Count
        txtCDU_NA_Sales.Text = xNA.CDU_Collected

        txtTrunk_CM_Num.Text = xCore.Trunk_Count
        txtTrunk_CM_Sales.Text = xCore.Trunk_Collected.ToString("c")
        txtTrunk_NA_Num.Text = xNA.Trunk_Count
        txtTrunk_NA_Sales.Text = xNA.Trunk_Collected.ToString("c")

        ' The core Service line is emptied rather than filled.
        txtService_CM_Num.Text = ""
        txtService_CM_Sales.Text = ""

        txtGOA_NA_Num.Text = xNA.RS_GOA_Count
        txtGOA_NA_Sales.Text = xNA.RS_GOA_Collected.ToString("c")

        ' The EDU and dead-call boxes hold one combined figure, the sum of all four groups,
        ' instead of one value per group.
        txtEDU_CM_Num.Text = xCore.EDU_Count + xRC_25L.EDU_Count + xRC_G25.EDU_Count + xNA.EDU_Count
        txtDead_Call.Text = xCore.RS_Dead_Count + xRC_25L.RS_Dead_Count + xRC_G25.RS_Dead_Count + xNA.RS_Dead_Count

        ' The CDU/Trunk tax of each group goes into that group's open royalty tax box.
        ' TextBoxes_TextChanged subtracts it from the subtotal.
        txtTax_CM_Sales.Text = xCore.CDU_Trunk_Tax.ToString("c")
        txtTax_NA_Sales.Text = xNA.CDU_Trunk_Tax.ToString("c")

        'RC<25 is monitor care
        txtCDU_MC_Num.Text = xRC_25L.CDU_Count
        txtCDU_MC_Sales.Text = xRC_25L.CDU_Collected

        txtTrunk_MC_Num.Text = xRC_25L.Trunk_Count
        txtTrunk_MC_Sales.Text = xRC_25L.Trunk_Collected.ToString("c")

        txtGOA_MC_Num.Text = xRC_25L.RS_GOA_Count
        txtGOA_MC_Sales.Text = xRC_25L.RS_GOA_Collected.ToString("c")

        txtTax_MC_Sales.Text = xRC_25L.CDU_Trunk_Tax.ToString("c")

        'RC > 25 is monitor care 2
        txtCDU_MC2_Num.Text = xRC_G25.CDU_Count
        txtCDU_MC2_Sales.Text = xRC_G25.CDU_Collected

        txtTrunk_MC2_Num.Text = xRC_G25.Trunk_Count
        txtTrunk_MC2_Sales.Text = xRC_G25.Trunk_Collected.ToString("c")

        txtGOA_MC2_Num.Text = xRC_G25.RS_GOA_Count
        txtGOA_MC2_Sales.Text = xRC_G25.RS_GOA_Collected.ToString("c")

        txtTax_MC2_Sales.Text = xRC_G25.CDU_Trunk_Tax.ToString("c")

#Region "Road Assist (Normal/G>25)"

        'Rates
        txtTire_CM_Num.Text = xCore.Tire_Count
        txtTire_CM_Sales.Text = xCore.Tire_Collected.ToString("c")
        txtJump_CM_Num.Text = xCore.Jump_Count
        txtJump_CM_Sales.Text = xCore.Jump_Collected.ToString("c")
        txtFuel_CM_Num.Text = xCore.Gas_Count
        txtFuel_CM_Sales.Text = xCore.Gas_Collected.ToString("c")

        'Tax is added to totals
        txtRA_Tax_CM.Text = (xCore.Tire_Tax + xCore.Gas_Tax + xCore.Jump_Tax + xCore.Roadside_Tax).ToString("c")

        ' Roadside count and collected amount fill the Other line for the core group.
        txtOther_CM_Num.Text = xCore.Roadside_Count
        txtOther_CM_Sales.Text = xCore.Roadside_Collected.ToString("c")

        'LS
        'Rates  
        txtLS_Service_CM_Num.Text = xCore.LS_Count
        txtLS_Service_CM_Sales.Text = xCore.LS_Collected.ToString("c")

        'Tax is added to totals
        txtLS_Tax_CM_Sales.Text = xCore.LS_Tax.ToString("c")

        'RC<25 is monitor care
        'Rates
        txtTire_MC_Num.Text = xRC_25L.Tire_Count
        txtTire_MC_Sales.Text = xRC_25L.Tire_Collected.ToString("c")
        txtJump_MC_Num.Text = xRC_25L.Jump_Count
        txtJump_MC_Sales.Text = xRC_25L.Jump_Collected.ToString("c")
        txtFuel_MC_Num.Text = xRC_25L.Gas_Count
        txtFuel_MC_Sales.Text = xRC_25L.Gas_Collected.ToString("c")

        'Tax is added to totals
        txtRA_Tax_MC.Text = (xRC_25L.Tire_Tax + xRC_25L.Gas_Tax + xRC_25L.Jump_Tax + xRC_25L.Roadside_Tax).ToString("c")


        txtOther_MC_Num.Text = xRC_25L.Roadside_Count
        txtOther_MC_Sales.Text = xRC_25L.Roadside_Collected.ToString("c")

        'LS
        'Monitor Care
        'Rates  
        txtLS_Service_MC_Num.Text = xRC_25L.LS_Count
        txtLS_Service_MC_Sales.Text = xRC_25L.LS_Collected.ToString("c")

        'Tax is added to totals
        txtLS_Tax_MC_Sales.Text = xRC_25L.LS_Tax.ToString("c")

        'RC > 25 is monitor care 2
        'Rates
        txtTire_MC2_Num.Text = xRC_G25.Tire_Count
        txtTire_MC2_Sales.Text = xRC_G25.Tire_Collected.ToString("c")
        txtJump_MC2_Num.Text = xRC_G25.Jump_Count
        txtJump_MC2_Sales.Text = xRC_G25.Jump_Collected.ToString("c")
        txtFuel_MC2_Num.Text = xRC_G25.Gas_Count
        txtFuel_MC2_Sales.Text = xRC_G25.Gas_Collected.ToString("c")

        'Tax is added to totals
        txtRA_Tax_MC2.Text = (xRC_G25.Tire_Tax + xRC_G25.Gas_Tax + xRC_G25.Jump_Tax + xRC_G25.Roadside_Tax).ToString("c")

        txtOther_MC2_Num.Text = xRC_G25.Roadside_Count
        txtOther_MC2_Sales.Text = xRC_G25.Roadside_Collected.ToString("c")

        'LS
        'Monitor Care 2
        'Rates  
        txtLS_Service_MC2_Num.Text = xRC_G25.LS_Count
        txtLS_Service_MC2_Sales.Text = xRC_G25.LS_Collected.ToString("c")

        'Tax is added to totals
        txtLS_Tax_MC2_Sales.Text = xRC_G25.LS_Tax.ToString("c")

#End Region

        'Non-Agent
        'Rates
        txtTire_NA_Num.Text = xNA.Tire_Count
        txtTire_NA_Sales.Text = xNA.Tire_Collected.ToString("c")
        txtJump_NA_Num.Text = xNA.Jump_Count
        txtJump_NA_Sales.Text = xNA.Jump_Collected.ToString("c")
        txtFuel_NA_Num.Text = xNA.Gas_Count
        txtFuel_NA_Sales.Text = xNA.Gas_Collected.ToString("c")

        ' Non-agent road assist tax is the same four-part sum, taken from xNA.
        txtRA_Tax_NA.Text = (xNA.Tire_Tax + xNA.Gas_Tax + xNA.Jump_Tax + xNA.Roadside_Tax).ToString("c")

        txtOther_NA_Num.Text = xNA.Roadside_Count
        txtOther_NA_Sales.Text = xNA.Roadside_Collected.ToString("c")

        'LS
        'Rates  
        txtLS_Service_NA_Num.Text = xNA.LS_Count
        txtLS_Service_NA_Sales.Text = xNA.LS_Collected.ToString("c")

        'Tax is added to totals
        txtLS_Tax_NA_Sales.Text = xNA.LS_Tax.ToString("c")

    End Sub
#End Region

End Class
End Namespace
