' Fills a details-mode ListView with an accounting report built from the jobs in Working_Jobs that
' match Current_View and pass Refresh_Pass_Check. Each job gets one row, plus a row for each extra
' payment method and one for account and notes text. While the job rows are built, running totals
' are kept; these feed a Payroll row and a Collected row. A checks-and-balances block follows,
' copied from labels on the form, so those labels must already hold their figures.
' FixUp_Listview_v2 produces the same report with added CoG, Sub Area and Account columns.
Partial Public Class frm_Accounting_v7
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Columns and rows are only appended, never cleared, so lvTemp should arrive empty; a second
	''' call on the same control would add a second set of 15 columns and another full report.
	''' </summary>
	Private Sub FixUp_Listview(ByRef lvTemp As ListView)
		lvTemp.View = View.Details
		With lvTemp.Columns
			.Add("Date", 45)
			.Add("Task", 74)
			.Add("Invoice#", 70)
			.Add("Payment", 70)
			.Add("TC", 27, HorizontalAlignment.Center)
			.Add("Base", 64)
			.Add("OOA", 80, HorizontalAlignment.Center)
			.Add("HolHaz", 80, HorizontalAlignment.Center)
			.Add("Tax", 70)
			.Add("Parts", 70)
			.Add("Labor", 70)
			.Add("Gross", 70)
			.Add("Tax Area", 74)
			.Add("", 50)
			.Add("Mileage", 50)
		End With

		' TPayMeth holds the first positive payment method for the job row. aPayMeth slots 1 to 3
		' take any further ones, and slot 0 is never used. With four methods and the first one
		' taken, at most three extras can occur, which is why the array needs only indexes up to
		' 3.
		Dim TPayMeth As String
		Dim xTemp As ListViewItem
		Dim aPayMeth(3) As String
		Dim numPayMeth As Byte

		' These totals are declared without initial values and so start at zero for each call.
		' They are only printed after the loop ends.
		Dim Labor_Pay_Sub_Total, Part_Pay_Sub_Total As Double
		Dim Payroll_Base_Pay_Total, SubTotal_Pay As Double
		Dim Parts_Total, SubTotal_Invoice As Double
		Dim OOA_Total, OOA_Paid_Total As Double
		Dim HolHaz_Total, HolHaz_Paid_Total As Double
		Dim Tax_Total, Collected_Payment As Double
		Dim SubTotal_Mileage As Double

		Dim sTask As String
		For Each Working_Job In Working_Jobs
			' Jobs belonging to another view are skipped before anything is added to the totals.
			If Working_Job.Process_Flag <> Current_View Then Continue For
			With Working_Job
				' The extra-payment slots are cleared for every job, so text left over from an
				' earlier job cannot reach this job's extra rows.
				aPayMeth(1) = ""
				aPayMeth(2) = ""
				aPayMeth(3) = ""

				sTask = .Task
				If .Status = Pulsar_Call_Screen.Call_Status.GOA Then sTask = "GOA"

				' Only jobs that pass Refresh_Pass_Check produce rows or add to any total; a job
				' that fails adds nothing at all.
				If Refresh_Pass_Check(Working_Job) Then
					' The date is shown as month and two-digit day without a leading zero on the
					' month, for example 3/07 for March 7.
					xTemp = New ListViewItem(.Date_PayPeriod.Month & "/" & Format(.Date_PayPeriod.Day, "00"))
					' A GOA job shows AC-GOA when it carries an account and plain GOA otherwise,
					' so the sTask value is only shown for other statuses.
					If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
						If .Account <> "" Then xTemp.SubItems.Add("AC-GOA") Else xTemp.SubItems.Add("GOA")
					Else
						xTemp.SubItems.Add(sTask)
					End If
					xTemp.SubItems.Add(.InvoiceNum)
					TPayMeth = ""

					' A canceled job keeps an empty Payment cell. Its payment amounts are still
					' added to Collected_Payment below.
					If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
						numPayMeth = 0
						If .Payment_Account > 0 Then
							' The account amount is shown net of Additional_Pay. For example, an
							' account payment of 100 with 15 additional pay shows "85.00 ac",
							' while Collected_Payment still receives the full 100.
							TPayMeth = Format(.Payment_Account - .Additional_Pay, "####0.00") & " ac"
						End If

						' Cash, card and check are checked in that order. Whichever positive
						' amount comes first fills the main cell, and each later one goes into the
						' next aPayMeth slot. For example, cash 20 and card 30 with no account
						' payment give "20.00 ca" on the job row and "30.00 cc" in slot 1.
						If .Payment_Cash > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_Cash, "####0.00") & " ca"
							Else
								TPayMeth = Format(.Payment_Cash, "####0.00") & " ca"
							End If
						End If

						If .Payment_CC > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_CC, "####0.00") & " cc"
							Else
								TPayMeth = Format(.Payment_CC, "####0.00") & " cc"
							End If
						End If

						If .Payment_Check > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_Check, "####0.00") & " ck"
							Else
								TPayMeth = Format(.Payment_Check, "####0.00") & " ck"
							End If
						End If
					End If

					' All four payment fields are summed gross, whatever the status, so canceled
					' jobs and Additional_Pay still count toward the Collected payment total.
					Collected_Payment += CDbl(.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)

					xTemp.SubItems.Add(TPayMeth)
					xTemp.SubItems.Add(.TC)
					' IIf evaluates both branches, and a zero amount is shown as a blank cell
					' rather than $0.00. Currency formatting follows the current culture.
					xTemp.SubItems.Add(IIf(.BasePay <> 0, String.Format("{0:c}", .BasePay), ""))
					Payroll_Base_Pay_Total += CDbl(.BasePay)
					' OOA and HolHaz cells read charged/paid, for example "25/20". Charged amounts
					' go to the Collected row and paid amounts to the Payroll row.
					xTemp.SubItems.Add(IIf(.OOA <> 0, .OOA & "/" & .OOA_Paid, ""))
					OOA_Total += CDbl(.OOA)
					OOA_Paid_Total += CDbl(.OOA_Paid)
					xTemp.SubItems.Add(IIf(.HolHaz <> 0, .HolHaz & "/" & .HolHaz_Paid, ""))
					HolHaz_Total += CDbl(.HolHaz)
					HolHaz_Paid_Total += CDbl(.HolHaz_Paid)
					xTemp.SubItems.Add(IIf(.Tax <> 0, String.Format("{0:c}", .Tax), ""))
					Tax_Total += CDbl(.Tax)
					' The Parts cell shows Parts_Total, while the Collected total sums Parts and
					' the Payroll total sums Parts_Paid. In the same way, the Labor cell shows
					' Labor_Total, summed into SubTotal_Invoice, while Labor_Paid goes to the
					' Payroll total.
					xTemp.SubItems.Add(IIf(.Parts_Total <> 0, .Parts_Total.ToString("c"), ""))
					Parts_Total += CDbl(.Parts)
					Part_Pay_Sub_Total += CDbl(.Parts_Paid)
					xTemp.SubItems.Add(IIf(.Labor_Total <> 0, String.Format("{0:c}", .Labor_Total), ""))
					SubTotal_Invoice += CDbl(.Labor_Total)
					Labor_Pay_Sub_Total += CDbl(.Labor_Paid)
					xTemp.SubItems.Add(IIf(.Pay <> 0, String.Format("{0:c}", .Pay), ""))
					SubTotal_Pay += CDbl(.Pay)
					xTemp.SubItems.Add(.Tax_Area__to_String)
					xTemp.SubItems.Add(.Tech_Mileage)
					SubTotal_Mileage += CDbl(.Tech_Mileage)
					lvTemp.Items.Add(xTemp)

					' Extra payment rows come out in reverse order: with account, cash and check
					' paid, the job row shows account, then a check row, then a cash row. numPayMeth
					' always ends at zero here, so a status 5 job, which skips the reset, adds no
					' extra rows.
					While numPayMeth <> 0
						xTemp = New ListViewItem
						xTemp.SubItems.Add("")
						xTemp.SubItems.Add("")
						xTemp.SubItems.Add(aPayMeth(numPayMeth))
						lvTemp.Items.Add(xTemp)
						numPayMeth -= 1
					End While

					' TPayMeth is reused here to build an account-and-notes line. Adding a plain
					' string creates a row with the text in the Date column only, and no row is
					' added when both parts are empty.
					TPayMeth = ""
					If .Account <> "" Then TPayMeth = "     Account: " & .Account
					If .Notes <> "" Then TPayMeth &= "     Notes: " & .Notes
					If TPayMeth <> "" Then lvTemp.Items.Add(TPayMeth)
				End If
			End With
		Next

		' The dashed separator fills the first twelve columns, Date through Gross.
		xTemp = New ListViewItem("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("---")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		xTemp.SubItems.Add("--------")
		lvTemp.Items.Add(xTemp)

		' The Payroll row lines up under the job columns and shows what was paid out: base, OOA
		' paid, HolHaz paid, parts paid, labor paid and the Gross pay total.
		xTemp = New ListViewItem("Payroll")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(String.Format("{0:c}", Payroll_Base_Pay_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", OOA_Paid_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", HolHaz_Paid_Total))
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(Part_Pay_Sub_Total.ToString("c"))
		xTemp.SubItems.Add(String.Format("{0:c}", Labor_Pay_Sub_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", SubTotal_Pay))
		lvTemp.Items.Add(xTemp)

		' The Collected row shows charged amounts: total payments under Payment, OOA and HolHaz
		' charged, tax, parts, labor invoiced, and the mileage sum in the same column as the job
		' rows' mileage.
		xTemp = New ListViewItem("Collected")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(String.Format("{0:c}", Collected_Payment))
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(String.Format("{0:c}", OOA_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", HolHaz_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", Tax_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", Parts_Total))
		xTemp.SubItems.Add(String.Format("{0:c}", SubTotal_Invoice))
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(SubTotal_Mileage)
		lvTemp.Items.Add(xTemp)

		' A blank row separates the totals from the checks-and-balances block. In that block,
		' Collected, Factor and Pay head the HolHaz, Tax and Parts columns.
		xTemp = New ListViewItem
		lvTemp.Items.Add(xTemp)
		xTemp = New ListViewItem
		xTemp.SubItems.Add("Checks & Balances")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("Collected")
		xTemp.SubItems.Add("Factor")
		xTemp.SubItems.Add("Pay")
		lvTemp.Items.Add(xTemp)

		xTemp = New ListViewItem
		xTemp.SubItems.Add("")
		' The GOA, pick and base figures are copied as text from form labels, so they show
		' whatever those labels held at the time of the call.
		xTemp.SubItems.Add("Total GOA/Dead (" & lblGOADeadCount.Text & "): " & lblGOAPay.Text)
		lvTemp.Items.Add(xTemp)

		xTemp = New ListViewItem
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("Total Pick: (" & lblTotalPickCount.Text & "): " & lblTotalPick.Text)
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add(lblPicks.Text)
		xTemp.SubItems.Add(lblPicksFactor.Text)
		xTemp.SubItems.Add(lblPicksAfter.Text)
		lvTemp.Items.Add(xTemp)


		xTemp = New ListViewItem
		xTemp.SubItems.Add("")
		xTemp.SubItems.Add("Base Core: " & lblBase.Text)
		lvTemp.Items.Add(xTemp)

		' The labor, parts and cost-of-goods rows appear only when some job had nonzero
		' Labor_Paid.
		If Labor_Pay_Sub_Total <> 0 Then
			xTemp = New ListViewItem
			lvTemp.Items.Add(xTemp)
			xTemp = New ListViewItem
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("Total Labor: " & String.Format("{0:c}", Labor_Pay_Sub_Total))
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add(lblLabor.Text)
			xTemp.SubItems.Add(lblLaborFactor.Text)
			xTemp.SubItems.Add(lblLaborAfter.Text)
			lvTemp.Items.Add(xTemp)

			xTemp = New ListViewItem
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("Total Parts: " & String.Format("{0:c}", Part_Pay_Sub_Total))
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add(lblParts.Text)
			' On the parts row the gross parts label sits one column left of Collected. The
			' Collected column holds the parts value minus the cost of goods, each read from its
			' label through CMv; for example, 500 and 320 give $180.00.
			xTemp.SubItems.Add((CMv(lblParts.Text) - CMv(lblCoG.Text)).ToString("c"))
			xTemp.SubItems.Add(lblPartsFactor.Text)
			xTemp.SubItems.Add(lblPartsAfter.Text)
			lvTemp.Items.Add(xTemp)

			xTemp = New ListViewItem
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			xTemp.SubItems.Add("")
			' The cost-of-goods label and value sit in the columns before and under the gross
			' parts figure on the row above.
			xTemp.SubItems.Add("Costs of Goods")
			xTemp.SubItems.Add(lblCoG.Text)
			xTemp.SubItems.Add("")
			lvTemp.Items.Add(xTemp)
		End If
	End Sub

	''' <summary>
	''' Produces the same report as FixUp_Listview with 18 columns. Cost of goods gets its own
	''' column and Collected total, and Sub Area and Account get their own columns. The account is
	''' no longer part of the notes row.
	''' </summary>
	Private Sub FixUp_Listview_v2(ByRef lvTemp As ListView)
		lvTemp.View = View.Details
		' Here xTemp is the column collection, not a list item; rows are built in xlv.
		Dim xTemp = lvTemp.Columns
		xTemp.Add("Date", 45)
		xTemp.Add("Task", 74)
		xTemp.Add("Invoice#", 70)
		xTemp.Add("Payment", 70)
		xTemp.Add("TC", 27, HorizontalAlignment.Center)
		xTemp.Add("Base", 64)
		xTemp.Add("OOA", 80, HorizontalAlignment.Center)
		xTemp.Add("HolHaz", 80, HorizontalAlignment.Center)
		xTemp.Add("Tax", 70)
		xTemp.Add("Parts", 70)
		xTemp.Add("CoG", 70)
		xTemp.Add("Labor", 70)
		xTemp.Add("Gross", 70)
		xTemp.Add("Tax Area", 74)
		xTemp.Add("", 50)
		xTemp.Add("Mileage", 50)
		xTemp.Add("Sub Area", 50)
		xTemp.Add("Account", 50)

		Dim TPayMeth As String
		Dim xlv As ListViewItem
		Dim aPayMeth(3) As String
		Dim numPayMeth As Byte

		Dim Invoice_Labor_Total, Labor_Pay_Sub_Total As Double
		Dim Payroll_Base_Pay_Total, SubTotal_Pay As Double
		Dim Parts_Total As Double
		Dim OOA_Total, OOA_Paid_Total As Double
		Dim HolHaz_Total, HolHaz_Paid_Total As Double
		Dim Tax_Total, Collected_Payment As Double
		Dim SubTotal_Mileage As Double

		Dim sTask As String
		' Invoice_CoGoods is a Decimal, and each job's Cost_of_Goods is added to it without
		' conversion, unlike the Double totals.
		Dim Invoice_CoGoods As Decimal = 0
		Dim Subtotal_Parts_Paid As Double = 0

		For Each Working_Job In Working_Jobs
			If Working_Job.Process_Flag <> Current_View Then Continue For
			With Working_Job
				aPayMeth(1) = ""
				aPayMeth(2) = ""
				aPayMeth(3) = ""

				sTask = .Task
				If .Status = Pulsar_Call_Screen.Call_Status.GOA Then sTask = "GOA"

				If Refresh_Pass_Check(Working_Job) Then
					xlv = New ListViewItem(.Date_PayPeriod.Month & "/" & Format(.Date_PayPeriod.Day, "00"))
					If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
						If .Account <> "" Then xlv.SubItems.Add("AC-GOA") Else xlv.SubItems.Add("GOA")
					Else
						xlv.SubItems.Add(sTask)
					End If

					xlv.SubItems.Add(.InvoiceNum)
					TPayMeth = ""

					If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
						numPayMeth = 0
						If .Payment_Account > 0 Then
							TPayMeth = Format(.Payment_Account - .Additional_Pay, "####0.00") & " ac"
						End If

						If .Payment_Cash > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_Cash, "####0.00") & " ca"
							Else
								TPayMeth = Format(.Payment_Cash, "####0.00") & " ca"
							End If
						End If

						If .Payment_CC > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_CC, "####0.00") & " cc"
							Else
								TPayMeth = Format(.Payment_CC, "####0.00") & " cc"
							End If
						End If

						If .Payment_Check > 0 Then
							If TPayMeth <> "" Then
								numPayMeth += 1
								aPayMeth(numPayMeth) = Format(.Payment_Check, "####0.00") & " ck"
							Else
								TPayMeth = Format(.Payment_Check, "####0.00") & " ck"
							End If
						End If
					End If

					Collected_Payment += CDbl(.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)

					xlv.SubItems.Add(TPayMeth)
					xlv.SubItems.Add(.TC)
					xlv.SubItems.Add(IIf(.BasePay <> 0, String.Format("{0:c}", .BasePay), ""))
					Payroll_Base_Pay_Total += CDbl(.BasePay)
					xlv.SubItems.Add(IIf(.OOA <> 0, .OOA & "/" & .OOA_Paid, ""))
					OOA_Total += CDbl(.OOA)
					OOA_Paid_Total += CDbl(.OOA_Paid)
					xlv.SubItems.Add(IIf(.HolHaz <> 0, .HolHaz & "/" & .HolHaz_Paid, ""))
					HolHaz_Total += CDbl(.HolHaz)
					HolHaz_Paid_Total += CDbl(.HolHaz_Paid)
					xlv.SubItems.Add(IIf(.Tax <> 0, String.Format("{0:c}", .Tax), ""))
					Tax_Total += CDbl(.Tax)
					xlv.SubItems.Add(IIf(.Parts_Total <> 0, .Parts_Total.ToString("c"), ""))
					Parts_Total += CDbl(.Parts)
					Subtotal_Parts_Paid += CDbl(.Parts_Paid)
					' The CoG cell and total come between Parts and Labor, which moves Labor,
					' Gross and every later column one place to the right compared with
					' FixUp_Listview.
					xlv.SubItems.Add(IIf(.Cost_of_Goods <> 0, String.Format("{0:c}", .Cost_of_Goods), ""))
					Invoice_CoGoods += .Cost_of_Goods
					xlv.SubItems.Add(IIf(.Labor_Total <> 0, String.Format("{0:c}", .Labor_Total), ""))
					Invoice_Labor_Total += CDbl(.Labor_Total)
					Labor_Pay_Sub_Total += CDbl(.Labor_Paid)
					xlv.SubItems.Add(IIf(.Pay <> 0, String.Format("{0:c}", .Pay), ""))
					SubTotal_Pay += CDbl(.Pay)
					xlv.SubItems.Add(.Tax_Area__to_String)
					' This blank fills the unnamed column, so mileage, sub area and account land
					' under the Mileage, Sub Area and Account headers.
					xlv.SubItems.Add("")
					xlv.SubItems.Add(.Tech_Mileage)
					SubTotal_Mileage += CDbl(.Tech_Mileage)
					xlv.SubItems.Add(.Sub_Area)
					xlv.SubItems.Add(.Account)

					lvTemp.Items.Add(xlv)

					While numPayMeth <> 0
						xlv = New ListViewItem
						xlv.SubItems.Add("")
						xlv.SubItems.Add("")
						xlv.SubItems.Add(aPayMeth(numPayMeth))
						lvTemp.Items.Add(xlv)
						numPayMeth -= 1
					End While

					' Only notes remain on this row, because the account now has its own column.
					TPayMeth = ""
					If .Notes <> "" Then TPayMeth &= "     Notes: " & .Notes
					If TPayMeth <> "" Then lvTemp.Items.Add(TPayMeth)
				End If
			End With
		Next

		xlv = New ListViewItem("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("---")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		xlv.SubItems.Add("--------")
		lvTemp.Items.Add(xlv)

		xlv = New ListViewItem("Payroll")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add(String.Format("{0:c}", Payroll_Base_Pay_Total))
		xlv.SubItems.Add(String.Format("{0:c}", OOA_Paid_Total))
		xlv.SubItems.Add(String.Format("{0:c}", HolHaz_Paid_Total))
		xlv.SubItems.Add("")
		' The blank after parts paid keeps labor paid and Gross pay under the Labor and Gross
		' columns, now that CoG sits between them.
		xlv.SubItems.Add(Subtotal_Parts_Paid.ToString("c"))
		xlv.SubItems.Add("")
		xlv.SubItems.Add(String.Format("{0:c}", Labor_Pay_Sub_Total))
		xlv.SubItems.Add(String.Format("{0:c}", SubTotal_Pay))
		lvTemp.Items.Add(xlv)

		xlv = New ListViewItem("Collected")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add(String.Format("{0:c}", Collected_Payment))
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add(String.Format("{0:c}", OOA_Total))
		xlv.SubItems.Add(String.Format("{0:c}", HolHaz_Total))
		xlv.SubItems.Add(String.Format("{0:c}", Tax_Total))
		xlv.SubItems.Add(String.Format("{0:c}", Parts_Total))
		' The cost-of-goods total is shown from the sum of job values. The parts row below still
		' takes its cost of goods from lblCoG instead.
		xlv.SubItems.Add(String.Format("{0:c}", Invoice_CoGoods))
		xlv.SubItems.Add(String.Format("{0:c}", Invoice_Labor_Total))
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add(SubTotal_Mileage)
		lvTemp.Items.Add(xlv)

		xlv = New ListViewItem
		lvTemp.Items.Add(xlv)
		xlv = New ListViewItem
		xlv.SubItems.Add("Checks & Balances")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("Collected")
		xlv.SubItems.Add("Factor")
		xlv.SubItems.Add("Pay")
		lvTemp.Items.Add(xlv)

		xlv = New ListViewItem
		xlv.SubItems.Add("")
		xlv.SubItems.Add("Total GOA/Dead (" & lblGOADeadCount.Text & "): " & lblGOAPay.Text)
		lvTemp.Items.Add(xlv)

		xlv = New ListViewItem
		xlv.SubItems.Add("")
		xlv.SubItems.Add("Total Pick: (" & lblTotalPickCount.Text & "): " & lblTotalPick.Text)
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add("")
		xlv.SubItems.Add(lblPicks.Text)
		xlv.SubItems.Add(lblPicksFactor.Text)
		xlv.SubItems.Add(lblPicksAfter.Text)
		lvTemp.Items.Add(xlv)


		xlv = New ListViewItem
		xlv.SubItems.Add("")
		xlv.SubItems.Add("Base Core: " & lblBase.Text)
		lvTemp.Items.Add(xlv)

		' As in FixUp_Listview, these rows appear only when the labor-paid total is nonzero, and
		' the parts row shows the sum of Parts_Paid.
		If Labor_Pay_Sub_Total <> 0 Then
			xlv = New ListViewItem
			lvTemp.Items.Add(xlv)
			xlv = New ListViewItem
			xlv.SubItems.Add("")
			xlv.SubItems.Add("Total Labor: " & String.Format("{0:c}", Labor_Pay_Sub_Total))
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add(lblLabor.Text)
			xlv.SubItems.Add(lblLaborFactor.Text)
			xlv.SubItems.Add(lblLaborAfter.Text)
			lvTemp.Items.Add(xlv)

			xlv = New ListViewItem
			xlv.SubItems.Add("")
			xlv.SubItems.Add("Total Parts: " & String.Format("{0:c}", Subtotal_Parts_Paid))
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add(lblParts.Text)
			xlv.SubItems.Add((CMv(lblParts.Text) - CMv(lblCoG.Text)).ToString("c"))
			xlv.SubItems.Add(lblPartsFactor.Text)
			xlv.SubItems.Add(lblPartsAfter.Text)
			lvTemp.Items.Add(xlv)

			xlv = New ListViewItem
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("")
			xlv.SubItems.Add("Costs of Goods")
			xlv.SubItems.Add(lblCoG.Text)
			xlv.SubItems.Add("")
			lvTemp.Items.Add(xlv)
		End If

	End Sub


End Class
