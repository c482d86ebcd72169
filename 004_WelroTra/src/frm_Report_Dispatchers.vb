''' <summary>
''' Fills a list view with one row per dispatcher from a single '&lt;'-delimited string, adds a
''' grand-total row, and lets the user print or export that list. Show_Report reads a record count,
''' then reads eleven fields per record in a fixed order, taking each from Data with CutIt. Grand
''' totals add up every record, but a row is drawn only for named dispatchers who pass the LS-volume
''' threshold. The print and Excel handlers both use whatever lvOutput holds, so they reflect the
''' last Show_Report call.
''' </summary>
Public Class frm_Report_Dispatchers
    Public Sub Show_Report(ByVal Data As String)

        ' The first field is the number of records that follow; the CutIt calls below must keep
        ' this field order, or every column shifts.
        Dim iRecords As Byte = Val(CutIt(Data, "<"))
        Dim i As Byte
        Dim sDispName, sDispEmp_ID As String
        Dim iTechTotal, iLSTotal As Integer
        Dim lLSAvgSecs, lTechAvgSecs, iQuoteCount, lTechAvgmins, lLSAvgMins As Long
        Dim iTechComplete, iLSComplete, iTechCancelGOA, iLSCancelGOA, iGrandLSTotal, iGrandTechTotal As Integer
        Dim iGrandQuote As Long
        Dim lItem As ListViewItem
        Dim iTotalCalls As Integer = 0


        ' Clearing first makes a repeated call replace the rows rather than append to them.
        lvOutput.Items.Clear()


        For i = 1 To iRecords
            sDispName = CutIt(Data, "<")
            sDispEmp_ID = CutIt(Data, "<")
            iTechTotal = Val(CutIt(Data, "<"))
            iLSTotal = Val(CutIt(Data, "<"))
            iQuoteCount = Val(CutIt(Data, "<"))
            iGrandQuote += iQuoteCount
            iGrandTechTotal += iTechTotal
            iGrandLSTotal += iLSTotal
            lLSAvgSecs = Val(CutIt(Data, "<"))
            lTechAvgSecs = Val(CutIt(Data, "<"))

            iTechComplete = Val(CutIt(Data, "<"))
            iTechCancelGOA = Val(CutIt(Data, "<"))
            iLSComplete = Val(CutIt(Data, "<"))
            iLSCancelGOA = Val(CutIt(Data, "<"))

            ' Totals are summed before the filter below, so the Total row counts dispatchers who
            ' get no row of their own.
            iTotalCalls += iTechTotal + iLSTotal

            ' A dispatcher is listed only with at least 20 finished LS calls (complete plus
            ' cancel/GOA) and a non-empty name.
            If (iLSCancelGOA + iLSComplete >= 20) Then
                If (sDispName <> "") Then
                    lItem = New ListViewItem(sDispName)
                    lItem.SubItems.Add(iTechTotal)
                    lItem.SubItems.Add(iLSTotal)
                    lItem.SubItems.Add(iTechTotal + iLSTotal)

                    ' The value is average seconds per tech call, e.g. 1500 / 10 = 150, which the
                    ' branches below show as "2min 30sec"; a result of 0 shows "-".
                    lTechAvgmins = Val((lTechAvgSecs / iTechTotal) & "")
                    If (lTechAvgmins = 0) Then
                        lItem.SubItems.Add("-")
                    ElseIf lTechAvgmins < 60 Then
                        lItem.SubItems.Add(lTechAvgmins & "sec")
                    Else
                        If lTechAvgmins - (Fix(lTechAvgmins / 60) * 60) = 0 Then
                            lItem.SubItems.Add(Fix(lTechAvgmins / 60) & "min")
                        Else
                            lItem.SubItems.Add(Fix(lTechAvgmins / 60) & "min " & lTechAvgmins - (Fix(lTechAvgmins / 60) * 60) & "sec")
                        End If

                    End If

                    ' LS calls use the same seconds-to-minutes formatting.
                    lLSAvgMins = Val((lLSAvgSecs / iLSTotal) & "")
                    If (lLSAvgMins = 0) Then
                        lItem.SubItems.Add("-")
                    ElseIf lLSAvgMins < 60 Then
                        lItem.SubItems.Add(lLSAvgMins & "sec")
                    Else
                        If lLSAvgMins - (Fix(lLSAvgMins / 60) * 60) = 0 Then
                            lItem.SubItems.Add(Fix(lLSAvgMins / 60) & "min")
                        Else
                            lItem.SubItems.Add(Fix(lLSAvgMins / 60) & "min " & lLSAvgMins - (Fix(lLSAvgMins / 60) * 60) & "sec")
                        End If

                    End If

                    ' A non-empty employee ID tints the row.
                    If (sDispEmp_ID <> "") Then
                        lItem.BackColor = Color.MintCream
                    End If

                    lItem.SubItems.Add(iQuoteCount)
                    lItem.SubItems.Add(iTechComplete)
                    lItem.SubItems.Add(iTechCancelGOA)
                    ' Tech completion rate, e.g. 9 complete and 1 cancel give 9/10*100 = 90%; with
                    ' no tech outcomes the cell shows "-".
                    lItem.SubItems.Add(If(iTechCancelGOA + iTechComplete = 0, "-", Format(iTechComplete / (iTechCancelGOA + iTechComplete) * 100, "##0.#") & "%"))
                    lItem.SubItems.Add(iLSComplete)
                    lItem.SubItems.Add(iLSCancelGOA)
                    ' Quote share of quotes plus tech outcomes, e.g. 2 quotes, 6 complete and 2
                    ' cancels give 2/10*100 = 20%.
                    lItem.SubItems.Add(If(iTechComplete + iQuoteCount + iTechCancelGOA = 0, "-", Format(iQuoteCount / (iTechComplete + iQuoteCount + iTechCancelGOA) * 100, "##0.#") & "%"))

                    lvOutput.Items.Add(lItem)
                End If
            End If

        Next
        lItem = New ListViewItem("*Total*")
        lItem.SubItems.Add(iGrandTechTotal)
        lItem.SubItems.Add(iGrandLSTotal)
        lItem.SubItems.Add(iTotalCalls)
        ' The two average columns stay blank, because no overall average is computed.
        lItem.SubItems.Add("")
        lItem.SubItems.Add("")
        lItem.SubItems.Add(iGrandQuote)
        lvOutput.Items.Add(lItem)

    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Dim oPrint As New cls_Print_Listview

        ' Prints the list view as it is shown, under the "Dispatch Monthly" title.
        oPrint.Print_ListView(lvOutput, "Dispatch Monthly", "", True, 0, 0, False, -1)
    End Sub

    Private Sub ExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcelToolStripMenuItem.Click

        ' Exports the same list view contents.
        IDSS.Export_PHASEOUT.v2(lvOutput, "Dispatcher", "", "")
    End Sub
End Class
