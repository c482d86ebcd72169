' Keeps a royalty report in this form's text boxes, recalculates its totals, and packs it into a
' delimited string to send through WCF_Engine. Fill_Screen loads a stored record into the boxes.
' Calculate derives the subtotals, royalties, group totals and ad fee from the amounts entered.
' Get_Screen writes the boxes back in the same field order, and the submit and post handlers store
' that string in Selected_RR.Data before sending Selected_RR.Compile() with request code 300 or
' 350. The accept and reject menu items send code 5010 with Selected_RR.AutoNum and a status
' value, and every send also passes my_page_id.
Imports System.IO.Compression
Imports Janus.Windows.GridEX

Namespace PRIRELOR.Master_Account.Royalties
Partial Public Class frm_Royalty_Sheet
    Inherits Form

    Public Delegate Sub Admin_Update_RecordEventHandler(ByVal aid As Long, ByVal New_Status As Integer)
    Private Delegate Sub Connection__Data_ArrivedDel(ByVal r As WCF_Engine.Request_Details)
    Public Delegate Sub Refresh_ListEventHandler()

    ''' <summary>
    ''' The order of the assignments matters. Each result is written to a text box as currency text
    ''' and later lines read it back through sMoney, so subtotals must be written before royalties
    ''' and royalties before totals. Because "c" rounds to the culture's currency decimals, each
    ''' stage adds the rounded amounts shown on screen rather than the exact products.
    ''' </summary>
    Private Sub Calculate()

        ' The CM subtotal adds Service where the other categories add GOA. For example, CDU $100,
        ' Trunk $50, Service $25 and Tax $10 give $165.00.
        txtSub_CM_Sales.Text = (sMoney(txtCDU_CM_Sales.Text) + sMoney(txtTrunk_CM_Sales.Text) + sMoney(txtService_CM_Sales.Text) - sMoney(txtTax_CM_Sales.Text)).ToString("c")
        txtSub_MC_Sales.Text = (sMoney(txtCDU_MC_Sales.Text) + sMoney(txtTrunk_MC_Sales.Text) + sMoney(txtGOA_MC_Sales.Text) - sMoney(txtTax_MC_Sales.Text)).ToString("c")
        txtSub_NA_Sales.Text = (sMoney(txtCDU_NA_Sales.Text) + sMoney(txtTrunk_NA_Sales.Text) + sMoney(txtGOA_NA_Sales.Text) - sMoney(txtTax_NA_Sales.Text)).ToString("c")

        ' The RA subtotal adds Jump, Tire and Fuel and subtracts the RA tax. The Other_*_Sales
        ' boxes that Fill_Screen loads are not part of this sum.
        txtRA_Sub_CM_Sales.Text = (sMoney(txtJump_CM_Sales.Text) + sMoney(txtTire_CM_Sales.Text) + sMoney(txtFuel_CM_Sales.Text) - sMoney(txtRA_Tax_CM.Text)).ToString("c")
        txtRA_Sub_MC_Sales.Text = (sMoney(txtJump_MC_Sales.Text) + sMoney(txtTire_MC_Sales.Text) + sMoney(txtFuel_MC_Sales.Text) - sMoney(txtRA_Tax_MC.Text)).ToString("c")
        txtRA_Sub_NA_Sales.Text = (sMoney(txtJump_NA_Sales.Text) + sMoney(txtTire_NA_Sales.Text) + sMoney(txtFuel_NA_Sales.Text) - sMoney(txtRA_Tax_NA.Text)).ToString("c")

        ' The LS group has a single service amount, so its subtotal is that amount minus its tax.
        txtLS_Sub_CM_Sales.Text = (sMoney(txtLS_Service_CM_Sales.Text) - sMoney(txtLS_Tax_CM_Sales.Text)).ToString("c")
        txtLS_Sub_MC_Sales.Text = (sMoney(txtLS_Service_MC_Sales.Text) - sMoney(txtLS_Tax_MC_Sales.Text)).ToString("c")
        txtLS_Sub_NA_Sales.Text = (sMoney(txtLS_Service_NA_Sales.Text) - sMoney(txtLS_Tax_NA_Sales.Text)).ToString("c")

        ' MC2 uses the same formulas as MC. These lines must come before the royalty and payment
        ' blocks, which read the MC2 subtotals.
        txtSub_MC2_Sales.Text = (sMoney(txtCDU_MC2_Sales.Text) + sMoney(txtTrunk_MC2_Sales.Text) + sMoney(txtGOA_MC2_Sales.Text) - sMoney(txtTax_MC2_Sales.Text)).ToString("c")

        txtRA_Sub_MC2_Sales.Text = (sMoney(txtJump_MC2_Sales.Text) + sMoney(txtTire_MC2_Sales.Text) + sMoney(txtFuel_MC2_Sales.Text) - sMoney(txtRA_Tax_MC2.Text)).ToString("c")

        txtLS_Sub_MC2_Sales.Text = (sMoney(txtLS_Service_MC2_Sales.Text) - sMoney(txtLS_Tax_MC2_Sales.Text)).ToString("c")

        ' Each royalty is the subtotal times the rate box parsed as is by sMoney, with no percent
        ' conversion, unlike txtAD_Fee below. For example, a $165.00 subtotal with a rate that
        ' parses to 0.05 gives $8.25.
        txtRoyalty_CM_Sales.Text = (sMoney(txtSub_CM_Sales.Text) * sMoney(txtOU_Rate_CM_Sales.Text)).ToString("c")
        txtRoyalty_MC_Sales.Text = (sMoney(txtSub_MC_Sales.Text) * sMoney(txtOU_Rate_MC_Sales.Text)).ToString("c")
        txtRoyalty_NA_Sales.Text = (sMoney(txtSub_NA_Sales.Text) * sMoney(txtOU_Rate_NA_Sales.Text)).ToString("c")
        txtRoyalty_MC2_Sales.Text = (sMoney(txtSub_MC2_Sales.Text) * sMoney(txtOU_Rate_MC2_Sales.Text)).ToString("c")

        txtRA_Payment_CM.Text = (sMoney(txtRA_Sub_CM_Sales.Text) * sMoney(txtRA_Rate_CM_Sales.Text)).ToString("c")
        txtRA_Payment_MC.Text = (sMoney(txtRA_Sub_MC_Sales.Text) * sMoney(txtRA_Rate_MC_Sales.Text)).ToString("c")
        txtRA_Payment_MC2.Text = (sMoney(txtRA_Sub_MC2_Sales.Text) * sMoney(txtRA_Rate_MC2_Sales.Text)).ToString("c")
        txtRA_Payment_NA.Text = (sMoney(txtRA_Sub_NA_Sales.Text) * sMoney(txtRA_Rate_NA_Sales.Text)).ToString("c")

        txtLS_Payment_CM_Sales.Text = (sMoney(txtLS_Sub_CM_Sales.Text) * sMoney(txtLS_Rate_CM_Sales.Text)).ToString("c")
        txtLS_Payment_MC_Sales.Text = (sMoney(txtLS_Sub_MC_Sales.Text) * sMoney(txtLS_Rate_MC_Sales.Text)).ToString("c")
        txtLS_Payment_NA_Sales.Text = (sMoney(txtLS_Sub_NA_Sales.Text) * sMoney(txtLS_Rate_NA_Sales.Text)).ToString("c")
        txtLS_Payment_MC2_Sales.Text = (sMoney(txtLS_Sub_MC2_Sales.Text) * sMoney(txtLS_Rate_MC2_Sales.Text)).ToString("c")

        ' Each group total adds the four category amounts of one group: OU royalties, RA payments
        ' and LS payments.
        txtTotal_Open_Royalty.Text = (sMoney(txtRoyalty_CM_Sales.Text) + sMoney(txtRoyalty_MC_Sales.Text) + sMoney(txtRoyalty_NA_Sales.Text) + sMoney(txtRoyalty_MC2_Sales.Text)).ToString("c")
        txtRoad_Totals.Text = (sMoney(txtRA_Payment_CM.Text) + sMoney(txtRA_Payment_MC.Text) + sMoney(txtRA_Payment_NA.Text) + sMoney(txtRA_Payment_MC2.Text)).ToString("c")
        txtLS_Totals.Text = (sMoney(txtLS_Payment_CM_Sales.Text) + sMoney(txtLS_Payment_MC_Sales.Text) + sMoney(txtLS_Payment_NA_Sales.Text) + sMoney(txtLS_Payment_MC2_Sales.Text)).ToString("c")

        ' The total royalty is the sum of the three group totals just written.
        txtTotal_Royalty.Text = (sMoney(txtTotal_Open_Royalty.Text) + sMoney(txtRoad_Totals.Text) + sMoney(txtLS_Totals.Text)).ToString("c")

        ' The ad gross adds all twelve subtotals, which are before rates are applied, not the
        ' royalties. The ad fee is therefore charged on net sales across every group and category.
        txtAD_Gross.Text = (sMoney(txtSub_CM_Sales.Text) + sMoney(txtSub_MC_Sales.Text) + sMoney(txtSub_MC2_Sales.Text) + sMoney(txtSub_NA_Sales.Text) + sMoney(txtRA_Sub_CM_Sales.Text) + sMoney(txtRA_Sub_MC_Sales.Text) + sMoney(txtRA_Sub_MC2_Sales.Text) + sMoney(txtRA_Sub_NA_Sales.Text) + sMoney(txtLS_Sub_CM_Sales.Text) + sMoney(txtLS_Sub_MC_Sales.Text) + sMoney(txtLS_Sub_MC2_Sales.Text) + sMoney(txtLS_Sub_NA_Sales.Text)).ToString("c")

        ' Change_Percent lets the fee box hold a percent sign. "5%" and "5" give the same
        ' multiplier.
        Dim t As Decimal = Change_Percent(txtAD_Fee.Text)

        ' For example, a multiplier of 0.05 on a $1,000.00 ad gross gives $50.00.
        txtAd_Totals.Text = (t * sMoney(txtAD_Gross.Text)).ToString("c")
    End Sub

    ''' <summary>
    ''' Loads a stored record into the boxes, including computed fields such as subtotals and
    ''' totals. These keep their stored text until Calculate runs again, so stale totals stay
    ''' visible after inputs are edited.
    ''' </summary>
    Private Sub Fill_Screen(ByVal data As String)
        ' Only the part before the "lvxnh" record marker that Get_Screen appends is used.
        Dim Dat As String = Cut(data, "lvxnh")

        ' Each call takes the next "utmj"-separated field, so the order of these lines must match
        ' Get_Screen field for field. Inserting, removing or reordering a box in only one of the
        ' two methods shifts every later field into the wrong box.
        txtCDU_CM_Num.Text = Cut(Dat, "utmj")
        txtTrunk_CM_Num.Text = Cut(Dat, "utmj")
        txtService_CM_Num.Text = Cut(Dat, "utmj")
        txtGOA_CM_Num.Text = Cut(Dat, "utmj")
        txtEDU_CM_Num.Text = Cut(Dat, "utmj")
        txtDead_Call.Text = Cut(Dat, "utmj")
        txtTax_CM_Num.Text = Cut(Dat, "utmj")

        txtRoyalty_CM_Sales.Text = Cut(Dat, "utmj")
        txtOU_Rate_CM_Sales.Text = Cut(Dat, "utmj")
        txtSub_CM_Sales.Text = Cut(Dat, "utmj")
        txtTax_CM_Sales.Text = Cut(Dat, "utmj")
        txtService_CM_Sales.Text = Cut(Dat, "utmj")
        txtTrunk_CM_Sales.Text = Cut(Dat, "utmj")
        txtCDU_CM_Sales.Text = Cut(Dat, "utmj")

        txtRoyalty_MC_Sales.Text = Cut(Dat, "utmj")
        txtOU_Rate_MC_Sales.Text = Cut(Dat, "utmj")
        txtSub_MC_Sales.Text = Cut(Dat, "utmj")
        txtTax_MC_Sales.Text = Cut(Dat, "utmj")
        txtGOA_MC_Sales.Text = Cut(Dat, "utmj")
        txtTrunk_MC_Sales.Text = Cut(Dat, "utmj")
        txtCDU_MC_Sales.Text = Cut(Dat, "utmj")

        txtGOA_MC_Num.Text = Cut(Dat, "utmj")
        ' TextBox26 sits between the MC GOA and Trunk counts at this same position in Get_Screen,
        ' so it must keep that position in both methods.
        TextBox26.Text = Cut(Dat, "utmj")
        txtTrunk_MC_Num.Text = Cut(Dat, "utmj")
        txtCDU_MC_Num.Text = Cut(Dat, "utmj")

        txtRoyalty_NA_Sales.Text = Cut(Dat, "utmj")
        txtOU_Rate_NA_Sales.Text = Cut(Dat, "utmj")
        txtSub_NA_Sales.Text = Cut(Dat, "utmj")
        txtTax_NA_Sales.Text = Cut(Dat, "utmj")
        txtGOA_NA_Sales.Text = Cut(Dat, "utmj")
        txtTrunk_NA_Sales.Text = Cut(Dat, "utmj")
        txtCDU_NA_Sales.Text = Cut(Dat, "utmj")

        txtGOA_NA_Num.Text = Cut(Dat, "utmj")
        txtTrunk_NA_Num.Text = Cut(Dat, "utmj")
        txtCDU_NA_Num.Text = Cut(Dat, "utmj")

        txtTotal_Open_Royalty.Text = Cut(Dat, "utmj")

        txtRoad_Totals.Text = Cut(Dat, "utmj")

        txtTire_CM_Num.Text = Cut(Dat, "utmj")
        txtJump_CM_Num.Text = Cut(Dat, "utmj")
        txtFuel_CM_Num.Text = Cut(Dat, "utmj")

        txtRA_Payment_NA.Text = Cut(Dat, "utmj")
        txtOther_CM_Num.Text = Cut(Dat, "utmj")
        txtRA_Rate_NA_Sales.Text = Cut(Dat, "utmj")
        txtRA_Sub_NA_Sales.Text = Cut(Dat, "utmj")
        txtRA_Tax_NA.Text = Cut(Dat, "utmj")
        txtOther_NA_Sales.Text = Cut(Dat, "utmj")
        txtFuel_NA_Sales.Text = Cut(Dat, "utmj")
        txtJump_NA_Sales.Text = Cut(Dat, "utmj")
        txtTire_NA_Sales.Text = Cut(Dat, "utmj")

        txtTire_CM_Sales.Text = Cut(Dat, "utmj")
        txtJump_CM_Sales.Text = Cut(Dat, "utmj")
        txtFuel_CM_Sales.Text = Cut(Dat, "utmj")
        txtOther_CM_Sales.Text = Cut(Dat, "utmj")
        txtRA_Tax_CM.Text = Cut(Dat, "utmj")
        txtRA_Sub_CM_Sales.Text = Cut(Dat, "utmj")
        txtRA_Rate_CM_Sales.Text = Cut(Dat, "utmj")

        txtOther_NA_Num.Text = Cut(Dat, "utmj")
        txtRA_Payment_CM.Text = Cut(Dat, "utmj")
        txtFuel_NA_Num.Text = Cut(Dat, "utmj")
        txtJump_NA_Num.Text = Cut(Dat, "utmj")
        txtTire_NA_Num.Text = Cut(Dat, "utmj")

        txtTire_MC_Num.Text = Cut(Dat, "utmj")
        txtJump_MC_Num.Text = Cut(Dat, "utmj")
        txtFuel_MC_Num.Text = Cut(Dat, "utmj")
        txtOther_MC_Num.Text = Cut(Dat, "utmj")
        txtRA_Payment_MC.Text = Cut(Dat, "utmj")
        txtRA_Rate_MC_Sales.Text = Cut(Dat, "utmj")
        txtRA_Sub_MC_Sales.Text = Cut(Dat, "utmj")
        txtRA_Tax_MC.Text = Cut(Dat, "utmj")
        txtOther_MC_Sales.Text = Cut(Dat, "utmj")
        txtFuel_MC_Sales.Text = Cut(Dat, "utmj")
        txtJump_MC_Sales.Text = Cut(Dat, "utmj")
        txtTire_MC_Sales.Text = Cut(Dat, "utmj")
        ' The ad fee is loaded as raw text, possibly with a percent sign, and Calculate converts
        ' it through Change_Percent.
        txtAd_Totals.Text = Cut(Dat, "utmj")
        txtTotal_Royalty.Text = Cut(Dat, "utmj")
        txtAD_Fee.Text = Cut(Dat, "utmj")
        txtAD_Gross.Text = Cut(Dat, "utmj")

        txtLS_Totals.Text = Cut(Dat, "utmj")
        txtLS_Service_CM_Num.Text = Cut(Dat, "utmj")
        txtLS_Payment_NA_Sales.Text = Cut(Dat, "utmj")
        txtLS_Rate_NA_Sales.Text = Cut(Dat, "utmj")
        txtLS_Sub_NA_Sales.Text = Cut(Dat, "utmj")
        txtLS_Tax_NA_Sales.Text = Cut(Dat, "utmj")
        txtLS_Service_NA_Sales.Text = Cut(Dat, "utmj")

        txtLS_Service_CM_Sales.Text = Cut(Dat, "utmj")
        txtLS_Tax_CM_Sales.Text = Cut(Dat, "utmj")
        txtLS_Sub_CM_Sales.Text = Cut(Dat, "utmj")
        txtLS_Rate_CM_Sales.Text = Cut(Dat, "utmj")
        txtLS_Payment_CM_Sales.Text = Cut(Dat, "utmj")

        txtLS_Service_NA_Num.Text = Cut(Dat, "utmj")

        txtLS_Service_MC_Num.Text = Cut(Dat, "utmj")
        txtLS_Payment_MC_Sales.Text = Cut(Dat, "utmj")
        txtLS_Rate_MC_Sales.Text = Cut(Dat, "utmj")
        txtLS_Sub_MC_Sales.Text = Cut(Dat, "utmj")
        txtLS_Tax_MC_Sales.Text = Cut(Dat, "utmj")
        txtLS_Service_MC_Sales.Text = Cut(Dat, "utmj")

        ' The MC2 fields come after the LS fields at the end of the record, in the same order that
        ' Get_Screen writes them.
        txtRoyalty_MC2_Sales.Text = Cut(Dat, "utmj")
        txtOU_Rate_MC2_Sales.Text = Cut(Dat, "utmj")
        txtSub_MC2_Sales.Text = Cut(Dat, "utmj")
        txtTax_MC2_Sales.Text = Cut(Dat, "utmj")
        txtGOA_MC2_Sales.Text = Cut(Dat, "utmj")
        txtTrunk_MC2_Sales.Text = Cut(Dat, "utmj")
        txtCDU_MC2_Sales.Text = Cut(Dat, "utmj")

        txtGOA_MC2_Num.Text = Cut(Dat, "utmj")

        txtTrunk_MC2_Num.Text = Cut(Dat, "utmj")
        txtCDU_MC2_Num.Text = Cut(Dat, "utmj")

        txtTire_MC2_Num.Text = Cut(Dat, "utmj")
        txtJump_MC2_Num.Text = Cut(Dat, "utmj")
        txtFuel_MC2_Num.Text = Cut(Dat, "utmj")
        txtOther_MC2_Num.Text = Cut(Dat, "utmj")
        txtRA_Payment_MC2.Text = Cut(Dat, "utmj")
        txtRA_Rate_MC2_Sales.Text = Cut(Dat, "utmj")
        txtRA_Sub_MC2_Sales.Text = Cut(Dat, "utmj")
        txtRA_Tax_MC2.Text = Cut(Dat, "utmj")
        txtOther_MC2_Sales.Text = Cut(Dat, "utmj")
        txtFuel_MC2_Sales.Text = Cut(Dat, "utmj")
        txtJump_MC2_Sales.Text = Cut(Dat, "utmj")
        txtTire_MC2_Sales.Text = Cut(Dat, "utmj")
        txtLS_Service_MC2_Num.Text = Cut(Dat, "utmj")
        txtLS_Payment_MC2_Sales.Text = Cut(Dat, "utmj")
        txtLS_Rate_MC2_Sales.Text = Cut(Dat, "utmj")
        txtLS_Sub_MC2_Sales.Text = Cut(Dat, "utmj")
        txtLS_Tax_MC2_Sales.Text = Cut(Dat, "utmj")
        txtLS_Service_MC2_Sales.Text = Cut(Dat, "utmj")
    End Sub

    ''' <summary>
    ''' Builds the record string that Fill_Screen reads back. Each box's text is followed by "utmj"
    ''' and the record ends with "lvxnh". An empty box still produces an empty field, so positions
    ''' stay aligned. Box text must not contain either marker, or the fields would split in the
    ''' wrong place when the record is read back. Text is sent exactly as displayed, including
    ''' currency symbols and percent signs.
    ''' </summary>
    Private Function Get_Screen() As String

        Return "" _
                & txtCDU_CM_Num.Text & "utmj" _
                & txtTrunk_CM_Num.Text & "utmj" _
                & txtService_CM_Num.Text & "utmj" _
                & txtGOA_CM_Num.Text & "utmj" _
                & txtEDU_CM_Num.Text & "utmj" _
                & txtDead_Call.Text & "utmj" _
                & txtTax_CM_Num.Text & "utmj" _
                & txtRoyalty_CM_Sales.Text & "utmj" _
                & txtOU_Rate_CM_Sales.Text & "utmj" _
                & txtSub_CM_Sales.Text & "utmj" _
                & txtTax_CM_Sales.Text & "utmj" _
                & txtService_CM_Sales.Text & "utmj" _
                & txtTrunk_CM_Sales.Text & "utmj" _
                & txtCDU_CM_Sales.Text & "utmj" _
                & txtRoyalty_MC_Sales.Text & "utmj" _
                & txtOU_Rate_MC_Sales.Text & "utmj" _
                & txtSub_MC_Sales.Text & "utmj" _
                & txtTax_MC_Sales.Text & "utmj" _
                & txtGOA_MC_Sales.Text & "utmj" _
                & txtTrunk_MC_Sales.Text & "utmj" _
                & txtCDU_MC_Sales.Text & "utmj" _
                & txtGOA_MC_Num.Text & "utmj" _
                & TextBox26.Text & "utmj" _
                & txtTrunk_MC_Num.Text & "utmj" _
                & txtCDU_MC_Num.Text & "utmj" _
                & txtRoyalty_NA_Sales.Text & "utmj" _
                & txtOU_Rate_NA_Sales.Text & "utmj" _
                & txtSub_NA_Sales.Text & "utmj" _
                & txtTax_NA_Sales.Text & "utmj" _
                & txtGOA_NA_Sales.Text & "utmj" _
                & txtTrunk_NA_Sales.Text & "utmj" _
                & txtCDU_NA_Sales.Text & "utmj" _
                & txtGOA_NA_Num.Text & "utmj" _
                & txtTrunk_NA_Num.Text & "utmj" _
                & txtCDU_NA_Num.Text & "utmj" _
                & txtTotal_Open_Royalty.Text & "utmj" _
                & txtRoad_Totals.Text & "utmj" _
                & txtTire_CM_Num.Text & "utmj" _
                & txtJump_CM_Num.Text & "utmj" _
                & txtFuel_CM_Num.Text & "utmj" _
                & txtRA_Payment_NA.Text & "utmj" _
                & txtOther_CM_Num.Text & "utmj" _
                & txtRA_Rate_NA_Sales.Text & "utmj" _
                & txtRA_Sub_NA_Sales.Text & "utmj" _
                & txtRA_Tax_NA.Text & "utmj" _
                & txtOther_NA_Sales.Text & "utmj" _
                & txtFuel_NA_Sales.Text & "utmj" _
                & txtJump_NA_Sales.Text & "utmj" _
                & txtTire_NA_Sales.Text & "utmj" _
                & txtTire_CM_Sales.Text & "utmj" _
                & txtJump_CM_Sales.Text & "utmj" _
                & txtFuel_CM_Sales.Text & "utmj" _
                & txtOther_CM_Sales.Text & "utmj" _
                & txtRA_Tax_CM.Text & "utmj" _
                & txtRA_Sub_CM_Sales.Text & "utmj" _
                & txtRA_Rate_CM_Sales.Text & "utmj" _
                & txtOther_NA_Num.Text & "utmj" _
                & txtRA_Payment_CM.Text & "utmj" _
                & txtFuel_NA_Num.Text & "utmj" _
                & txtJump_NA_Num.Text & "utmj" _
                & txtTire_NA_Num.Text & "utmj" _
                & txtTire_MC_Num.Text & "utmj" _
                & txtJump_MC_Num.Text & "utmj" _
                & txtFuel_MC_Num.Text & "utmj" _
                & txtOther_MC_Num.Text & "utmj" _
                & txtRA_Payment_MC.Text & "utmj" _
                & txtRA_Rate_MC_Sales.Text & "utmj" _
                & txtRA_Sub_MC_Sales.Text & "utmj" _
                & txtRA_Tax_MC.Text & "utmj" _
                & txtOther_MC_Sales.Text & "utmj" _
                & txtFuel_MC_Sales.Text & "utmj" _
                & txtJump_MC_Sales.Text & "utmj" _
                & txtTire_MC_Sales.Text & "utmj" _
                & txtAd_Totals.Text & "utmj" _
                & txtTotal_Royalty.Text & "utmj" _
                & txtAD_Fee.Text & "utmj" _
                & txtAD_Gross.Text & "utmj" _
                & txtLS_Totals.Text & "utmj" _
                & txtLS_Service_CM_Num.Text & "utmj" _
                & txtLS_Payment_NA_Sales.Text & "utmj" _
                & txtLS_Rate_NA_Sales.Text & "utmj" _
                & txtLS_Sub_NA_Sales.Text & "utmj" _
                & txtLS_Tax_NA_Sales.Text & "utmj" _
                & txtLS_Service_NA_Sales.Text & "utmj" _
                & txtLS_Service_CM_Sales.Text & "utmj" _
                & txtLS_Tax_CM_Sales.Text & "utmj" _
                & txtLS_Sub_CM_Sales.Text & "utmj" _
                & txtLS_Rate_CM_Sales.Text & "utmj" _
                & txtLS_Payment_CM_Sales.Text & "utmj" _
                & txtLS_Service_NA_Num.Text & "utmj" _
                & txtLS_Service_MC_Num.Text & "utmj" _
                & txtLS_Payment_MC_Sales.Text & "utmj" _
                & txtLS_Rate_MC_Sales.Text & "utmj" _
                & txtLS_Sub_MC_Sales.Text & "utmj" _
                & txtLS_Tax_MC_Sales.Text & "utmj" _
                & txtLS_Service_MC_Sales.Text & "utmj" _
                & txtRoyalty_MC2_Sales.Text & "utmj" _
                & txtOU_Rate_MC2_Sales.Text & "utmj" _
                & txtSub_MC2_Sales.Text & "utmj" _
                & txtTax_MC2_Sales.Text & "utmj" _
                & txtGOA_MC2_Sales.Text & "utmj" _
                & txtTrunk_MC2_Sales.Text & "utmj" _
                & txtCDU_MC2_Sales.Text & "utmj" _
                & txtGOA_MC2_Num.Text & "utmj" _
                & txtTrunk_MC2_Num.Text & "utmj" _
                & txtCDU_MC2_Num.Text & "utmj" _
                & txtTire_MC2_Num.Text & "utmj" _
                & txtJump_MC2_Num.Text & "utmj" _
                & txtFuel_MC2_Num.Text & "utmj" _
                & txtOther_MC2_Num.Text & "utmj" _
                & txtRA_Payment_MC2.Text & "utmj" _
                & txtRA_Rate_MC2_Sales.Text & "utmj" _
                & txtRA_Sub_MC2_Sales.Text & "utmj" _
                & txtRA_Tax_MC2.Text & "utmj" _
                & txtOther_MC2_Sales.Text & "utmj" _
                & txtFuel_MC2_Sales.Text & "utmj" _
                & txtJump_MC2_Sales.Text & "utmj" _
                & txtTire_MC2_Sales.Text & "utmj" _
                & txtLS_Service_MC2_Num.Text & "utmj" _
                & txtLS_Payment_MC2_Sales.Text & "utmj" _
                & txtLS_Rate_MC2_Sales.Text & "utmj" _
                & txtLS_Sub_MC2_Sales.Text & "utmj" _
                & txtLS_Tax_MC2_Sales.Text & "utmj" _
                & txtLS_Service_MC2_Sales.Text & "utmj" _
                & "lvxnh"


    End Function

    ''' <summary>
    ''' Removes any "%" signs, cleans the rest with Currency.Cleand, and scales by 0.01. If Cleand
    ''' returns 5 for "5%", the result is 0.05.
    ''' </summary>
    Private Function Change_Percent(ByVal d As String) As Decimal
        Return (Currency.Cleand(d.Replace("%", "")) * 0.01)
    End Function

    ''' <summary>
    ''' Sends the report with request code 300, addressed by the record's MA_ID.
    ''' </summary>
    Private Sub buttSubmit_Report_Click(sender As Object, e As EventArgs) Handles buttSubmit_Report.Click

        ' The button is disabled before sending to block repeat submissions. Only a change to
        ' cbVerify enables it again.
        buttSubmit_Report.Enabled = False
        ' The boxes are serialised as they stand, without calling Calculate, so any totals that
        ' were not recalculated are sent exactly as shown.
        Selected_RR.Data = Get_Screen()

        ' The current user's UID is stamped on the record before Compile, so it is included in the
        ' payload.
        Selected_RR.Submitted_By = My_Settings.MeMe.UID

        ' The compiled record travels as a one-element string array, and the number and long-array
        ' arguments are left as Nothing.
        WCF_Engine.Send_Data__Phaseout(300, Selected_RR.MA_ID, WCF_Engine.Sections.Reporting, my_page_id, New String() {Selected_RR.Compile()}, Nothing, Nothing)
    End Sub

    Private Sub buttReCal_Click(sender As Object, e As EventArgs) Handles buttReCal.Click
        ' Totals change only when Calculate runs, as it does on this click; editing an amount does
        ' not update them by itself.
        Calculate()

    End Sub

    ''' <summary>
    ''' Posts edits to the selected record with request code 350 and an id of 0L, not the MA_ID used
    ''' by submit.
    ''' </summary>
    Private Sub buttPost_Changes_Click(sender As Object, e As EventArgs) Handles buttPost_Changes.Click
        ' With no record selected, nothing is sent and the button stays enabled.
        If Not IsNothing(Selected_RR) Then
            Selected_RR.Data = Get_Screen()

            Selected_RR.Submitted_By = My_Settings.MeMe.UID

            WCF_Engine.Send_Data__Phaseout(350, 0L, WCF_Engine.Sections.Reporting, my_page_id, New String() {Selected_RR.Compile()}, Nothing, Nothing)
            ' The button is disabled only after a send, and only when a record exists.
            buttPost_Changes.Enabled = False
        End If
    End Sub

    Private Sub cbVerify_CheckedChanged(sender As Object, e As EventArgs) Handles cbVerify.CheckedChanged
        ' Any change to the checkbox enables submit, whether it is being checked or unchecked.
        buttSubmit_Report.Enabled = True
    End Sub

    Private Sub AcceptRoyaltiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcceptRoyaltiesToolStripMenuItem.Click
        ' Accept sends request code 5010 with a long array holding the record's AutoNum and the
        ' status value 2.
        WCF_Engine.Send_Data__Phaseout(5010, 0L, WCF_Engine.Sections.Reporting, my_page_id, Nothing, New Long() {Selected_RR.AutoNum, 2L}, Nothing)
    End Sub

    Private Sub RejectRoyaltiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RejectRoyaltiesToolStripMenuItem.Click
        ' Reject uses the same request code 5010 as accept; only the status value in the long
        ' array differs, 1 here instead of 2.
        WCF_Engine.Send_Data__Phaseout(5010, 0L, WCF_Engine.Sections.Reporting, my_page_id, Nothing, New Long() {Selected_RR.AutoNum, 1L}, Nothing)
    End Sub

End Class
End Namespace
