' Fills the accounting form's call list from Working_Jobs, keeping only calls that pass the
' tax-area, misc, status, payment and task filters in Refresh_Pass_Check and whose Process_Flag
' matches Current_View. While building rows it counts calls whose pay ratio exceeds 50.4%, adds up
' the auth-adjustment figures shown in the AAB labels, and collects the tax areas it sees. It then
' rebuilds the Tax Area menu, whose handlers set Filter__Tax_Area and rebuild the list.
' Refresh_DetailList_Single redraws one row in place and falls back to a full rebuild when it
' cannot find that row.
Imports WelroTra.Gen
Imports WelroTra.PRIRELOR

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "  - Detail_List -  "


    ''' <summary>
    ''' Rebuilds every row. Refresh_Totals and Refresh_Changes run after EndUpdate and outside the
    ''' Try, so they still run when a row throws and the exception is only logged.
    ''' </summary>
    Private Sub Refresh_DetailList()
        lvCalls.Items.Clear()

        ' BeginUpdate holds back repainting until the EndUpdate after the Try.
        lvCalls.BeginUpdate()

        Dim z_task As String

        Dim z_PayAdjustments As String
        ' Counts rows added to the list. It is also the highest used slot of
        ' z_calls_selected_index.
        Dim z_temp_counter As Integer
        ' Counts calls whose pay exceeds 50.4% of labor, or of payments when labor is zero, and
        ' whose Process_Flag is above zero. Calls in other views are counted too.
        Dim z_current_counter As Integer

        Dim z_calls_selected_index As Long()

        Dim z_listItem As ListViewItem

        Try

            z_temp_counter = 0
            z_current_counter = 0

            ' Slot 0 is never written. Invoice numbers start at index 1.
            ReDim z_calls_selected_index(0)

            '///     AUTH CHECK  
            Dim z_data As New AAB_Detail

            ' An empty selection blanks the AAB summary labels to "0" after the loop.
            z_data.Selected = cmbAAB__List.SelectedItem & ""

            ' PayRate stays empty when there is no target tech or when Location__Mode is on.
            ' Otherwise it is the tech's labor payroll rate, which feeds Result2 below.
            If IsNothing(Target_Tech) Then

                z_data.PayRate = ""

            Else

                If Location__Mode = True Then

                    z_data.PayRate = ""

                Else

                    z_data.PayRate = Target_Tech.Payroll.Labor

                End If

            End If


            ' z_data is one object shared by every row, so auth figures gathered for each listed
            ' call build up in it.
            For Each shortCall As Accounting.ACall__Detail In Working_Jobs
                With shortCall

                    z_task = .Task
                    ' GOA calls are shown and filtered under the task text "GOA" instead of their
                    ' own task.
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then z_task = "GOA"


                    ' The filters are applied first, so calls from other views are only counted in
                    ' the over-50% figure when they also pass every filter.
                    If Refresh_Pass_Check(shortCall) = False Then
                        Continue For
                    End If

                    ' Calls from another view are not listed, but still add to the over-50% count.
                    ' Example: Pay 51 and Labor_Total 100 give 51% > 50.4, so the call is counted
                    ' if it has been processed (Process_Flag > 0).
                    If .Process_Flag <> Current_View Then
                        If .Labor_Total > 0 Then
                            ' The Labor_Total > 0 guard keeps the divisor above zero. With no
                            ' labor, the sum of the four payments is used as the base instead.
                            If Val((.Pay / .Labor_Total) * 100) > 50.4 Then

                                If .Process_Flag > 0 Then
                                    z_current_counter += 1
                                End If
                            End If
                        ElseIf (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) > 0 Then
                            If Val((.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)) * 100) > 50.4 Then
                                If .Process_Flag > 0 Then
                                    z_current_counter += 1
                                End If
                            End If
                        End If
                        Continue For

                    End If

                    '## Filter__Tax_Areas Submission
                    If Not String.IsNullOrEmpty(.Tax_Area) Then
                        ' Tax areas are only added here and never removed, so the Tax Area menu
                        ' offers every area seen across refreshes.
                        If Me.Filter__Tax_Areas.Contains(.Tax_Area__to_String) = False Then
                            Me.Filter__Tax_Areas.Add(.Tax_Area__to_String)
                        End If
                    End If


                    z_temp_counter += 1
                    ' Grows the array by one slot per listed call. A copy of it goes to
                    ' Refresh_MissingInvoice after the loop.
                    ReDim Preserve z_calls_selected_index(z_temp_counter)
                    z_calls_selected_index(z_temp_counter) = .InvoiceNum

                    ' The customer name is sub-item 0. Every later Add takes the next position,
                    ' and Refresh_DetailList_Single depends on Index landing at position 17.
                    z_listItem = New ListViewItem(shortCall.CustomerName)

                    ' Status colours take priority. High_Pay_Color set further down overrides any
                    ' of these.
                    If .Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                        z_listItem.BackColor = Color.LightCoral

                    ElseIf .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        z_listItem.BackColor = Color.LimeGreen

                    ElseIf .Status = Pulsar_Call_Screen.Call_Status.Void Then
                        z_listItem.BackColor = Color.LightGray

                    ElseIf ((.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) <> .Quoted) And mod_General.Task_Is_Locksmith(z_task) = False Then
                        If .Account <> "" Then
                            z_listItem.BackColor = Color.WhiteSmoke
                        Else
                            z_listItem.BackColor = Color.Khaki
                        End If
                    Else
                        z_listItem.BackColor = Color.WhiteSmoke
                    End If

                    ' Month without padding, day padded to two digits. A pay period of March 5
                    ' shows as "3/05".
                    z_listItem.SubItems.Add(.Date_PayPeriod.Month & "/" & Format(.Date_PayPeriod.Day, "00"))
                    z_listItem.SubItems.Add(z_task)

                    z_listItem.SubItems.Add(.InvoiceNum)
                    ' Lists each non-zero payment type with its suffix. Example: Account 20 and
                    ' Cash 15.5 give "20.00 ac  15.50 ca". Trim drops the leading spaces when
                    ' earlier types were zero. Canceled calls show nothing here.
                    z_PayAdjustments = ""

                    If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
                        If .Payment_Account > 0 Then
                            z_PayAdjustments = Format(.Payment_Account, "####0.00") & " ac"
                        End If
                        If .Payment_Cash > 0 Then
                            z_PayAdjustments = z_PayAdjustments & "  " & Format(.Payment_Cash, "####0.00") & " ca"
                            z_PayAdjustments = z_PayAdjustments.Trim()
                        End If
                        If .Payment_CC > 0 Then
                            z_PayAdjustments = z_PayAdjustments & "  " & Format(.Payment_CC, "####0.00") & " cc"
                            z_PayAdjustments = z_PayAdjustments.Trim()
                        End If
                        If .Payment_Check > 0 Then
                            z_PayAdjustments = z_PayAdjustments & "  " & Format(.Payment_Check, "####0.00") & " ck"
                            z_PayAdjustments = z_PayAdjustments.Trim()
                        End If
                    End If
                    z_listItem.SubItems.Add(z_PayAdjustments)

                    z_listItem.SubItems.Add(.Account & "")
                    z_listItem.SubItems.Add(.TC)
                    ' Unprocessed calls (Process_Flag = 0) show the proposed value when it differs
                    ' from the current one. Processed calls always show the stored value.
                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.BasePay = shortCall.BasePay__Proposed) Then
                        z_listItem.SubItems.Add(.BasePay__Proposed.ToString("#######0.##"))
                    Else
                        z_listItem.SubItems.Add(.BasePay.ToString("#######0.##"))
                    End If
                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.OOA = shortCall.OOA_Paid__Proposed) Then
                        ' OOA and holiday/hazard columns show "charged/paid". For example, OOA 25
                        ' with 20 paid shows "25/20".
                        z_listItem.SubItems.Add(.OOA.ToString("#######0.##") & "/" & .OOA_Paid__Proposed.ToString("#######0.##"))
                    Else
                        z_listItem.SubItems.Add(.OOA.ToString("#######0.##") & "/" & .OOA_Paid.ToString("#######0.##"))
                    End If
                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.HolHaz = shortCall.HolHaz_Paid__Proposed) Then
                        z_listItem.SubItems.Add(.HolHaz.ToString("#######0.##") & "/" & .HolHaz_Paid__Proposed.ToString("#######0.##"))
                    Else
                        z_listItem.SubItems.Add(.HolHaz.ToString("#######0.##") & "/" & .HolHaz_Paid.ToString("#######0.##"))
                    End If
                    z_listItem.SubItems.Add(.Tax.ToString("#######0.##"))

                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.Parts_Paid = shortCall.Parts_Paid__Proposed) Then
                        ' Shows only the parts total when nothing is paid, otherwise "total/paid".
                        ' Example: 40 and 30 give "40/30". IIf builds both strings before choosing
                        ' one.
                        z_listItem.SubItems.Add(IIf(.Parts_Paid__Proposed = 0, .Parts_Total.ToString("#######0.##"), .Parts_Total.ToString("#######0.##") & "/" & .Parts_Paid__Proposed.ToString("#######0.##")))
                    Else
                        z_listItem.SubItems.Add(IIf(.Parts_Paid = 0, .Parts_Total.ToString("#######0.##"), .Parts_Total.ToString("#######0.##") & "/" & .Parts_Paid.ToString("#######0.##")))
                    End If

                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.Labor_Paid = shortCall.Labor_Paid__Proposed) Then
                        z_listItem.SubItems.Add(IIf(.Labor_Paid__Proposed = 0, .Labor_Total.ToString("#######0.##"), .Labor_Total.ToString("#######0.##") & "/" & .Labor_Paid__Proposed.ToString("#######0.##")))
                    Else
                        z_listItem.SubItems.Add(IIf(.Labor_Paid = 0, .Labor_Total.ToString("#######0.##"), .Labor_Total.ToString("#######0.##") & "/" & .Labor_Paid.ToString("#######0.##")))
                    End If
                    If (shortCall.Process_Flag = 0) AndAlso Not (shortCall.Pay = shortCall.Pay_Proposed) Then
                        z_listItem.SubItems.Add(.Pay_Proposed.ToString("#######0.##"))
                    Else
                        z_listItem.SubItems.Add(.Pay.ToString("#######0.##"))
                    End If

                    ' The status byte is turned into display text by Gen.GetStatus.
                    z_listItem.SubItems.Add(Gen.Gen.GetStatus(CByte(.Status)))
                    z_listItem.SubItems.Add(.TechName)
                    z_listItem.SubItems.Add(.Notes)

                    ''--  Index Column
                    z_listItem.SubItems.Add(.Index)
                    ' This column and every later one follow the Index column at position 17.
                    ' Inserting a column before Index would break the match in
                    ' Refresh_DetailList_Single.
                    z_listItem.SubItems.Add(.Tech_Mileage.ToString("#######0.##"))

                    If .Pay_Adj_Type = "" Then
                        z_listItem.SubItems.Add("")
                    Else
                        z_listItem.SubItems.Add(.Pay_Adj_Type & ": " & String.Format("{0:c}", .Pay_Adj_Amount))

                    End If
                    z_listItem.SubItems.Add(shortCall.Tax_Area__to_String)

                    '' Additional_Pay
                    z_listItem.SubItems.Add(.Additional_Pay & "")

                    ' Same ratio and 50.4 cut-off as the view check above. A listed call over the
                    ' line gets High_Pay_Color, but is only counted when processed. With no labor
                    ' and no payments the column shows "-".
                    If .Labor_Total > 0 Then
                        ' Example: Pay 45 over Labor_Total 120 shows "37.5%".
                        z_listItem.SubItems.Add(Format(((.Pay / .Labor_Total) * 100), "0.0") & "%")
                        If (Val(((.Pay / .Labor_Total) * 100)) > 50.4) Then
                            If .Process_Flag > 0 Then
                                z_current_counter += 1
                            End If
                            z_listItem.BackColor = High_Pay_Color
                        End If

                    ElseIf (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) > 0 _
                        Then
                        z_listItem.SubItems.Add(Format((.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)) * 100, "0.0") & "%")
                        If (Val(((.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)) * 100)) > 50.4) Then
                            If .Process_Flag > 0 Then
                                z_current_counter += 1
                            End If
                            z_listItem.BackColor = High_Pay_Color
                        End If
                    Else
                        z_listItem.SubItems.Add("-")
                    End If

                    z_listItem.SubItems.Add(.Location)
                    ' Auth_Fees
                    Dim z_auth_fees As Double = 0
                    ' Auth_hst
                    Dim z_auth_hst As Double = 0

                    ' Receives the shared z_data, so the totals shown in the AAB labels come from
                    ' the calls listed in this pass.
                    Refresh__Auth_Adjustments(shortCall, z_auth_fees, z_auth_hst, z_data)

                    z_listItem.SubItems.Add(IIf(z_auth_fees > 0, z_auth_fees.ToString("c"), ""))

                    z_listItem.SubItems.Add(shortCall.Cost_of_Goods)
                    z_listItem.SubItems.Add(IIf(z_auth_hst > 0, z_auth_hst.ToString("c"), ""))
                    '  Sub_Area
                    z_listItem.SubItems.Add(.Sub_Area)
                    z_listItem.SubItems.Add(Currency.Empty_Or_Money(.Surcharge_Total))
                    z_listItem.SubItems.Add(Currency.Empty_Or_Money(.Parts__Non_Tax))
                    z_listItem.SubItems.Add(.Call_UID.ToString)
                    z_listItem.SubItems.Add(Currency.Empty_Or_Money(.Labor__Non_Tax))

                    lvCalls.Items.Add(z_listItem)

                End With

            Next

            ' With no AAB entry selected, every summary label is reset to "0".
            If String.IsNullOrEmpty(z_data.Selected) = True Then
                lblAAB__NumOfAdjCalls.Text = "0"
                lblAAB__Adj_Rate.Text = "0"
                lblAAB__Fig1.Text = "0"
                lblAAB__Labor.Text = "0"
                lblAAB__Fig2.Text = "0"
                lblAAB__Result1.Text = "0"
                lblAAB__LaborForPay.Text = "0"
                lblAAB__Result2.Text = "0"
            Else

                With z_data

                    ' An Adj_Rate of -1 is shown as "Mixed". Fig1 then takes Adj_Total, and the
                    ' per-rate labels are blanked because no single rate applies.
                    If .Adj_Rate = (-1) Then
                        .Fig1 = .Adj_Total
                        lblAAB__NumOfAdjCalls.Text = .NumOfAdjCalls
                        lblAAB__Adj_Rate.Text = "Mixed"
                        lblAAB__Fig1.Text = .Fig1.ToString("c")
                        lblAAB__Labor.Text = ""
                        lblAAB__Fig2.Text = ""
                        lblAAB__Result1.Text = ""
                        lblAAB__LaborForPay.Text = ""
                        lblAAB__Result2.Text = ""
                    Else
                        ' Example: 4 adjusted calls at 12.50 give Fig1 = Fig2 = 50. Labor of 300
                        ' gives Result1 = 250. LaborForPay of 200 with CM(PayRate) returning 40
                        ' gives Result2 = 200 × 0.40 = 80.
                        .Fig1 = (.NumOfAdjCalls * .Adj_Rate)
                        .Fig2 = (.NumOfAdjCalls * .Adj_Rate)
                        .Result1 = (.Labor - .Fig1)
                        .Result2 = (.LaborForPay * (CM(.PayRate) * 0.01))

                        lblAAB__NumOfAdjCalls.Text = .NumOfAdjCalls
                        lblAAB__Adj_Rate.Text = .Adj_Rate.ToString("c")
                        lblAAB__Fig1.Text = .Fig1.ToString("c")
                        lblAAB__Labor.Text = .Labor.ToString("c")
                        lblAAB__Fig2.Text = .Fig2.ToString("c")
                        lblAAB__Result1.Text = .Result1.ToString("c")
                        lblAAB__LaborForPay.Text = .LaborForPay.ToString("c")
                        lblAAB__Result2.Text = .Result2.ToString("c")
                    End If


                End With

            End If


            ' The label is left blank when no call crossed the 50.4% line.
            lblOver50Percent.Text = IIf(z_current_counter > 0, z_current_counter, "")

            '################################# MISSING INVOICES
            Refresh_MissingInvoice(CType(z_calls_selected_index.Clone, Long()))

            ' The tax menu is rebuilt on every refresh. The check mark follows Filter__Tax_Area:
            ' an empty value checks "No Tax Filter", "None" checks "No Tax Area Applied", and any
            ' other value checks the matching area.
            Me.TaxAreaToolStripMenuItem.DropDownItems.Clear()
            CType(Me.TaxAreaToolStripMenuItem.DropDownItems.Add("No Tax Filter", Nothing, AddressOf menuTax__Clear), ToolStripMenuItem).Checked = String.IsNullOrEmpty(Filter__Tax_Area)
            CType(Me.TaxAreaToolStripMenuItem.DropDownItems.Add("No Tax Area Applied", Nothing, AddressOf menuTax__None), ToolStripMenuItem).Checked = ("None" = Filter__Tax_Area)
            If Me.Filter__Tax_Areas.Count > 0 Then
                For Each TaxArea As String In Me.Filter__Tax_Areas
                    CType(Me.TaxAreaToolStripMenuItem.DropDownItems.Add(TaxArea, Nothing, AddressOf menuTax__Select), ToolStripMenuItem).Checked = (TaxArea = Filter__Tax_Area)
                Next
            End If

        Catch ex As Exception
            ' Failures are logged without stopping. Rows added before the error stay in the list.
            IDSS.Loggingx.Logger.Record(ex, "Refresh DetailList", FILE_TAG, False)
        End Try

        ' Must pair with the BeginUpdate above, or the list stays frozen.
        lvCalls.EndUpdate()
        Refresh_Totals()
        Refresh_Changes()

    End Sub
    Private Sub menuTax__None(sender As ToolStripMenuItem, e As EventArgs)
        ' "None" makes Refresh_Pass_Check keep only calls with an empty Tax_Area.
        Filter__Tax_Area = "None"
        Refresh_DetailList()
    End Sub
    Private Sub menuTax__Clear(sender As ToolStripMenuItem, e As EventArgs)
        ' An empty filter turns off tax-area filtering entirely.
        Filter__Tax_Area = ""
        Refresh_DetailList()
    End Sub
    Private Sub menuTax__Select(sender As ToolStripMenuItem, e As EventArgs)
        ' The menu item's text is the area string collected from Tax_Area__to_String, so it
        ' compares equal in Refresh_Pass_Check.
        Filter__Tax_Area = sender.Text
        Refresh_DetailList()
    End Sub
    ''' <summary>
    ''' Updates the single row for w without rebuilding the whole list. If no row matches, or
    ''' anything throws, it falls through to a full Refresh_DetailList.
    ''' </summary>
    Private Sub Refresh_DetailList_Single(ByRef w As Accounting.ACall__Detail)

        Try
            Dim z_temp_counter As Integer = 0

            Dim z_calls_selected_index(0) As Long

            Dim z_task As String = ""

            '######################################################################################################
            '###     AUTH CHECK  
            Dim z_data As New AAB_Detail

            ' Builds the same AAB detail object as the full refresh, so
            ' Refresh_DetailList_Single__This gets the pay rate the same way.
            z_data.Selected = cmbAAB__List.SelectedItem & ""

            If IsNothing(Target_Tech) Then

                z_data.PayRate = ""

            Else

                If Location__Mode = True Then
                    z_data.PayRate = ""

                Else

                    z_data.PayRate = Target_Tech.Payroll.Labor

                End If

            End If


            ' Sub-item 17 holds the Index column written by Refresh_DetailList. The match is on
            ' that text.
            Dim z_index As String = w.Index

            For Each item As ListViewItem In lvCalls.Items
                If item.SubItems(17).Text = z_index Then
                    ' A False result means the row no longer belongs in the list, so it is
                    ' removed.
                    If Refresh_DetailList_Single__This( _
                        w, _
                        z_task, _
                        z_temp_counter, _
                        item, _
                        z_data _
                        ) = False Then

                        lvCalls.Items.Remove(item)

                    End If

                    ' Totals are refreshed here, because Exit Sub skips the full-rebuild fallback
                    ' below.
                    Refresh_Totals()
                    Refresh_Changes()

                    ' Leaving right after a possible Remove keeps the For Each from going on over
                    ' a changed collection.
                    Exit Sub

                End If
            Next


        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Refresh DetailList Single", FILE_TAG, False)
        End Try
        ' Reached only when no row matched or an exception was logged. A full rebuild then puts
        ' the list back in a consistent state.
        Refresh_DetailList()
    End Sub
    ''' <summary>
    ''' Returns False as soon as any active filter excludes the call. Each combo box with empty text
    ''' is skipped, so with no filters set every call passes.
    ''' </summary>
    Private Function Refresh_Pass_Check(ByRef w As Accounting.ACall__Detail) As Boolean

        With w

            Dim z_task As String = .Task
            If .Status = Pulsar_Call_Screen.Call_Status.GOA Then z_task = "GOA"

            If String.IsNullOrEmpty(Filter__Tax_Area) = False Then
                ' "None" keeps only calls with no tax area. Any other value must equal
                ' Tax_Area__to_String exactly.
                If (Filter__Tax_Area = "None") Then
                    If String.IsNullOrEmpty(.Tax_Area) = False Then Return False

                Else
                    If (.Tax_Area__to_String <> Filter__Tax_Area) Then Return False

                End If
            End If

            '## Filter__Misc
            If Not String.IsNullOrEmpty(cmbFilter__Misc.Text) Then
                ' "Only Auth" keeps calls with an Auth_Adj text or a non-zero Auth_Adj_old. "No
                ' Auth" is stricter in the other direction: it needs an empty Auth_Adj and an
                ' Auth_Adj_old of zero or less.
                If (cmbFilter__Misc.Text = "Only Auth") Then
                    If (String.IsNullOrEmpty(.Auth_Adj) AndAlso
                        .Auth_Adj_old = 0) Then Return False

                ElseIf (cmbFilter__Misc.Text = "Holiday") Then
                    If (.HolHaz = 0.0) Then Return False

                ElseIf (cmbFilter__Misc.Text = "OOA") Then
                    If (.OOA = 0.0) Then Return False

                ElseIf (cmbFilter__Misc.Text = "No Auth") Then
                    If (String.IsNullOrEmpty(.Auth_Adj) AndAlso
                        .Auth_Adj_old <= 0) Then

                    Else
                        Return False
                    End If

                ElseIf (cmbFilter__Misc.Text = "Invoiced vs Parts Tax Labor") Then
                    ' Keeps calls with a non-zero sum of labor, tax and parts that differs from
                    ' Payment. Example: 100 + 13 + 20 = 133 is excluded when Payment is 133 and
                    ' kept when Payment is 120.
                    If (.Labor_Total + .Tax + .Parts_Total) = 0 Then Return False
                    If (.Payment = (.Labor_Total + .Tax + .Parts_Total)) Then Return False


                End If
            End If


            If cmbStatusFilter.Text <> "" Then
                ' Each single-status choice excludes calls not in that status. "No Cancel" only
                ' drops canceled calls.
                If cmbStatusFilter.Text = "No Cancel" And .Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                    Return False
                ElseIf cmbStatusFilter.Text = "Complete" And .Status <> Pulsar_Call_Screen.Call_Status.Completed Then
                    Return False
                ElseIf cmbStatusFilter.Text = "GOA" And .Status <> Pulsar_Call_Screen.Call_Status.GOA Then
                    Return False
                ElseIf cmbStatusFilter.Text = "Cancel" And .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
                    Return False
                ElseIf cmbStatusFilter.Text = "Void" And .Status <> Pulsar_Call_Screen.Call_Status.Void Then
                    Return False
                ElseIf cmbStatusFilter.Text = "Quote" And .Status <> Pulsar_Call_Screen.Call_Status.Quote Then
                    Return False

                ElseIf cmbStatusFilter.Text = "GOA & Cancel" Then
                    ' Keeps status values 5 and 6 only.
                    If .Status < 5 Or .Status > 6 Then
                        Return False
                    End If
                ElseIf cmbStatusFilter.Text = "Complete & GOA" Then
                    ' Keeps status values 4 and 6 only.
                    If (.Status < 4) _
                        Or (.Status = 5) _
                        Or (.Status > 6) _
                        Then
                        Return False
                    End If

                ElseIf cmbStatusFilter.Text = "Complete & GOA & Cancel" Then
                    ' Keeps status values 4 through 6.
                    If .Status < 4 _
                        Or (.Status > 6) Then
                        Return False
                    End If
                End If
            End If
            If cmbFilter.Text <> "" Then
                ' "Cash & Check" passes when either cash or check is non-zero. Each other choice
                ' needs its own payment type to be non-zero.
                If cmbFilter.Text = "Cash & Check" And .Payment_Cash = 0 And .Payment_Check = 0 Then
                    Return False
                ElseIf cmbFilter.Text = "Cash" And .Payment_Cash = 0 Then
                    Return False
                ElseIf cmbFilter.Text = "Check" And .Payment_Check = 0 Then
                    Return False
                ElseIf cmbFilter.Text = "Credit Card" And .Payment_CC = 0 Then
                    Return False
                ElseIf cmbFilter.Text = "Account" And .Payment_Account = 0 Then
                    Return False
                End If
            End If
            If cmbTaskFilter.Text <> "" Then
                ' Task tests use z_task, so GOA calls are tested as the text "GOA". Text matches
                ' are case-sensitive.
                If cmbTaskFilter.Text = "LS" And Not (Task_Is_Locksmith(z_task)) Then
                    Return False
                ElseIf cmbTaskFilter.Text = "Pick" And z_task.IndexOf("Pick") = -1 Then
                    Return False
                ElseIf cmbTaskFilter.Text = "CDU" And z_task.IndexOf("CDU") = -1 Then
                    Return False
                ElseIf cmbTaskFilter.Text = "LS & Pick" And z_task.IndexOf("Pick") = -1 And _
                    Not (Task_Is_Locksmith(z_task)) Then
                    Return False
                ElseIf cmbTaskFilter.Text = "Tire" And z_task.IndexOf("Tire") = -1 Then
                    Return False
                ElseIf cmbTaskFilter.Text = "Gas" And z_task.IndexOf("Gas") = -1 Then
                    Return False
                ElseIf cmbTaskFilter.Text = "JS" AndAlso Not (z_task.Contains("JS") Or z_task.Contains("Jump")) Then
                    Return False
                ElseIf cmbTaskFilter.Text = "Battery" AndAlso Not (z_task.Contains("Bat")) Then
                    Return False
                ElseIf cmbTaskFilter.Text = "LS & NON Pick" Then
                    ' Keeps locksmith tasks without "Pick".
                    If Not (Task_Is_Locksmith(z_task)) Then Return False
                    If (z_task.Contains("Pick")) Then Return False
                ElseIf cmbTaskFilter.Text = "NON LS & Pick" Then
                    ' Keeps tasks that are neither locksmith nor contain "Pick".
                    If Task_Is_Locksmith(z_task) Then Return False
                    If (z_task.IndexOf("Pick") > (-1)) Then Return False
                End If
            End If

        End With

        ' The call passed every filter that is set.
        Return True

    End Function

#End Region


End Class
