' Builds a flattened pay-detail ListView from the Working_Detail records and sends it to printing
' or spreadsheet export, and wires the form's filter, report, recalculation and personnel buttons.
' FixUp_Listview is the shared builder: it keeps only records of the current view that pass the
' status, payment and task combo-box filters, writes one row per record plus overflow payment rows
' and account/notes rows, then appends total rows and a summary block copied from the form's
' labels. Printing uses that builder directly, and export offers it as the "print friendly" choice
' or instead copies lvCalls and lvTotals with the payment column split into four numeric columns.
' Because the summary block reads label text, those labels must already hold current figures when
' printing or exporting.
Imports WelroTra.PRIRELOR
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills lvTemp with columns, one row per matching record, and total rows. It adds columns
    ''' unconditionally, so the caller must pass a new ListView or the headers would repeat. Every
    ''' row places its cells by position against the 15 columns added here, so adding or moving a
    ''' column means shifting the SubItems.Add calls in the detail, total and summary rows alike.
    ''' </summary>
    Private Sub FixUp_Listview(ByRef lvTemp As ListView)
        Dim X As Integer
        Dim ct As Integer

        lvTemp.View = View.Details
        With lvTemp.Columns
            .Add("Date", 45, HorizontalAlignment.Left)
            .Add("Task", 74, HorizontalAlignment.Left)
            .Add("Invoice#", 70, HorizontalAlignment.Left)
            .Add("Payment", 70, HorizontalAlignment.Left)
            .Add("TC", 27, HorizontalAlignment.Center)
            .Add("Base", 64, HorizontalAlignment.Left)
            .Add("OOA", 80, HorizontalAlignment.Center)
            .Add("HolHaz", 80, HorizontalAlignment.Center)
            .Add("Tax", 70, HorizontalAlignment.Left)
            .Add("Parts", 70, HorizontalAlignment.Left)
            .Add("Labor", 70, HorizontalAlignment.Left)
            .Add("Gross", 70, HorizontalAlignment.Left)
            .Add("Tax Area", 74, HorizontalAlignment.Left)
            .Add("", 50, HorizontalAlignment.Left)
            .Add("Mileage", 50, HorizontalAlignment.Left)
        End With

        Dim Ln As String
        ' Slots 1 to 3 hold a record's second, third and fourth payment methods; slot 0 is unused,
        ' and numPayMeth counts how many slots are filled.
        Dim aPayMeth(3) As String
        Dim numPayMeth As Byte
        ' All totals are summed inside the innermost filter branch, so they cover only the records
        ' that are actually listed.
        Dim Total_Pay As Double = 0
        Dim Total_Labor As Double = 0
        Dim Total_Parts As Double = 0

        Dim Total_BaseCore As Double = 0
        Dim Total_Tax As Double = 0
        Dim Total_Collected As Double = 0
        Dim Total_OOA As Double = 0
        Dim Total_OOA_Paid As Double = 0
        Dim Total_HolHaz As Double = 0
        Dim Total_HolHaz_Paid As Double = 0
        Dim Total_Mileage As Double = 0

        Dim Total_Parts_Paid As Double = 0
        Dim Total_Labor_Paid As Double = 0

        ' Index 0 of Working_Detail is skipped, and only records whose Process_Flag equals
        ' Current_View are listed or totaled.
        For X = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(X).Process_Flag = Current_View Then
                With Working_Detail(X)
                    aPayMeth(1) = ""
                    aPayMeth(2) = ""
                    aPayMeth(3) = ""

                    Dim TNm As String
                    TNm = .Task
                    ' GOA records are matched by the task filter under the name "GOA" instead of
                    ' their real task, so a task filter such as "Pick" drops them.
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        TNm = "GOA"
                    End If
                    ' AndAlso binds tighter than OrElse, so an empty filter short-circuits to
                    ' true; otherwise every Not term must hold, and a term fails only when its
                    ' filter text is selected and the status does not fit. The combined choices
                    ' compare raw status numbers: "GOA & Cancel" keeps statuses 5 and 6, "Complete
                    ' & GOA" keeps 4 through 6 except Canceled, and "Complete & GOA & Cancel"
                    ' keeps 4 through 6. Filter text matching none of the choices lets every
                    ' record through.
                    If cmbStatusFilter.Text = "" OrElse Not (cmbStatusFilter.Text = "No Cancel" And .Status = Pulsar_Call_Screen.Call_Status.Canceled) AndAlso
                    Not (cmbStatusFilter.Text = "Complete" And .Status <> Pulsar_Call_Screen.Call_Status.Completed) AndAlso
                    Not (cmbStatusFilter.Text = "GOA" And .Status <> Pulsar_Call_Screen.Call_Status.GOA) AndAlso
                    Not (cmbStatusFilter.Text = "Cancel" And .Status <> Pulsar_Call_Screen.Call_Status.Canceled) AndAlso
                    Not (cmbStatusFilter.Text = "Void" And .Status <> Pulsar_Call_Screen.Call_Status.Void) AndAlso
                    Not (cmbStatusFilter.Text = "GOA & Cancel" AndAlso (.Status < 5 Or .Status > 6)) AndAlso
                    Not (cmbStatusFilter.Text = "Complete & GOA" AndAlso (.Status < 4 Or .Status = Pulsar_Call_Screen.Call_Status.Canceled Or .Status > 6)) AndAlso
                    Not (cmbStatusFilter.Text = "Complete & GOA & Cancel" AndAlso (.Status < 4 Or .Status > 6)) Then
                        ' Same pattern for payment: each choice drops records whose matching
                        ' payment field is zero, and "Cash & Check" drops only records where cash
                        ' and check are both zero.
                        If cmbFilter.Text = "" OrElse Not (cmbFilter.Text = "Cash & Check" And .Payment_Cash = 0 And .Payment_Check = 0) AndAlso
                   Not (cmbFilter.Text = "Cash" And .Payment_Cash = 0) AndAlso
                   Not (cmbFilter.Text = "Check" And .Payment_Check = 0) AndAlso
                   Not (cmbFilter.Text = "Credit Card" And .Payment_CC = 0) AndAlso
                   Not (cmbFilter.Text = "Account" And .Payment_Account = 0) Then
                            ' Task matching uses case-sensitive substring tests on TNm, plus
                            ' Task_Is_Locksmith for "LS". "LS & Pick" keeps a record that is
                            ' either, "JS" accepts a name containing "JS" or "Jump", and "NON LS &
                            ' Pick" keeps only records that are neither.
                            If cmbTaskFilter.Text = "" OrElse Not (cmbTaskFilter.Text = "LS" And Task_Is_Locksmith(TNm) = False) AndAlso
                                Not (cmbTaskFilter.Text = "Pick" And Not (TNm.IndexOf("Pick") > -1)) AndAlso
                                Not (cmbTaskFilter.Text = "CDU" And Not (TNm.IndexOf("CDU") > -1)) AndAlso
                                Not (cmbTaskFilter.Text = "LS & Pick" And (Not (TNm.IndexOf("Pick") > -1) And Task_Is_Locksmith(TNm) = False)) AndAlso
                                Not (cmbTaskFilter.Text = "Tire" And Not (TNm.IndexOf("Tire") > -1)) AndAlso
                                Not (cmbTaskFilter.Text = "Gas" And Not (TNm.IndexOf("Gas") > -1)) AndAlso
                                Not (cmbTaskFilter.Text = "JS" AndAlso (Not TNm.Contains("JS") And Not TNm.Contains("Jump"))) AndAlso
                                Not (cmbTaskFilter.Text = "NON LS & Pick" AndAlso (Task_Is_Locksmith(TNm) OrElse TNm.IndexOf("Pick") > -1)) Then

                                ' Month is unpadded and day padded to two digits, so March 5 shows
                                ' as "3/05"; the year is not shown.
                                Dim New_Item As New ListViewItem(CStr(.Date_PayPeriod.Month) & "/" & Format(.Date_PayPeriod.Day, "00"))

                                ' GOA records show "AC-GOA" when an account is attached and "GOA"
                                ' otherwise, in place of the task name.
                                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                                    If .Account <> "" Then
                                        New_Item.SubItems.Add("AC-GOA")
                                    Else
                                        New_Item.SubItems.Add("GOA")
                                    End If
                                Else
                                    New_Item.SubItems.Add(TNm)
                                End If

                                New_Item.SubItems.Add(.InvoiceNum)
                                Dim TPayMeth As String = ""
                                ' Canceled records get an empty payment cell and no overflow rows,
                                ' yet their payments still count toward Total_Collected below.
                                If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
                                    ' The first nonzero method, checked in the order account,
                                    ' cash, credit card, check, goes into this row's cell, and
                                    ' each later one is pushed into aPayMeth. Example: account 50
                                    ' with surcharge 2, cash 20 and check 10 gives "48.00 ac"
                                    ' here, "20.00 ca" in slot 1 and "10.00 ck" in slot 2.
                                    numPayMeth = 0
                                    If .Payment_Account > 0 Then
                                        ' The account amount is shown net of Pay_Surcharge, while
                                        ' Total_Collected adds the full Payment_Account.
                                        TPayMeth = Format(.Payment_Account - .Pay_Surcharge, "####0.00") + " ac"
                                    End If
                                    If .Payment_Cash > 0 Then
                                        If TPayMeth <> "" Then
                                            numPayMeth = numPayMeth + 1
                                            aPayMeth(numPayMeth) = Format(.Payment_Cash, "####0.00") & " ca"
                                        Else
                                            TPayMeth = Format(.Payment_Cash, "####0.00") & " ca"
                                        End If
                                    End If
                                    If .Payment_CC > 0 Then
                                        If TPayMeth <> "" Then
                                            numPayMeth = numPayMeth + 1
                                            aPayMeth(numPayMeth) = Format(.Payment_CC, "####0.00") & " cc"
                                        Else
                                            TPayMeth = Format(.Payment_CC, "####0.00") & " cc"
                                        End If
                                    End If
                                    If .Payment_Check > 0 Then
                                        If TPayMeth <> "" Then
                                            numPayMeth = numPayMeth + 1
                                            aPayMeth(numPayMeth) = Format(.Payment_Check, "####0.00") & " ck"
                                        Else
                                            TPayMeth = Format(.Payment_Check, "####0.00") & " ck"
                                        End If
                                    End If
                                End If
                                Total_Collected = Total_Collected + .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check

                                New_Item.SubItems.Add(TPayMeth)
                                New_Item.SubItems.Add(.TC)
                                ' Zero amounts are left blank so the printout shows only the
                                ' figures that apply to the record.
                                New_Item.SubItems.Add(IIf(.BasePay <> 0, String.Format("{0:c}", .BasePay), ""))
                                Total_BaseCore = Total_BaseCore + .BasePay
                                ' OOA and OOA_Paid share one cell as "first/second", e.g. "15/10";
                                ' the first is summed for the Collected row and the second for the
                                ' Payroll row. HolHaz below works the same way.
                                New_Item.SubItems.Add(IIf(.OOA <> 0, .OOA & "/" & .OOA_Paid, ""))
                                Total_OOA = Total_OOA + .OOA
                                Total_OOA_Paid = Total_OOA_Paid + .OOA_Paid

                                New_Item.SubItems.Add(IIf(.HolHaz <> 0, .HolHaz & "/" & .HolHaz_Paid, ""))
                                Total_HolHaz = Total_HolHaz + .HolHaz
                                Total_HolHaz_Paid = Total_HolHaz_Paid + .HolHaz_Paid

                                New_Item.SubItems.Add(IIf(.Tax <> 0, String.Format("{0:c}", .Tax), ""))
                                Total_Tax = Total_Tax + .Tax
                                New_Item.SubItems.Add(IIf(.Parts <> 0, .Parts.ToString("c"), ""))
                                Total_Parts = Total_Parts + .Parts
                                ' Parts and labor each keep two totals: the listed amount for the
                                ' Collected row and the _Paid amount for the Payroll row, which is
                                ' never shown per record.
                                Total_Parts_Paid = Total_Parts_Paid + .Parts_Paid
                                New_Item.SubItems.Add(IIf(.Labor <> 0, String.Format("{0:c}", .Labor), ""))
                                Total_Labor = Total_Labor + .Labor
                                Total_Labor_Paid = Total_Labor_Paid + .Labor_Paid
                                New_Item.SubItems.Add(IIf(.Pay <> 0, String.Format("{0:c}", .Pay), ""))
                                Total_Pay = Total_Pay + .Pay
                                ' Linear search for the record's location by name, starting at
                                ' index 1. If no name matches, the loop ends with ct one past the
                                ' upper bound, which the next test turns into a blank tax-area
                                ' cell.
                                For ct = 1 To mod_Location.Locs.Location.GetUpperBound(0)
                                    If .Location = mod_Location.Locs.Location(ct).Loc_Name Then
                                        Exit For
                                    End If
                                Next
                                If ct > mod_Location.Locs.Location.GetUpperBound(0) Then
                                    New_Item.SubItems.Add("")
                                Else
                                    ' TaxUsed indexes the location's Tax_Name array; a value of 0
                                    ' or less shows blank.
                                    New_Item.SubItems.Add(IIf(.TaxUsed > 0, mod_Location.Locs.Location(ct).Tax_Name(.TaxUsed), ""))
                                End If
                                ' Mileage is added right after the tax-area cell, and the
                                ' Collected total row puts Total_Mileage in that same position.
                                New_Item.SubItems.Add(.Mileage)
                                Total_Mileage = Total_Mileage + .Mileage
                                lvTemp.Items.Add(New_Item)
                                ' Overflow rows are emitted from the highest filled slot down, so
                                ' in the example above "10.00 ck" appears before "20.00 ca". The
                                ' empty first cell plus two blanks put each amount under Payment.
                                ' The loop also returns numPayMeth to 0, which canceled records
                                ' rely on because they skip the reset.
                                While numPayMeth <> 0
                                    New_Item = New ListViewItem()
                                    New_Item.SubItems.Add("")
                                    New_Item.SubItems.Add("")
                                    New_Item.SubItems.Add(aPayMeth(numPayMeth))
                                    lvTemp.Items.Add(New_Item)
                                    numPayMeth = numPayMeth - 1
                                End While
                                ' Account and notes share one extra full-text row, added only when
                                ' at least one of them is present.
                                Ln = ""
                                If .Account <> "" Then Ln = "     Account: " & .Account
                                If .Notes <> "" Then Ln = Ln & "     Notes: " & .Notes
                                If Ln <> "" Then
                                    lvTemp.Items.Add(Ln)
                                End If
                            End If
                        End If
                    End If

                End With
            End If
        Next X

        ' The separator covers the first twelve columns, through Gross.
        Dim drawLine As New ListViewItem("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("---")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        drawLine.SubItems.Add("--------")
        lvTemp.Items.Add(drawLine)

        ' The Payroll row sums what was paid: base, OOA_Paid, HolHaz_Paid, parts and labor paid
        ' amounts, and Pay under Gross. The four blanks after the label put Base in its own
        ' column.
        Dim Day_Total As New ListViewItem("Payroll")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_BaseCore))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_OOA_Paid))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_HolHaz_Paid))
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add(Total_Parts_Paid.ToString("c"))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Labor_Paid))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Pay))
        lvTemp.Items.Add(Day_Total)

        ' The Collected row sums the record amounts instead: all four payment fields under
        ' Payment, then OOA, HolHaz, Tax, Parts and Labor, and total mileage in the position the
        ' detail rows use.
        Day_Total = New ListViewItem("Collected")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Collected))
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_OOA))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_HolHaz))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Tax))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Parts))
        Day_Total.SubItems.Add(String.Format("{0:c}", Total_Labor))
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add(CStr(Total_Mileage))
        lvTemp.Items.Add(Day_Total)

        lvTemp.Items.Add(New ListViewItem())

        ' Header of the summary block; "Collected", "Factor" and "Pay" sit in the eighth to tenth
        ' cells, where the pick, labor and parts rows put their label values.
        Day_Total = New ListViewItem()
        Day_Total.SubItems.Add("Checks & Balances")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("Collected")
        Day_Total.SubItems.Add("Factor")
        Day_Total.SubItems.Add("Pay")
        lvTemp.Items.Add(Day_Total)

        Day_Total = New ListViewItem()
        Day_Total.SubItems.Add("")
        ' The summary lines copy text already shown on the form's labels instead of totals
        ' computed here, so they are only as current as those labels.
        Day_Total.SubItems.Add("Total GOA/Dead (" & Me.lblGOADeadCount.Text & "): " & Me.lblGOAPay.Text)
        lvTemp.Items.Add(Day_Total)

        Day_Total = New ListViewItem()
        Day_Total.SubItems.Add("")
        ' Pick count and amount go in the third cell, with the pick collected, factor and pay
        ' labels under the summary headers.
        Day_Total.SubItems.Add("Total Pick: (" & Me.lblTotalPickCount.Text & "): " & Me.lblTotalPick.Text)
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("")
        'PICKS
        Day_Total.SubItems.Add(Me.lblPicks.Text)
        Day_Total.SubItems.Add(Me.lblPicksFactor.Text)
        Day_Total.SubItems.Add(Me.lblPicksAfter.Text)
        lvTemp.Items.Add(Day_Total)

        Day_Total = New ListViewItem()
        Day_Total.SubItems.Add("")
        Day_Total.SubItems.Add("Base Core: " & Me.lblBase.Text)
        lvTemp.Items.Add(Day_Total)

        ' The labor and parts block appears only when some labor was paid in the listed records;
        ' paid parts alone do not bring it in.
        If Total_Labor_Paid <> 0 Then
            Day_Total = New ListViewItem()
            lvTemp.Items.Add(Day_Total)

            Day_Total = New ListViewItem()
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("Total Labor: " & String.Format("{0:c}", Total_Labor_Paid))
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add(Me.lblLabor.Text)
            Day_Total.SubItems.Add(Me.lblLaborFactor.Text)
            Day_Total.SubItems.Add(Me.lblLaborAfter.Text)
            lvTemp.Items.Add(Day_Total)

            Day_Total = New ListViewItem()
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("Total Parts: " & String.Format("{0:c}", Total_Parts_Paid))
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add(Me.lblParts.Text)
            ' The parts row has one more value cell than the labor row: the parts label sits one
            ' column further left, and the CMv value of the parts label minus that of the
            ' cost-of-goods label fills the "Collected" column.
            Day_Total.SubItems.Add((CMv(Me.lblParts.Text) - CMv(Me.lblCoG.Text)).ToString("c"))
            Day_Total.SubItems.Add(Me.lblPartsFactor.Text)
            Day_Total.SubItems.Add(Me.lblPartsAfter.Text)
            lvTemp.Items.Add(Day_Total)

            Day_Total = New ListViewItem()
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            Day_Total.SubItems.Add("")
            ' Cost of goods lands directly below the parts label in the row above, so the two and
            ' their difference line up.
            Day_Total.SubItems.Add("Costs of Goods")
            Day_Total.SubItems.Add(Me.lblCoG.Text)
            Day_Total.SubItems.Add("")
            lvTemp.Items.Add(Day_Total)
        End If



    End Sub
    Private Sub buttPrint_Click(sender As System.Object, e As System.EventArgs) Handles buttPrint.Click
        ' A fresh ListView is built for every print, so FixUp_Listview never repeats columns.
        Dim tmpView As New ListView
        Dim pView As New cls_Print_Listview

        FixUp_Listview(tmpView)
        ' The subtitle is the selected person's name and displayed ID, followed by the From and To
        ' dates as unpadded month/day/year; Person_Used must index a loaded entry of
        ' Personnel_OLD_LIST.
        pView.Print_ListView(tmpView, "Pay Detail", Personnel_OLD_LIST(Person_Used).Per_Name & " (" & Personnel_OLD_LIST(Person_Used).Displayed_ID & ") - " & dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, True, 2, 0, False, -1)
    End Sub

    Private Sub buttExport_Excel_Click(sender As System.Object, e As System.EventArgs) Handles buttExport_Excel.Click
        Dim TTip As New ListView
        ' The reply goes through sInt. A result of 1 builds the same report as printing; any other
        ' result, including 2, copies the on-screen lists. A result of 3, though not offered in
        ' the prompt, is the only one that changes which part of the "a/b" cells below is kept.
        Dim ExportChoice As Integer = sInt(InputBox("Please enter the number for the export" + vbCrLf + "1) Print Friendly" + vbCrLf + "2) Full Detail" + vbCrLf + vbCrLf, "Export", "1"))
        If ExportChoice = 1 Then
            FixUp_Listview(TTip)
            Export_PHASEOUT.v2(TTip, "Accounting Detail", "", "")
        Else
            Dim ctTo1 As Integer
            ' Source column 4 is replaced by four columns, Cash, Check, Credit and Ac, so every
            ' later source column k lands at k+3 in the export.
            For ctTo1 = 0 To lvCalls.Columns.Count - 1
                If ctTo1 = 4 Then
                    TTip.Columns.Add("Cash")
                    TTip.Columns.Add("Check")
                    TTip.Columns.Add("Credit")
                    TTip.Columns.Add("Ac")
                Else
                    TTip.Columns.Add(lvCalls.Columns(ctTo1).Text.ToString, lvCalls.Columns(ctTo1).Width)
                End If
            Next
            Dim LVRow As ListViewItem
            Dim nRow As ListViewItem
            For Each LVRow In lvCalls.Items
                nRow = New ListViewItem(LVRow.Text.ToString)
                ' Starts at 1 because the new row's own text already holds cell 0.
                For ctTo1 = 1 To LVRow.SubItems.Count - 1
                    If ctTo1 = 4 Then
                        Dim Cash As Double = 0
                        Dim Check As Double = 0
                        Dim CC As Double = 0
                        Dim Ac As Double = 0
                        Dim aPayMeth() As String
                        Dim sPayMeth As String, n As String
                        ' The payment cell is read back from its display text: it is uppercased,
                        ' each suffix is joined to its number, the result is split on spaces, and
                        ' Val reads the leading number of each piece. Example: "20.00 ca 10.00 ck"
                        ' becomes "20.00CA 10.00CK", giving cash 20 and check 10. If a method
                        ' appears twice, the later value wins; an empty cell yields four blank
                        ' cells.
                        If LVRow.SubItems(ctTo1).Text <> "" Then
                            sPayMeth = LVRow.SubItems(ctTo1).Text.ToUpper
                            sPayMeth = sPayMeth.Replace(" AC", "AC")
                            sPayMeth = sPayMeth.Replace(" CC", "CC")
                            sPayMeth = sPayMeth.Replace(" CA", "CA")
                            sPayMeth = sPayMeth.Replace(" CK", "CK")

                            aPayMeth = sPayMeth.Split(" "c)
                            Check = 0
                            Cash = 0
                            CC = 0
                            Ac = 0
                            For Each n In aPayMeth
                                If n <> "" Then
                                    If n.IndexOf("CA") > -1 Then
                                        Cash = Val(n)
                                    ElseIf n.IndexOf("CC") > -1 Then
                                        CC = Val(n)
                                    ElseIf n.IndexOf("AC") > -1 Then
                                        Ac = Val(n)
                                    ElseIf n.IndexOf("CK") > -1 Then
                                        Check = Val(n)
                                    End If
                                End If
                            Next
                            ' Zero amounts become blank, and the order must match the Cash, Check,
                            ' Credit, Ac headers.
                            nRow.SubItems.Add(CStr(IIf(Cash = 0, "", Cash)))
                            nRow.SubItems.Add(CStr(IIf(Check = 0, "", Check)))
                            nRow.SubItems.Add(CStr(IIf(CC = 0, "", CC)))
                            nRow.SubItems.Add(CStr(IIf(Ac = 0, "", Ac)))
                        Else
                            nRow.SubItems.Add("")
                            nRow.SubItems.Add("")
                            nRow.SubItems.Add("")
                            nRow.SubItems.Add("")
                        End If
                    ElseIf ctTo1 = 11 Then
                        Dim NTime As String = LVRow.SubItems(ctTo1).Text
                        ' With choice 3, source column 11 keeps only its part before the first
                        ' "/", trimmed; other choices copy it unchanged.
                        If ExportChoice = 3 AndAlso NTime.Contains("/") Then
                            NTime = NTime.Substring(0, NTime.IndexOf("/")).Trim
                        End If
                        nRow.SubItems.Add(NTime)
                    Else
                        Dim NTime As String = LVRow.SubItems(ctTo1).Text
                        nRow.SubItems.Add(NTime)
                    End If
                Next ctTo1
                TTip.Items.Add(nRow)
            Next
            ' Blank row separates call rows from total rows.
            TTip.Items.Add("")
            For Each LVRow In lvTotals.Items
                nRow = New ListViewItem(LVRow.Text.ToString)
                For ctTo1 = 1 To LVRow.SubItems.Count - 1
                    ' Total rows keep their column 4 text in the Cash column and pad three blanks,
                    ' so later cells stay aligned with the expanded headers.
                    If ctTo1 = 4 Then
                        nRow.SubItems.Add(LVRow.SubItems(ctTo1).Text.ToString)
                        nRow.SubItems.Add("")
                        nRow.SubItems.Add("")
                        nRow.SubItems.Add("")
                    Else
                        nRow.SubItems.Add(LVRow.SubItems(ctTo1).Text.ToString)
                    End If
                Next ctTo1
                TTip.Items.Add(nRow)
            Next
            ' A second pass over all export rows, totals included, reduces "a/b" cells at expanded
            ' indexes 8, 9, 11 and 12 to the number after the slash, so "15/10" becomes "10.00".
            ' Rows with fewer than eight cells are skipped, and each index is checked against the
            ' cell count before use.
            Dim CurrentItem As ListViewItem
            For Each CurrentItem In TTip.Items
                If CurrentItem.SubItems.Count >= 8 Then
                    Dim ccd As Integer = 8
                    If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                        CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(CurrentItem.SubItems(ccd).Text.IndexOf("/") + 1)), "###0.00")
                    End If
                    ccd = 9
                    If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                        CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(CurrentItem.SubItems(ccd).Text.IndexOf("/") + 1)), "###0.00")
                    End If
                    ccd = 11
                    If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                        CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(CurrentItem.SubItems(ccd).Text.IndexOf("/") + 1)), "###0.00")
                    End If
                    ccd = 12
                    If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                        CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(CurrentItem.SubItems(ccd).Text.IndexOf("/") + 1)), "###0.00")
                    End If
                    ccd = 15
                    ' Index 15 is the exception: choice 3 keeps the number before the slash, so
                    ' "15/10" becomes "15.00", while any other choice keeps the one after it.
                    If ExportChoice = 3 Then
                        If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                            CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(0, CurrentItem.SubItems(ccd).Text.IndexOf("/"))), "###0.00")
                        End If
                    Else
                        If CurrentItem.SubItems.Count > ccd AndAlso CurrentItem.SubItems(ccd).Text <> "" AndAlso CurrentItem.SubItems(ccd).Text.IndexOf("/") > -1 Then
                            CurrentItem.SubItems(ccd).Text = Format(Val(CurrentItem.SubItems(ccd).Text.Substring(CurrentItem.SubItems(ccd).Text.IndexOf("/") + 1)), "###0.00")
                        End If
                    End If
                End If
            Next
            Export_PHASEOUT.v2(TTip, "Accounting Detail", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Changing the payment or task filter calls Refresh_DetailList; FixUp_Listview reads the same
    ''' combo boxes whenever it runs.
    ''' </summary>
    Private Sub cmbFilter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFilter.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub cmbTaskFilter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTaskFilter.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub buttReports_Click(sender As System.Object, e As System.EventArgs) Handles buttReports.Click

        ' Either passing the reports access check or a JobTitle of 100 opens the report form; Or
        ' evaluates both sides.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports) Or My_Settings.MeMe.JobTitle = 100 Then
            Dim frmTmp As New frm_Report
            frmTmp.Visible = True
        End If

    End Sub

    Private Sub buttReCal_Click(sender As System.Object, e As System.EventArgs) Handles buttReCal.Click
        ' Recalculation runs only after a Yes answer.
        If MsgBox("Are you sure you want to recalculate pay for these calls?", MsgBoxStyle.YesNo, "Recalculate pay") = MsgBoxResult.Yes Then
            ReCal_Pay()
        End If
    End Sub

    Private Sub lblBase_Click(sender As System.Object, e As System.EventArgs) Handles lblBase.Click

    End Sub

    Private Sub buttPersonnel_Click(sender As System.Object, e As System.EventArgs) Handles buttPersonnel.Click
        ' Person_Used of 0 means no one is selected, so the method stops before indexing
        ' Personnel_OLD_LIST.
        If Person_Used = 0 Then
            MsgBox("You must select someone.")
            Exit Sub
        End If
        ' With access, the personnel manager is opened first, then the selected person is loaded
        ' into its Per_Box by ID with the argument 5.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel) Or My_Settings.MeMe.JobTitle = 100 Then
            IDSS.Personnel.Mgr.Open_Personnel()
            IDSS.Personnel.Mgr.Per_Box.Load_This_Person(Personnel_OLD_LIST(Person_Used).ID, 5)
        Else
            MsgBox("You do not have access to personnel.", MsgBoxStyle.OkOnly, "Personnel")
        End If
    End Sub


End Class
