' Fills the lvOutput list view with a technician commission report for a date range. Each overload
' of Work_This_Commissions rebuilds the columns and parses a delimited report string into one row
' per record, plus a separate row for any surcharge. It then appends a placeholder row for each
' day in the range that has no matching row, followed by a totals row, optional surcharge totals,
' and a split of the commission total into taxable and non-taxable amounts. The overloads differ
' in input layout, in numeric type (Decimal versus Double) and in how records are counted, and
' only the first can merge adjustment text into the Notes column.
Imports System.Windows.Forms.ListView
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR.Date_TS

Public Class frm_Report__Commissions_Child
    Public Tech_ID As String

    Private Sub frm_Report__Commissions_Child_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Splits Report_Data with Cut into records on Record_String and into fields on Jump_String,
    ''' and writes the report into lvOutput. dTaxable and dNonTax arrive as percentages. dFrom and
    ''' dTo bound, inclusively, the days checked for missing invoices. Include_Adj decides whether
    ''' adjustment text is merged into Notes.
    ''' </summary>
    Public Sub Work_This_Commissions(ByVal Report_Data As String, ByVal dTaxable As Decimal, ByVal dNonTax As Decimal, ByVal dFrom As Date, ByVal dTo As Date, ByVal Include_Adj As Boolean)
        Dim Date_Index As Int32 = 0
        Dim I As Int32
        ' The labels are built before the percentages are scaled, so the footer shows the values
        ' as passed in; for example, 60 gives "60%".
        Dim sTaxableText As String = dTaxable & "%"
        Dim sNonTaxableText As String = dNonTax & "%"
        Dim curNonTaxOriginal As Decimal = 0
        Dim curSurchargeTotal As Decimal = 0

        'Convert from a percent to a decimal
        dTaxable = dTaxable * 0.01
        dNonTax = dNonTax * 0.1

        ' The columns are cleared and rebuilt on every call, so every row added below fills the
        ' same ten-column layout by position.
        With lvOutput.Columns
            .Clear()
            .Add("Date", 92, HorizontalAlignment.Left)
            .Add("Invoice#", 92, HorizontalAlignment.Center)
            .Add("Service", 92, HorizontalAlignment.Left)
            .Add("Notes", 120, HorizontalAlignment.Left)
            .Add("Amount", 92, HorizontalAlignment.Right)
            .Add("Labor", 92, HorizontalAlignment.Right)
            .Add("Parts", 92, HorizontalAlignment.Right)
            .Add("Taxes", 92, HorizontalAlignment.Right)
            .Add("Commission", 92, HorizontalAlignment.Right)
            .Add("Com %", 92, HorizontalAlignment.Right)
        End With

        Dim Total_Amount As Decimal = 0
        Dim Adj_Amount As Decimal
        Dim Adj_Notes As String
        Dim TotalCommissionable As Decimal = 0
        Dim Total_Labor As Decimal = 0
        Dim Total_Parts As Decimal = 0
        Dim Total_Taxes As Decimal = 0
        Dim Commission_AMT As Decimal = 0
        Dim Total_TechAMT As Decimal = 0
        Dim dDate As Date
        Dim curSurcharge As Decimal
        Dim curTaxes As Decimal
        Dim curSurchargeAmt As Decimal
        Dim Notes As String = ""
        Dim curBase As Decimal
        Dim curCommission As Decimal = 0
        Dim iInvoice As Long
        ' These delimiters must match the ones used to build Report_Data, or every field read
        ' below shifts.
        Dim Jump_String As String = "<t"
        Dim Record_String As String = "Av4A"
        Dim iINV_Count As Integer = 0
        Dim TempData As String

        iINV_Count = 0
        ' Clearing the items makes each call replace the previous report rather than append to it.
        lvOutput.Items.Clear()

        ' The loop ends only once Report_Data is empty, so it relies on Cut removing each record
        ' from Report_Data as it goes.
        Do While String.IsNullOrEmpty(Report_Data) = False
            TempData = Cut(Report_Data, Record_String)
            dDate = set_SDT(Cut(TempData, Jump_String))
            ' The date is written as M/D/YYYY without padding, and the day-filling loop below
            ' reparses this text with CDate to decide which days are already covered.
            With lvOutput.Items.Add(dDate.Month & "/" & dDate.Day & "/" & dDate.Year)
                ' The fields are read in a fixed order from TempData, so the order of these reads
                ' must match the field order inside each record.
                iInvoice = sLong(Cut(TempData, Jump_String))
                .SubItems.Add(iInvoice)
                .SubItems.Add(Cut(TempData, Jump_String))
                Notes = Cut(TempData, Jump_String)
                ' Only records with a positive invoice number count toward the invoice total shown
                ' in the Count row.
                If iInvoice > 0 Then iINV_Count += 1
                ' The % signs are stripped so that fields holding percentage text still parse as
                ' numbers.
                Commission_AMT = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                curCommission = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                curSurcharge = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                curTaxes = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                Total_TechAMT = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                Adj_Amount = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))
                Adj_Notes = Cut(TempData, Jump_String)
                curSurchargeAmt = sDecimal(Cut(TempData, Jump_String).Replace("%", ""))

                'Add to report total
                Total_Labor += curCommission
                ' The Labor, Parts and Taxes totals are summed as read, with no surcharge removed
                ' from them.
                Total_Parts += curSurcharge
                Total_Taxes += curTaxes
                curSurchargeTotal += curSurchargeAmt

                ' The surcharge is taken out of this row's Amount and Commission values because it
                ' is shown on its own row below.
                Total_TechAMT = Total_TechAMT - curSurchargeAmt
                Commission_AMT = Commission_AMT - curSurchargeAmt

                ' TotalCommissionable therefore excludes every surcharge, and the totals row adds
                ' curSurchargeTotal back where the surcharge should appear.
                TotalCommissionable = TotalCommissionable + Total_TechAMT
                curNonTaxOriginal = Total_TechAMT
                Total_Amount = Total_Amount + Commission_AMT
                ' The Com % base is the Labor value when it is positive, and otherwise the Amount
                ' after the surcharge.
                If curCommission > 0 Then
                    curBase = curCommission
                Else
                    curBase = Commission_AMT
                End If

                ' Adjustment text is put in front of any existing notes, separated by "/". For
                ' example, Adj_Notes "Callback", Adj_Amount 25 and Notes "Roof" give "Callback:
                ' $25.00/Roof". A negative Adj_Amount matches no branch, so it leaves Notes
                ' unchanged.
                If Include_Adj Then
                    If String.IsNullOrEmpty(Adj_Notes) = False And Adj_Amount = 0 Then
                        If String.IsNullOrEmpty(Notes) Then
                            Notes = Adj_Notes
                        Else
                            Notes = Adj_Notes & "/" & Notes
                        End If
                    ElseIf String.IsNullOrEmpty(Adj_Notes) = False And Adj_Amount > 0 Then
                        If String.IsNullOrEmpty(Notes) Then
                            Notes = Adj_Notes & ": " & Adj_Amount.ToString("c")
                        Else
                            Notes = Adj_Notes & ": " & Adj_Amount.ToString("c") & "/" & Notes
                        End If
                    ElseIf String.IsNullOrEmpty(Adj_Notes) = True And Adj_Amount > 0 Then
                        If String.IsNullOrEmpty(Notes) Then
                            Notes = "PAdj: " & Adj_Amount.ToString("c")
                        Else
                            Notes = "PAdj: " & Adj_Amount.ToString("c") & "/" & Notes
                        End If
                    End If
                End If

                .SubItems.Add(Notes)
                ' The subitems fill the columns in order: Notes, Amount (after surcharge), Labor,
                ' Parts, Taxes and Commission (after surcharge).
                .SubItems.Add(String.Format("{0:c}", Commission_AMT))
                .SubItems.Add(String.Format("{0:c}", curCommission))
                .SubItems.Add(String.Format("{0:c}", curSurcharge))
                .SubItems.Add(String.Format("{0:c}", curTaxes))
                .SubItems.Add(String.Format("{0:c}", Total_TechAMT))
                ' Com % is the commission divided by the base, times 100. If the one-decimal form
                ' contains ".0", it is shown without decimals. For example, 45 / 150 gives "30.0",
                ' which is shown as "30%", while 12.5 stays "12.5%". A zero ratio shows "-", and a
                ' base that is not positive leaves the cell empty.
                If curBase > 0 Then
                    If sDecimal(curNonTaxOriginal / curBase & "") = 0 Then
                        .SubItems.Add("-")
                    ElseIf Format(Val(curNonTaxOriginal / curBase) * 100, "#00.0").IndexOf(".0") > -1 Then
                        .SubItems.Add(Format(Val(curNonTaxOriginal / curBase) * 100, "#00") & "%")
                    Else
                        .SubItems.Add(Format(Val(curNonTaxOriginal / curBase) * 100, "#00.0") & "%")
                    End If
                Else
                    .SubItems.Add("")
                End If
            End With

            ' Each surcharge gets its own row, with the amount in both the Amount and Commission
            ' columns at 100%, directly under its invoice row.
            If curSurchargeAmt > 0 Then
                With lvOutput.Items.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("Surcharge")
                    .SubItems.Add(String.Format("{0:c}", curSurchargeAmt))
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add(String.Format("{0:c}", curSurchargeAmt))
                    .SubItems.Add("100%")
                End With
            End If
        Loop


        ' Walks each day from dFrom to dTo inclusive and appends a placeholder row for any day
        ' that has no row dated that day. For example, a range of Jan 1 to Jan 3 with invoices
        ' only on Jan 2 adds rows for Jan 1 and Jan 3 after all invoice rows. If dTo is before
        ' dFrom, no rows are added.
        While dFrom.AddDays(Date_Index).Date <= dTo.Date
            Dim iItems = lvOutput.Items.Count - 1
            For I = 0 To iItems
                If IsDate(lvOutput.Items(I).Text) Then
                    If CDate(lvOutput.Items(I).Text).Date = dFrom.AddDays(Date_Index).Date Then Exit For
                End If
            Next I
            If I = lvOutput.Items.Count Then
                With lvOutput.Items.Add(dFrom.AddDays(Date_Index).Month & "/" & dFrom.AddDays(Date_Index).Day & "/" & dFrom.AddDays(Date_Index).Year)
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("No invoices found for " & dFrom.AddDays(Date_Index).Date)
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                End With
            End If
            Date_Index = Date_Index + 1
        End While

        ' The separator row fills only the first four columns.
        With lvOutput.Items.Add("---------")
            .SubItems.Add("---------")
            .SubItems.Add("---------")
            .SubItems.Add("---------------------------")
        End With

        ' The taxable share is rounded to two places by formatting. For example, 1234.56 at 0.6
        ' gives 740.736, which is formatted as "740.74", leaving 493.82 as the non-taxable
        ' remainder.
        dTaxable = sDecimal(Format(TotalCommissionable * dTaxable, "###00.00"))
        'dNonTax will equal the remainder
        dNonTax = TotalCommissionable - dTaxable

        ' The Amount and Commission totals add the surcharges back in, while Labor, Parts and
        ' Taxes are the plain sums.
        With lvOutput.Items.Add("Count")
            .SubItems.Add(iINV_Count & " Invoices")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add(String.Format("{0:c}", Total_Amount + curSurchargeTotal))
            .SubItems.Add(String.Format("{0:c}", Total_Labor))
            .SubItems.Add(String.Format("{0:c}", Total_Parts))
            .SubItems.Add(String.Format("{0:c}", Total_Taxes))
            .SubItems.Add(String.Format("{0:c}", TotalCommissionable + curSurchargeTotal))
            .SubItems.Add("")
        End With

        ' These rows appear only when some record had a surcharge, and they show the surcharge
        ' total and the commission total without it.
        If curSurchargeTotal > 0 Then
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("Surcharge Total")
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", curSurchargeTotal))
                .SubItems.Add("")
            End With
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("------")
                .SubItems.Add("")
            End With
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("Total w/o Surcharge")
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", TotalCommissionable))
                .SubItems.Add("")
            End With
        End If

        ' The footer lines put their text in the Notes column, which is the fifth column of the
        ' row.
        With lvOutput.Items.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("Non-Taxable Income Percentage  (" & sNonTaxableText & "): " & String.Format("{0:c}", dNonTax))
        End With

        With lvOutput.Items.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("  Taxable Income Percentage  (" & sTaxableText & "): " & String.Format("{0:c}", dTaxable))
        End With


    End Sub

    ''' <summary>
    ''' Builds the same report from sData in another layout. Exactly iCount records are read, each
    ''' field ends at "&lt;", and the values are Doubles parsed with Val. There is no adjustment
    ''' handling, the Count row shows iCount as given, and the date column keeps the raw text when
    ''' it is not a date.
    ''' </summary>
    Public Sub Work_This_Commissions(ByVal sData As String, ByVal iCount As Integer, ByVal dTaxable As Double, ByVal dNonTax As Double, ByVal dFrom As Date, ByVal dTo As Date)
        Dim Date_Index As Int32 = 0
        Dim I As Int32
        Dim sTaxableText As String = dTaxable & "%"
        Dim sNonTaxableText As String = dNonTax & "%"
        Dim Count As Int32
        Dim noTaxOriginal As Double = 0
        Dim dSurchargeTotal As Double = 0

        'Convert from a percent to a decimal
        dTaxable = dTaxable * 0.01
        dNonTax = dNonTax * 0.1

        With lvOutput.Columns
            .Clear()
            .Add("Date", 92, HorizontalAlignment.Left)
            .Add("Invoice#", 92, HorizontalAlignment.Center)
            .Add("Service", 92, HorizontalAlignment.Left)
            .Add("Notes", 120, HorizontalAlignment.Left)
            .Add("Amount", 92, HorizontalAlignment.Right)
            .Add("Labor", 92, HorizontalAlignment.Right)
            .Add("Parts", 92, HorizontalAlignment.Right)
            .Add("Taxes", 92, HorizontalAlignment.Right)
            .Add("Commission", 92, HorizontalAlignment.Right)
            .Add("Com %", 92, HorizontalAlignment.Right)
        End With


        Dim Total_Amount As Double = 0
        Dim Total_Taxable As Double = 0
        Dim Total_Labor As Double = 0
        Dim Total_Parts As Double = 0
        Dim Total_Taxes As Double = 0
        Dim dDate As Date
        Dim dSurcharge As Double
        Dim Base As Double
        Dim CutData As String
        Dim Labor As Double
        Dim Commission As Double
        Dim Taxes As Double
        Dim Commission_AMT As Double
        Dim ComBase As Double
        Dim lvItem As ListViewItem

        lvOutput.Items.Clear()
        For Count = 1 To iCount

            ' Text that is not a date is kept as the row label, but such a row never counts as
            ' covering a day in the day-filling loop, because IsDate rejects it there too.
            CutData = CutIt(sData, "<")
            'Try to set the date.    If it is not a date then we will put in what it was.
            If IsDate(CutData) Then
                dDate = CDate(CutData)
                lvItem = New ListViewItem(dDate.Month & "/" & dDate.Day & "/" & dDate.Year)
            Else
                lvItem = New ListViewItem(CutData)
            End If

            With lvItem
                ' The next three fields go straight into the Invoice#, Service and Notes columns
                ' as text.
                .SubItems.Add(CutIt(sData, "<"))
                .SubItems.Add(CutIt(sData, "<"))
                .SubItems.Add(CutIt(sData, "<"))

                ' Val reads the leading number and gives 0 when the text does not start with one.
                ' The % sign is removed first so that percentage text parses.
                Labor = Val(CutIt(sData, "<").Replace("%", ""))
                Base = Val(CutIt(sData, "<").Replace("%", ""))
                Commission = Val(CutIt(sData, "<").Replace("%", ""))
                Taxes = Val(CutIt(sData, "<").Replace("%", ""))
                Commission_AMT = Val(CutIt(sData, "<").Replace("%", ""))
                Val(CutIt(sData, "<").Replace("%", ""))
                Val(CutIt(sData, "<").Replace("%", ""))
                CutData = CutIt(sData, "<")
                dSurcharge = Val(CutIt(sData, "<").Replace("%", ""))

                'Add to report total
                Total_Labor = Total_Labor + Base
                Total_Parts = Total_Parts + Commission
                Total_Taxes = Total_Taxes + Taxes
                dSurchargeTotal = dSurchargeTotal + dSurcharge

                ' The surcharge is removed from this row's Amount and Commission values, so
                ' Total_Taxable excludes all surcharges, as in the Decimal overload.
                Commission_AMT = Commission_AMT - dSurcharge
                Labor = Labor - dSurcharge

                Total_Taxable = Total_Taxable + Commission_AMT
                noTaxOriginal = Commission_AMT
                Total_Amount = Total_Amount + Labor
                ' The base is the Labor column value when it is positive, and otherwise the Amount
                ' after the surcharge.
                If Base > 0 Then
                    ComBase = Base
                Else
                    ComBase = Labor
                End If

                .SubItems.Add(String.Format("{0:c}", Labor))
                .SubItems.Add(String.Format("{0:c}", Base))
                .SubItems.Add(String.Format("{0:c}", Commission))
                .SubItems.Add(String.Format("{0:c}", Taxes))
                .SubItems.Add(String.Format("{0:c}", Commission_AMT))

                ' The Com % text follows the same rounding rules as the Decimal overload.
                If Val(noTaxOriginal / ComBase & "") = 0 Then
                    .SubItems.Add("-")
                ElseIf Format(Val(noTaxOriginal / ComBase) * 100, "#00.0").IndexOf(".0") > -1 Then
                    .SubItems.Add(Format(Val(noTaxOriginal / ComBase) * 100, "#00") & "%")
                Else
                    .SubItems.Add(Format(Val(noTaxOriginal / ComBase) * 100, "#00.0") & "%")
                End If
            End With
            ' The item is built detached and added only after all ten columns are filled.
            lvOutput.Items.Add(lvItem)

            ' The surcharge row is placed directly under its invoice row.
            If dSurcharge > 0 Then
                With lvOutput.Items.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("Surcharge")
                    .SubItems.Add(String.Format("{0:c}", dSurcharge))
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add(String.Format("{0:c}", dSurcharge))
                    .SubItems.Add("100%")
                End With
            End If
        Next


        While dFrom.AddDays(Date_Index).Date <= dTo.Date
            Dim iItems = lvOutput.Items.Count - 1
            For I = 0 To iItems
                If IsDate(lvOutput.Items(I).Text) Then
                    If CDate(lvOutput.Items(I).Text).Date = dFrom.AddDays(Date_Index).Date Then Exit For
                End If
            Next I
            If I = lvOutput.Items.Count Then
                With lvOutput.Items.Add(dFrom.AddDays(Date_Index).Month & "/" & dFrom.AddDays(Date_Index).Day & "/" & dFrom.AddDays(Date_Index).Year)
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("No invoices found for " & dFrom.AddDays(Date_Index).Date)
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                End With
            End If
            Date_Index = Date_Index + 1
        End While

        With lvOutput.Items.Add("---------")
            .SubItems.Add("---------")
            .SubItems.Add("---------")
            .SubItems.Add("---------------------------")
        End With

        ' As above, the taxable share is rounded to two places, and the remainder becomes the
        ' non-taxable amount.
        dTaxable = Val(Format(Total_Taxable * dTaxable, "###00.00"))
        'dNonTax will equal the remainder
        dNonTax = Total_Taxable - dTaxable

        ' The surcharge total is added back into the Amount and Commission totals.
        With lvOutput.Items.Add("Count")
            .SubItems.Add(iCount & " Invoices")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add(String.Format("{0:c}", Total_Amount + dSurchargeTotal))
            .SubItems.Add(String.Format("{0:c}", Total_Labor))
            .SubItems.Add(String.Format("{0:c}", Total_Parts))
            .SubItems.Add(String.Format("{0:c}", Total_Taxes))
            .SubItems.Add(String.Format("{0:c}", Total_Taxable + dSurchargeTotal))
            .SubItems.Add("")
        End With

        ' The surcharge total and the commission without it are shown only when some surcharge was
        ' positive.
        If dSurchargeTotal > 0 Then
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("Surcharge Total")
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", dSurchargeTotal))
                .SubItems.Add("")
            End With
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("------")
                .SubItems.Add("")
            End With
            With lvOutput.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("Total w/o Surcharge")
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_Taxable))
                .SubItems.Add("")
            End With
        End If

        ' Both footer lines put their text in the Notes column.
        With lvOutput.Items.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("Non-Taxable Income Percentage  (" & sNonTaxableText & "): " & String.Format("{0:c}", dNonTax))
        End With

        With lvOutput.Items.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("  Taxable Income Percentage  (" & sTaxableText & "): " & String.Format("{0:c}", dTaxable))
        End With


    End Sub
End Class
