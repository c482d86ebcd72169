' Handles the payment, delinquency, bad-debt and export actions of the accounting manager form.
' Payments live on each Pull_Detail as one string of entries, where each entry is an amount, a
' reference and a date, each followed by '<'. Adding a payment appends an entry and
' Remove_Payment_Entry cuts one out. Every change builds a new Pull_Detail from the old one's
' Compile output, recomputes collected totals and passes the old and new objects to Apply_Change.
' Report buttons disable themselves and send a request through IDSS.WCF_Engine, and the show
' methods parse the reply, fill a ListView or the gxAging grid and re-enable the buttons.
Imports System.Windows.Forms.ListView
Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form







    ''' <summary>
    ''' Accepts the new payment panel. In bulk mode the same amount, reference and date are appended
    ''' to every job in Add_Payment_Jobs; otherwise they go to the selected entry only. Either way
    ''' the entry is rebuilt rather than edited in place, so Apply_Change receives both the old and
    ''' the new version.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles buttNewPay_Accept.Click
        If Add_Payment_Mode Then
            'ADD PAYMENT BULK

            For Each g As Guid In Add_Payment_Jobs
                ' Jobs whose working entry comes back as Nothing are skipped without a message.
                Dim _ad As IDSS.Acc_Rec.Pull_Detail = get_Working(g)
                If Not IsNothing(_ad) Then
                    Dim _new As New IDSS.Acc_Rec.Pull_Detail
                    _new.DeCompile(_ad.Compile)
                    ' Appends one entry of three fields: the amount, the cleaned reference and the
                    ' paid date, each followed by '<'. Remove_Payment_Entry depends on this
                    ' three-separator layout to find where entries start.
                    _new.Account_Payments += mod_General.sDecimal(txtAmtPaid.Text.Trim) & "<" & mod_General.Clean_This(txtNewRef.Text) & "<" & dtpPaid.Value.Date & "<"

                    ' Collected totals are recomputed after the payment string changes and before
                    ' Apply_Change receives the new entry.
                    _new.Update_Total_Collected()
                    Apply_Change(_ad, _new)
                End If
            Next
        Else
            'ADD PAYMENT INDIV.

            If Selected_Invoice <> 0 Then
                ' Besides a nonzero Selected_Invoice, a row must be selected in lvList; without
                ' one nothing is added and the panel stays open.
                If lvList.SelectedItems.Count = 0 Then Exit Sub
                pNewPayment.Visible = False
                ' lblRef1 to lblRef4 hold the most recent references, newest first. They shift
                ' only when the reference differs from the newest, so entering the same reference
                ' again does not push older ones out.
                If txtNewRef.Text <> lblRef1.Text Then
                    lblRef4.Text = lblRef3.Text
                    lblRef3.Text = lblRef2.Text
                    lblRef2.Text = lblRef1.Text
                    lblRef1.Text = txtNewRef.Text
                End If
                Mark_Ref = txtNewRef.Text

                Dim _new As New IDSS.Acc_Rec.Pull_Detail
                ' Same rebuild as in bulk mode, but starting from Selected_Entry.
                _new.DeCompile(Selected_Entry.Compile)
                _new.Account_Payments += mod_General.sDecimal(txtAmtPaid.Text.Trim) & "<" & mod_General.Clean_This(txtNewRef.Text) & "<" & dtpPaid.Value.Date & "<"

                _new.Update_Total_Collected()
                Apply_Change(Selected_Entry, _new)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected payment from the selected entry. When no payment row is selected, or
    ''' its fourth column is empty, it offers to clear every payment instead.
    ''' </summary>
    Private Sub buttRemovePayment_Click(sender As Object, e As EventArgs) Handles buttRemovePayment.Click
        If Selected_Invoice <> 0 Then
            Dim sPayment As String = ""
            ' Reading SelectedItems(0) throws when nothing is selected, so the empty sPayment left
            ' after the catch is handled the same way as no selection.
            Try
                sPayment = lvPayments.SelectedItems(0).SubItems(3).Text
            Catch ex As Exception
            End Try
            If lvPayments.SelectedItems.Count = 0 Or sPayment = "" Then
                ' Only Yes clears the payments; No and Cancel leave them unchanged, and No is the
                ' default button.
                If MessageBox.Show("No payments selected.  Do you want to clear all payments?", "Remove Payment", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim xChange As New IDSS.Acc_Rec.Pull_Detail()
                    xChange.DeCompile(Selected_Entry.Compile)
                    ' Clearing sets the payment string to empty, and totals are then recomputed
                    ' from it.
                    xChange.Account_Payments = ""
                    xChange.Update_Total_Collected()

                    Apply_Change(Selected_Entry, xChange)
                End If
            Else
                ' The fourth-column text must occur somewhere in Account_Payments before anything
                ' is changed; otherwise the entry is left alone.
                If Selected_Entry.Account_Payments.IndexOf(lvPayments.SelectedItems(0).SubItems(3).Text) > -1 Then
                    Dim xChange As New IDSS.Acc_Rec.Pull_Detail()
                    xChange.DeCompile(Selected_Entry.Compile)
                    ' Only the first payment entry that starts with this text is removed; other
                    ' entries, including identical ones, are kept.
                    xChange.Account_Payments = Remove_Payment_Entry(xChange.Account_Payments, lvPayments.SelectedItems(0).SubItems(3).Text)
                    xChange.Update_Total_Collected()

                    Apply_Change(Selected_Entry, xChange)
                End If
                Refresh_Totals()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns payments with the first entry that begins with payment removed, testing only at
    ''' entry starts. It moves from one entry start to the next by skipping three '&lt;' characters.
    ''' For example, with "10&lt;R1&lt;D1&lt;5&lt;R2&lt;D2&lt;" and payment "5&lt;R2&lt;D2&lt;",
    ''' position 0 does not match and the skips land on 9. That position matches, so 8 characters
    ''' are removed, leaving "10&lt;R1&lt;D1&lt;". With no match, the string comes back unchanged.
    ''' </summary>
    Private Function Remove_Payment_Entry(payments As String, payment As String) As String
        Dim pos As Integer = 0
        Do While pos < payments.Length
            ' The comparison is ordinal and case-sensitive over at most payment.Length characters
            ' from pos.
            If String.CompareOrdinal(payments, pos, payment, 0, payment.Length) = 0 Then Return payments.Remove(pos, payment.Length)
            For f As Integer = 1 To 3
                ' When no '<' is left, IndexOf returns -1, which makes pos 0 and ends the search
                ' with the string unchanged.
                pos = payments.IndexOf("<"c, pos) + 1
                If pos = 0 Then Return payments
            Next
        Loop
        Return payments
    End Function

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        ' Notes__Reset runs only when pbNotes_Lock's Tag is 0 and the box has focus, so text set
        ' from code while the box is unfocused does not trigger it.
        If pbNotes_Lock.Tag = 0 And txtNotes.Focused Then Notes__Reset(True)
    End Sub

#Region "->Reports"
    ''' <summary>
    ''' Requests the delinquency report for the year in cmbDelAccounts and the selected locations.
    ''' Holding Shift sends the per-location request to the RServer section and shows lvDelReport.
    ''' Otherwise the request goes to the Reporting section with Selected_MA.AutoNum, and
    ''' lvDelinq_By_Year is shown.
    ''' </summary>
    Private Sub buttDelinquentyReport_Click(sender As Object, e As EventArgs) Handles buttDelinquentyReport.Click
        Dim _cy As Integer = mod_General.sInt(cmbDelAccounts.Text)
        ' A year of 0 opens the dropdown so one can be picked, and no request is sent.
        If _cy = 0 Then
            cmbDelAccounts.DroppedDown = True
            Exit Sub
        End If
        If Selected_Loc_ID.Count = 0 Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Refresh Accounts")
            Exit Sub
        End If

        ' The button stays disabled until Del_Report__Show or Del_ReportByYear__Show re-enables
        ' it, which prevents a second request while one is outstanding.
        buttDelinquentyReport.Enabled = False

        If My.Computer.Keyboard.ShiftKeyDown Then
            IDSS.WCF_Engine.SendData(IDSS.WCF_Types.strucServerData.Types.Handle_Financial__Delinquency_Report, IDSS.WCF_Engine.Sections.RServer, 0, my_Page_ID, {_cy.ToString}, Selected_Loc_ID.ToArray(), Nothing)
            lvDelReport.Dock = DockStyle.Fill
            lvDelReport.Visible = True
            lvDelinq_By_Year.Visible = False

        Else
            lvDelReport.Visible = False
            lvDelinq_By_Year.Visible = True

            IDSS.WCF_Engine.SendData(IDSS.WCF_Types.strucServerData.Types.Data_Reporting__Get_Del_Report, IDSS.WCF_Engine.Sections.Reporting, 0, my_Page_ID, {_cy.ToString, Selected_MA.AutoNum}, Selected_Loc_ID.ToArray, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Fills lvDelReport from a reply whose fields are separated by s. Each row reads a label, four
    ''' owed amounts, the no-pay and little-pay counts, a date and two paid totals, repeating until
    ''' sBox is used up.
    ''' </summary>
    Private Sub Del_Report__Show(sBox As String)
        buttDelinquentyReport.Enabled = True

        Dim _sPer, _sOwe, _sTTP, _sOther_Cred, _NoPayCount, _PartPayCount, _BDF, _BDO As String
        Dim _FinalOwe As Decimal

        Dim _A As Decimal
        Dim _B As Decimal
        Dim _C As Decimal
        Dim _D As Decimal

        Dim _Count_Prob_No_Pay As Long
        Dim _Count_Prob_Little_Pay As Long

        Dim _Count_Total_Payed As Long


        Dim _ET_BDF As DateTime

        Dim _Total_Payed As Decimal

        Dim s As String = "*A7a3"
        Try
            lvDelReport.Items.Clear()
            ' The loop ends only once the Cut calls leave sBox empty. A field that fails to
            ' convert raises an exception, which stops the fill and keeps the rows already added.
            Do Until sBox = ""
                Dim _lvi As New ListViewItem(Cut(sBox, s))

                'AMOUNT OWED DIVISIONS
                _A = Cut(sBox, s)
                _B = Cut(sBox, s)
                _C = Cut(sBox, s)
                _D = Cut(sBox, s)

                _Count_Prob_No_Pay = Cut(sBox, s)
                _Count_Prob_Little_Pay = Cut(sBox, s)

                _ET_BDF = IDSS.Date_TS.set_SDT(Cut(sBox, s))
                ' These two fields are read so that the fields of the next row line up.
                _Total_Payed = Cut(sBox, s)
                _Count_Total_Payed = Cut(sBox, s)

                _lvi.SubItems.Add(_Count_Prob_Little_Pay)
                ' Total owed is the sum of the four amounts; the next column counts no-pay plus
                ' little-pay invoices.
                _lvi.SubItems.Add(String.Format("{0:c}", _A + _D + _B + _C))
                _lvi.SubItems.Add(_Count_Prob_No_Pay + _Count_Prob_Little_Pay)

                _lvi.SubItems.Add(String.Format("{0:c}", _A))
                _lvi.SubItems.Add(String.Format("{0:c}", _B))
                _lvi.SubItems.Add(String.Format("{0:c}", _C))
                _lvi.SubItems.Add(String.Format("{0:c}", _D))

                ' Shows the date with the number of day boundaries from it to now; for example, a
                ' date 10 days back reads "(10 days)".
                _lvi.SubItems.Add(_ET_BDF.Date & " (" & DateDiff(DateInterval.Day, _ET_BDF, Now) & " days)")

                lvDelReport.Items.Add(_lvi)
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills gxAging from records separated by r. Each record is split by s into the account name,
    ''' four owed amounts by invoice age, total and partial-payment counts, a date, and four invoice
    ''' counts in the same age bands. Accounts whose four band counts add up to zero get no row.
    ''' </summary>
    Private Sub Del_Report_Aging(data As String)
        buttPull_Aging.Enabled = True
        buttPull_Aging2.Enabled = True

        Dim _AmountOwed_InvDate_0_30 As Decimal
        Dim _AmountOwed_InvDate_30_60 As Decimal
        Dim _AmountOwed_InvDate_60_90 As Decimal
        Dim _AmountOwed_InvDate_90_BEYOND As Decimal

        Dim _Count_TransactCount As Integer
        Dim _Count_TotalCount As Integer

        Dim _Count_INVDate_0_30 As Integer
        Dim _Count_INVDate_30_60 As Integer
        Dim _Count_INVDate_60_90 As Integer
        Dim _Count_INVDate_90_BEYOND As Integer

        Dim _ET_BDF As Date

        Dim _MA_DISP As String


        Dim s As String = "*A7a3"
        Dim r As String = "Fs4$6"


        Try
            ' Existing rows are cleared first, so a new pull replaces the grid contents rather
            ' than adding to them.
            gxAging.ClearItems()
            While Not String.IsNullOrEmpty(data)
                Dim v As String = Cut(data, r)
                _MA_DISP = Cut(v, s)

                _AmountOwed_InvDate_0_30 = Cut(v, s)
                _AmountOwed_InvDate_30_60 = Cut(v, s)
                _AmountOwed_InvDate_60_90 = Cut(v, s)
                _AmountOwed_InvDate_90_BEYOND = Cut(v, s)

                _Count_TotalCount = Cut(v, s)
                _Count_TransactCount = Cut(v, s)

                _ET_BDF = IDSS.Date_TS.set_SDT(Cut(v, s))
                _Count_INVDate_0_30 = sInt(Cut(v, s))
                _Count_INVDate_30_60 = sInt(Cut(v, s))
                _Count_INVDate_60_90 = sInt(Cut(v, s))
                _Count_INVDate_90_BEYOND = sInt(Cut(v, s))

                If (_Count_INVDate_0_30 + _Count_INVDate_30_60 + _Count_INVDate_60_90 + _Count_INVDate_90_BEYOND) <> 0 Then


                    ' Every cell name used below must match a column key already defined on
                    ' gxAging.
                    Dim gRow As Janus.Windows.GridEX.GridEXRow = gxAging.AddItem
                    gRow.BeginEdit()
                    gRow.Cells("Account").Value = _MA_DISP
                    gRow.Cells("Partial Payment Count").Value = _Count_TransactCount
                    ' Total Outstanding is summed from the four band counts here, for example 2,
                    ' 0, 1 and 0 give 3. Outstanding sums the four amounts.
                    gRow.Cells("Total Outstanding").Value = _Count_INVDate_0_30 + _Count_INVDate_30_60 + _Count_INVDate_60_90 + _Count_INVDate_90_BEYOND

                    gRow.Cells("Outstanding").Value = _AmountOwed_InvDate_0_30 + _AmountOwed_InvDate_90_BEYOND + _AmountOwed_InvDate_30_60 + _AmountOwed_InvDate_60_90

                    gRow.Cells("Less Than 30").Value = _Count_INVDate_0_30
                    gRow.Cells("Less Than 30 Owed").Value = _AmountOwed_InvDate_0_30

                    gRow.Cells("30 to 60 Days").Value = _Count_INVDate_30_60
                    gRow.Cells("30 to 60 Days Owed").Value = _AmountOwed_InvDate_30_60

                    gRow.Cells("60 to 90 Days").Value = _Count_INVDate_60_90
                    gRow.Cells("60 to 90 Days Owed").Value = _AmountOwed_InvDate_60_90

                    gRow.Cells("90 and Beyond").Value = _Count_INVDate_90_BEYOND
                    gRow.Cells("90 and Beyond Owed").Value = _AmountOwed_InvDate_90_BEYOND
                    gRow.EndEdit()
                End If
            End While

            gxAging.AutoSizeColumns()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same grid fill as Del_Report_Aging, with more bands: 90 to 120 days, 120 days to the start
    ''' of a year, and one band for each of the three years before that. Every record gets a row,
    ''' and Total Outstanding takes the count sent in the record instead of summing the bands.
    ''' </summary>
    Private Sub Del_Report_Agingv2(data As String)
        buttPull_Aging.Enabled = True
        buttPull_Aging2.Enabled = True

        Dim _AmountOwed_InvDate_0_30 As Decimal
        Dim _AmountOwed_InvDate_30_60 As Decimal
        Dim _AmountOwed_InvDate_60_90 As Decimal
        Dim _AmountOwed_InvDate_90_120 As Decimal

        Dim _Count_TransactCount As Integer
        Dim _Count_TotalCount As Integer

        Dim _Count_INVDate_0_30 As Integer
        Dim _Count_INVDate_30_60 As Integer
        Dim _Count_INVDate_60_90 As Integer
        Dim _Count_INVDate_90_120 As Integer

        Dim _ET_BDF As Date

        Dim _MA_DISP As String

        Dim _Count_INVDate_X As Integer
        Dim _Count_INVDate_XY As Integer
        Dim _Count_INVDate_XYZ As Integer

        Dim _AmountOwed_InvDate_X As Decimal
        Dim _AmountOwed_InvDate_XY As Decimal
        Dim _AmountOwed_InvDate_XYZ As Decimal

        Dim _Count_InvDate_120_To_Start As Integer
        Dim _AmountOwed_InvDate_120_To_Start As Decimal

        Dim s As String = "*A7a3"
        Dim r As String = "Fs4$6"

        Dim v As String

        Dim x As String
        Dim y As String
        Dim z As String

        ' Band column keys are derived from today's date. If the day 120 days ago falls in year N,
        ' the keys are "120 to Start of N", then N-1, N-2 and N-3, each with an " Owed" twin.
        ' gxAging must already have columns with exactly these names.
        Dim _BeginPriorToCurrentYear As DateTime = Now.AddDays(-120)
        Dim _s_Beyond120 As String = "120 to Start of " & _BeginPriorToCurrentYear.Year.ToString


        _BeginPriorToCurrentYear = _BeginPriorToCurrentYear.AddYears(-1)
        x = _BeginPriorToCurrentYear.Year.ToString

        _BeginPriorToCurrentYear = _BeginPriorToCurrentYear.AddYears(-1)
        y = _BeginPriorToCurrentYear.Year.ToString

        _BeginPriorToCurrentYear = _BeginPriorToCurrentYear.AddYears(-1)
        z = _BeginPriorToCurrentYear.Year.ToString


        Try
            gxAging.ClearItems()
            While Not String.IsNullOrEmpty(data)
                v = Cut(data, r)
                _MA_DISP = Cut(v, s)

                _AmountOwed_InvDate_0_30 = Cut(v, s)
                _AmountOwed_InvDate_30_60 = Cut(v, s)
                _AmountOwed_InvDate_60_90 = Cut(v, s)
                _AmountOwed_InvDate_90_120 = Cut(v, s)

                _Count_TotalCount = Cut(v, s)
                _Count_TransactCount = Cut(v, s)

                _ET_BDF = IDSS.Date_TS.set_SDT(Cut(v, s))
                _Count_INVDate_0_30 = sInt(Cut(v, s))
                _Count_INVDate_30_60 = sInt(Cut(v, s))
                _Count_INVDate_60_90 = sInt(Cut(v, s))

                _Count_INVDate_90_120 = sInt(Cut(v, s))


                ' From here each band sends its amount before its count, the reverse of the order
                ' used for the earlier bands.
                _AmountOwed_InvDate_120_To_Start = sDecimal(Cut(v, s))
                _Count_InvDate_120_To_Start = sInt(Cut(v, s))

                _AmountOwed_InvDate_X = sDecimal(Cut(v, s))
                _Count_INVDate_X = sInt(Cut(v, s))

                _AmountOwed_InvDate_XY = sDecimal(Cut(v, s))
                _Count_INVDate_XY = sInt(Cut(v, s))

                _AmountOwed_InvDate_XYZ = sDecimal(Cut(v, s))
                _Count_INVDate_XYZ = sInt(Cut(v, s))


                Dim gRow As Janus.Windows.GridEX.GridEXRow = gxAging.AddItem
                gRow.BeginEdit()
                gRow.Cells("Account").Value = _MA_DISP
                gRow.Cells("Partial Payment Count").Value = _Count_TransactCount
                gRow.Cells("Total Outstanding").Value = _Count_TotalCount

                ' Outstanding adds all eight owed amounts.
                gRow.Cells("Outstanding").Value = _AmountOwed_InvDate_0_30 + _AmountOwed_InvDate_90_120 + _AmountOwed_InvDate_30_60 + _AmountOwed_InvDate_60_90 +
                _AmountOwed_InvDate_120_To_Start + _AmountOwed_InvDate_X + _AmountOwed_InvDate_XY + _AmountOwed_InvDate_XYZ

                gRow.Cells("Less Than 30").Value = _Count_INVDate_0_30
                gRow.Cells("Less Than 30 Owed").Value = _AmountOwed_InvDate_0_30

                gRow.Cells("30 to 60 Days").Value = _Count_INVDate_30_60
                gRow.Cells("30 to 60 Days Owed").Value = _AmountOwed_InvDate_30_60

                gRow.Cells("60 to 90 Days").Value = _Count_INVDate_60_90
                gRow.Cells("60 to 90 Days Owed").Value = _AmountOwed_InvDate_60_90

                gRow.Cells("90 to 120").Value = _Count_INVDate_90_120
                gRow.Cells("90 to 120 Owed").Value = _AmountOwed_InvDate_90_120

                gRow.Cells(_s_Beyond120).Value = _Count_InvDate_120_To_Start
                gRow.Cells(_s_Beyond120 & " Owed").Value = _AmountOwed_InvDate_120_To_Start

                gRow.Cells(x).Value = _Count_INVDate_X
                gRow.Cells(x & " Owed").Value = _AmountOwed_InvDate_X

                gRow.Cells(y).Value = _Count_INVDate_XY
                gRow.Cells(y & " Owed").Value = _AmountOwed_InvDate_XY

                gRow.Cells(z).Value = _Count_INVDate_XYZ
                gRow.Cells(z & " Owed").Value = _AmountOwed_InvDate_XYZ

                gRow.EndEdit()
            End While

            gxAging.AutoSizeColumns()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills lvDelinq_By_Year from records separated by v. Fields arrive as label, amount owed,
    ''' little-pay count, no-pay count and payment received. The columns show them in a different
    ''' order: little-pay count, amount owed, no-pay count, then payment received.
    ''' </summary>
    Private Sub Del_ReportByYear__Show(data As String)
        buttDelinquentyReport.Enabled = True

        Dim _AmountOwed As Decimal
        Dim _Count_Prob_No_Pay As Long
        Dim _Count_Prob_Little_Pay As Long

        Dim _PaymentRecieved As Decimal

        Dim _ET_BDF As DateTime

        Dim s As String = "*A7a3"
        Dim v As String = "Fs4$6"
        Try
            lvDelinq_By_Year.Items.Clear()
            Do Until String.IsNullOrEmpty(data)
                Dim p As String = Cut(data, v)
                Dim _lvi As New ListViewItem(Cut(p, s))

                'AMOUNT OWED DIVISIONS
                _AmountOwed = sDecimal(Cut(p, s))
                _Count_Prob_Little_Pay = sLong(Cut(p, s))
                _Count_Prob_No_Pay = sLong(Cut(p, s))

                _PaymentRecieved = sDecimal(Cut(p, s))

                _lvi.SubItems.Add(_Count_Prob_Little_Pay)
                _lvi.SubItems.Add(String.Format("{0:c}", _AmountOwed))
                _lvi.SubItems.Add(_Count_Prob_No_Pay)
                _lvi.SubItems.Add(String.Format("{0:c}", _PaymentRecieved))

                lvDelinq_By_Year.Items.Add(_lvi)
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Del_Report__Thread()
    End Sub

    Private Sub Del_Report__Finished(s As String)
    End Sub

#End Region

    Private Sub buttExportPayment_Click(sender As Object, e As EventArgs) Handles buttExportPayment.Click
        IDSS.Export_PHASEOUT.v2(lvPayments, "Payments", "", "")
    End Sub

    ''' <summary>
    ''' Enter moves focus from amount to date to reference, and Enter in the reference presses
    ''' Accept, so a payment can be entered from the keyboard alone.
    ''' </summary>
    Private Sub txtNewRef_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNewRef.KeyDown
        If e.KeyCode = Keys.Enter Then
            buttNewPay_Accept.PerformClick()
        End If
    End Sub

    Private Sub txtNewRef_TextChanged(sender As Object, e As EventArgs) Handles txtNewRef.TextChanged

    End Sub

    Private Sub txtAmtPaid_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAmtPaid.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpPaid.Focus()
        End If
    End Sub

    Private Sub txtAmtPaid_TextChanged(sender As Object, e As EventArgs) Handles txtAmtPaid.TextChanged
    End Sub

    Private Sub dtpPaid_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpPaid.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNewRef.Focus()
        End If
    End Sub

    Private Sub dtpPaid_ValueChanged(sender As Object, e As EventArgs) Handles dtpPaid.ValueChanged
    End Sub

    ''' <summary>
    ''' The five status labels act as exclusive toggles. Clicking one flips it between bold and
    ''' regular and sets the other four regular, so at most one is bold. Clicking the bold one
    ''' leaves none bold, which Refresh_Filter turns into "All".
    ''' </summary>
    Private Sub lblDel_Click(sender As Object, e As EventArgs) Handles lblDel.Click
        lblDel.Font = IIf(lblDel.Font.Bold, oFR, oFB)
        lblNotFully.Font = oFR
        lblPaidFull.Font = oFR
        lblOver.Font = oFR
        lblBadDebt.Font = oFR
        Refresh_Filter()
    End Sub

    Private Sub lblNotFully_Click(sender As Object, e As EventArgs) Handles lblNotFully.Click
        lblNotFully.Font = IIf(lblNotFully.Font.Bold, oFR, oFB)
        lblDel.Font = oFR
        lblPaidFull.Font = oFR
        lblOver.Font = oFR
        lblBadDebt.Font = oFR
        Refresh_Filter()
    End Sub

    Private Sub lblPaidFull_Click(sender As Object, e As EventArgs) Handles lblPaidFull.Click
        lblPaidFull.Font = IIf(lblPaidFull.Font.Bold, oFR, oFB)
        lblDel.Font = oFR
        lblNotFully.Font = oFR
        lblOver.Font = oFR
        lblBadDebt.Font = oFR
        Refresh_Filter()
    End Sub

    Private Sub lblOver_Click(sender As Object, e As EventArgs) Handles lblOver.Click
        lblOver.Font = IIf(lblOver.Font.Bold, oFR, oFB)
        lblDel.Font = oFR
        lblNotFully.Font = oFR
        lblPaidFull.Font = oFR
        lblBadDebt.Font = oFR
        Refresh_Filter()
    End Sub

    Private Sub lblBadDebt_Click(sender As Object, e As EventArgs) Handles lblBadDebt.Click
        lblBadDebt.Font = IIf(lblBadDebt.Font.Bold, oFR, oFB)
        lblDel.Font = oFR
        lblNotFully.Font = oFR
        lblPaidFull.Font = oFR
        lblOver.Font = oFR
        Refresh_Filter()
    End Sub
    ''' <summary>
    ''' Maps whichever label is bold to the matching cmbPView text, and falls back to "All" when
    ''' none is bold.
    ''' </summary>
    Private Sub Refresh_Filter()
        If lblDel.Font.Bold Then
            cmbPView.Text = "Not Paid"
        ElseIf lblNotFully.Font.Bold Then
            cmbPView.Text = "Not Fully Paid"
        ElseIf lblPaidFull.Font.Bold Then
            cmbPView.Text = "Paid"
        ElseIf lblOver.Font.Bold Then
            cmbPView.Text = "Over Paid"
        ElseIf lblBadDebt.Font.Bold Then
            cmbPView.Text = "Bad Debt"
        Else
            cmbPView.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' Either hide checkbox rebuilds the detail list.
    ''' </summary>
    Private Sub cbHideCancelled_CheckedChanged(sender As Object, e As EventArgs) Handles cbHideCancelled.CheckedChanged, cbHide_Gas.CheckedChanged
        Refresh_DetailList()
    End Sub
    Private Sub buttExportDel_Click(sender As Object, e As EventArgs) Handles buttExportDel.Click
        IDSS.Export_PHASEOUT.v2(lvDelinq_By_Year, "AM", "", "")
    End Sub

    ''' <summary>
    ''' Requests the bad-debt report for the year in cmbBDYear. A year of 0 opens the dropdown
    ''' instead, and having no location selected stops with a message. The button stays disabled
    ''' until Run_BadDebt_Report_Finished re-enables it.
    ''' </summary>
    Private Sub buttRefreshBadDebt_Click(sender As Object, e As EventArgs) Handles buttRefreshBadDebt.Click
        Dim _cy As Integer = mod_General.sInt(cmbBDYear.Text)
        If _cy = 0 Then
            cmbBDYear.DroppedDown = True
            Exit Sub
        End If


        If Selected_Loc_ID.Count = 0 Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Refresh Accounts")
            Exit Sub
        End If

        buttRefreshBadDebt.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Types.strucServerData.Types.Handle_Financial__Run_BadDebt_Report, 0, IDSS.WCF_Engine.Sections.RServer, my_Page_ID, {_cy.ToString}, Selected_Loc_ID.ToArray, Nothing)
    End Sub

    ''' <summary>
    ''' Parses each result as name, owed, paid, partial-paid count, no-paid count and fully-paid
    ''' count, then adds one lvBadDebt row per result. An empty reply just clears the list and
    ''' re-enables the button.
    ''' </summary>
    Private Sub Run_BadDebt_Report_Finished(bd_Results As String)
        Dim s As String = "*A7a3"

        lvBadDebt.Items.Clear()
        If bd_Results = "" Then
            buttRefreshBadDebt.Enabled = True
            Exit Sub
        End If

        ' Results are stored from index 1, with ReDim Preserve growing the array by one per
        ' result, so index 0 stays empty and the display loop starts at 1.
        Dim Results_BadDebt(0) As strucBadDebt

        Dim _count As Integer = 0
        Do Until bd_Results = ""
            _count += 1
            ReDim Preserve Results_BadDebt(_count)

            With Results_BadDebt(_count)
                .Name = Cut(bd_Results, s)
                .Owe = sDecimal(Cut(bd_Results, s))
                .Paid = sDecimal(Cut(bd_Results, s))

                .Total_Partial_Paid = sLong(Cut(bd_Results, s))
                .Total_No_Paid = sLong(Cut(bd_Results, s))
                .Total_Fully_Paid = sLong(Cut(bd_Results, s))
            End With
        Loop

        For i As Integer = 1 To Results_BadDebt.GetUpperBound(0)
            With Results_BadDebt(i)
                Dim _lvi As New ListViewItem(.Name)
                ' Shows the balance still owed, for example 500 owed and 200 paid shows 300.00 in
                ' the current currency format. The next column shows the problem count: no-paid
                ' plus partial-paid.
                _lvi.SubItems.Add(String.Format("{0:c}", .Owe - .Paid))
                _lvi.SubItems.Add(.Total_No_Paid + .Total_Partial_Paid)

                Dim _Prob_Count As Integer = Results_BadDebt(i).Total_No_Paid + Results_BadDebt(i).Total_Partial_Paid
                Dim _Full_Count As Integer = Results_BadDebt(i).Total_Fully_Paid
                ' This is the problem count relative to the fully paid count, not a share of all
                ' invoices. For example, 3 problem and 12 fully paid shows 25.00%. With no fully
                ' paid invoices the column is left blank.
                Dim _Partial_Percent As Single = _Prob_Count / _Full_Count

                _lvi.SubItems.Add(If(_Full_Count = 0, "", Format((_Partial_Percent * 100), "0.00") & "%"))
                _lvi.SubItems.Add(.Total_No_Paid)
                _lvi.SubItems.Add(.Total_Partial_Paid)

                lvBadDebt.Items.Add(_lvi)
            End With
        Next
        buttRefreshBadDebt.Enabled = True
    End Sub

    Private Sub buttExportBadDebt_Click(sender As Object, e As EventArgs) Handles buttExportBadDebt.Click
        IDSS.Export_PHASEOUT.v2(lvBadDebt, "AM Bad Debt", "", "")
    End Sub

    ''' <summary>
    ''' Holds the last export menu so it can be disposed when the next one is built.
    ''' </summary>
    Private _cmxExport As ContextMenu

    ''' <summary>
    ''' Builds a new context menu on every mouse down on the export button and shows it at the
    ''' pointer position, relative to the button.
    ''' </summary>
    Private Sub buttExport_Excel_MouseDown(sender As Object, e As MouseEventArgs) Handles buttExport_Excel.MouseDown
        If _cmxExport IsNot Nothing Then _cmxExport.Dispose()
        Dim _cmx As New ContextMenu
        _cmxExport = _cmx

        _cmx.MenuItems.Add("Main List", Sub()
                                            Export__Main_List()
                                        End Sub)

        _cmx.MenuItems.Add("Bottom Totals", Sub()
                                                Export__Bottom_Totals()
                                            End Sub)

        _cmx.MenuItems.Add("Cross Country", AddressOf Export__Cross_Country)

        Dim loc As Point
        loc = e.Location
        _cmx.Show(DirectCast(sender, Control), loc)
    End Sub
    ''' <summary>
    ''' Exports every detail entry that has an Acc_PO, with the typed city initials, upper-cased, in
    ''' the first column. A blank entry or a cancelled prompt exits without exporting.
    ''' </summary>
    Private Sub Export__Cross_Country(sender As Object, e As EventArgs)
        Dim cityInitials As String = InputBox("Enter city initials").Trim.ToUpper
        If String.IsNullOrEmpty(cityInitials) Then Exit Sub
        ' This ListView is built only to carry the rows into the export and is never shown.
        Dim _lv As New ListView
        With _lv
            .Columns.Add("City")
            .Columns.Add("Customer Name")
            .Columns.Add("Pay Period")
            .Columns.Add("Acc PO")
            .Columns.Add("Invoice")
            .Columns.Add("ETA")
            .Columns.Add("Task")
            .Columns.Add("Service")
            .Columns.Add("VIN")
            .Columns.Add("ODO")
            .Columns.Add("Customer")
            .Columns.Add("Invoiced")
            .Columns.Add("St")
        End With
        Dim disp As String

        For Each sa As strucAccountDetail In Working_AccountDetail
            If IsNothing(sa.Acc_PO) = False Then
                With _lv.Items.Add(cityInitials)
                    .SubItems.Add("Cross Country")
                    .SubItems.Add(sa.Disp_Date.ToString("dd-MMM"))
                    .SubItems.Add(sa.Acc_PO)
                    .SubItems.Add(sa.Invoice)
                    .SubItems.Add("")
                    .SubItems.Add(sa.Task)
                    ' Appending "" turns a Nothing task into an empty string. Cutting at '.' until
                    ' no dot is left keeps the final segment, which is then renamed, for example
                    ' "Tire" becomes "Tire Change".
                    disp = sa.Task & ""
                    While disp.Contains(".")
                        Cut(disp, ".")
                    End While
                    disp = disp.Replace("CDU", "Lock Out").Replace("Jump", "Jump Start").Replace("Tire", "Tire Change")


                    .SubItems.Add(disp)
                    .SubItems.Add(sa.Veh_Vin)



                    .SubItems.Add(sa.Car_Miles)
                    .SubItems.Add(sa.CustomerName)
                    ' The Invoiced column shows Payment_Account formatted as currency.
                    .SubItems.Add(sa.Payment_Account.ToString("c"))
                    .SubItems.Add(sa.St)
                End With
            End If
        Next
        IDSS.Export_PHASEOUT.v2(_lv, "Cross Country", "", "")
    End Sub
    Private Sub Export__Main_List()
        IDSS.Export_PHASEOUT.v2(lvList, "AM List", "", "")
    End Sub

End Class
