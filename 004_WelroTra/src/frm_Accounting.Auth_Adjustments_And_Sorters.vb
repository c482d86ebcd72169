Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    Private Structure strucDeposits_Expenses
        Public Auto_Num As Long

        Public DateTime_Entered As Date

        Public Pay_Period As Date

        Public Action_Type As Byte
        Public Amount_Cash As Double
        Public Entered_By As String
        Public Confirmed_By As String
        Public Confirmed_On As Date
        Public Tech_ID As String
        Public Comments As String

        ''' <summary>
        ''' Joins the ten fields in declaration order, each followed by the field marker, then
        ''' closes the record with the record marker, so several records can be concatenated into
        ''' one string.
        ''' </summary>
        Public Function Compile() As String
            Return "" & Auto_Num & "hg95ks" & DateTime_Entered & "hg95ks" & Pay_Period & "hg95ks" & Action_Type & "hg95ks" & Amount_Cash & "hg95ks" & Entered_By & "hg95ks" & Confirmed_By & "hg95ks" & Confirmed_On & "hg95ks" & Tech_ID & "hg95ks" & Comments & "hg95ks" & "juAfj4"
        End Function

        ''' <summary>
        ''' Fields are read back with Cut in the order Compile wrote them. Val turns non-numeric
        ''' text into 0, while the Date fields use implicit conversion, which throws if the text is
        ''' not a valid date for the current culture.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sTemp As String = Cut(sBlock, "juAfj4")

            Auto_Num = Val(Cut(sTemp, "hg95ks"))
            DateTime_Entered = Cut(sTemp, "hg95ks")
            Pay_Period = Cut(sTemp, "hg95ks")
            Action_Type = Val(Cut(sTemp, "hg95ks"))
            Amount_Cash = Val(Cut(sTemp, "hg95ks"))
            Entered_By = Cut(sTemp, "hg95ks")
            Confirmed_By = Cut(sTemp, "hg95ks")
            Confirmed_On = Cut(sTemp, "hg95ks")
            Tech_ID = Cut(sTemp, "hg95ks")
            Comments = Cut(sTemp, "hg95ks")
        End Sub
    End Structure

#Region "Auth Adj Button Click Events"
    ''' <summary>
    ''' Drops every adjustment in Auth_Adjustments whose title equals the menu text exactly. It then
    ''' reloads Auth_Adjustments from what remains and saves it, so the store mirrors the list.
    ''' </summary>
    Private Sub Remove_Auth_Adjustment(ByVal sender As MenuItem, ByVal e As System.EventArgs)
        Dim sTemp As String = ""
        Dim sNewString As String = ""
        Dim t As IDSS.Auth_Adjustment

        ' Removing items while For Each enumerates the list would throw, so the list is first
        ' flattened into one string and then rebuilt from it.
        For Each t In Auth_Adjustments
            sTemp &= t.Compile
        Next
        Auth_Adjustments.Clear()

        While sTemp <> ""
            t = New IDSS.Auth_Adjustment

            t.Decompile(sTemp)

            If t.Title <> sender.Text Then
                sNewString &= t.Compile
                Auth_Adjustments.Add(t)
            End If
        End While

        ' The rebuilt list is compiled again and pushed out by aa__Save, which then calls
        ' aa_Refresh.
        aa__Save()
    End Sub

    ''' <summary>
    ''' Creates a template from a typed title and a Yes/No answer for Affect_Gross; its other fields
    ''' stay as a new IDSS.Auth_Adjustment holds them.
    ''' </summary>
    Private Sub New_Auth_Adjustment(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sTemp As String
        Dim aa As IDSS.Auth_Adjustment

        aa = New IDSS.Auth_Adjustment
        ' Colons are stripped because Change__Auth_Adjustment__Remove cuts menu text at the first
        ' colon to recover the title; angle brackets are stripped as well. A cancelled InputBox
        ' yields an empty title.
        aa.Title = InputBox("Enter name of the new Auth Adjustment", "New Auth Adjustment").Replace(":", "").Replace("<", "").Replace(">", "").Trim
        ' An empty title ends the handler without storing anything.
        If aa.Title <> "" Then
            aa.Affect_Gross = (MessageBox.Show("Do you want this adjustment to affect Labor?", "New Auth Adjustment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes)
            ' The entry is appended to the compiled string in My.Settings and to the in-memory
            ' list without going through aa__Save, so the master location and TCP_Con are not
            ' updated here.
            sTemp = My.Settings.Auth_Adjustments
            My.Settings.Auth_Adjustments = sTemp & aa.Compile
            My.Settings.Save()

            Auth_Adjustments.Add(aa)
        End If
    End Sub

    ''' <summary>
    ''' Removes every entry with the menu's title from the selected call's Auth_Adj string and
    ''' refunds Labor for those that reduced it. It then recomputes pay and rewrites that call's row
    ''' in lvCalls.
    ''' </summary>
    Private Sub Change__Auth_Adjustment__Remove(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sAuthAdj As String = sender.Text
        Dim sTemp As String
        Dim sNew As String = ""
        Dim aa As IDSS.Auth_Adjustment

        ' Menu text may carry a " (Adj Labor)" suffix and a ":" followed by detail; both are cut
        ' off so only the title remains, e.g. "Fuel: $5 (Adj Labor)" becomes "Fuel: $5" and then
        ' "Fuel".
        If sAuthAdj.Contains(" (Adj Labor)") Then
            sAuthAdj = sAuthAdj.Substring(0, sAuthAdj.IndexOf(" (Adj Labor)")).Trim
        End If
        If sAuthAdj.Contains(":") = True Then
            sAuthAdj = sAuthAdj.Substring(0, sAuthAdj.IndexOf(":")).Trim
        End If

        ' Index 0 of Working_Detail is skipped. A row must be selected in lvCalls; its sub-item 17
        ' holds the call's Index, which picks the Working_Detail entry, and CLng throws if that
        ' text is not numeric.
        For i As Integer = 1 To Working_Detail.GetUpperBound(0) Step 1
            If Working_Detail(i).Index = CLng(lvCalls.SelectedItems.Item(0).SubItems(17).Text) Then
                ' Changed is set before the title is searched, so the call is flagged even when no
                ' entry matches.
                Working_Detail(i).Changed = True

                ' The loop works on a local copy of the string; Auth_Adj is replaced only after
                ' the loop, with the entries that were kept.
                sTemp = Working_Detail(i).Auth_Adj

                'Remove the Auth Adj if it is there
                Dim aaX As New IDSS.Auth_Adjustment
                Dim dAuth_Adj__NoLabor As Double
                Dim dAuth_Adj__Labor As Double
                While sTemp <> ""
                    aa = New IDSS.Auth_Adjustment
                    aa.Decompile(sTemp)

                    If aa.Title = sAuthAdj Then
                        ' When several entries share the title, every one is dropped from the
                        ' call, and each one's Amount is refunded.
                        aaX.Decompile(aa.Compile)
                        'Refund 
                        If aaX.Reduce_Labor Then
                            ' Adds back the Amount stored when the entry was applied.
                            ' Auth_Adj__Apply subtracted that same stored Amount, so applying and
                            ' then removing leaves Labor as it was, e.g. 200 to 180 and back to
                            ' 200.
                            Working_Detail(i).Labor += aaX.Amount
                        End If
                    Else
                        ' Entries with other titles are recompiled into sNew in their original
                        ' order.
                        sNew &= aa.Compile
                    End If
                End While

                'Save Auth Adjs
                Working_Detail(i).Auth_Adj = sNew
                ' Labor_Paid is recomputed from the new Auth_Adj string before Pay is taken with
                ' Get_Gross.
                Refresh__Labor_Paid(Working_Detail(i))
                Working_Detail(i).Pay = Get_Gross(i)

                ' Refresh__Auth_Adjustments adds onto the totals passed in, so they must start at
                ' zero. A fresh AAB_Detail is passed because only the two totals are used here.
                dAuth_Adj__NoLabor = 0
                dAuth_Adj__Labor = 0
                Refresh__Auth_Adjustments(Working_Detail(i), dAuth_Adj__NoLabor, dAuth_Adj__Labor, New AAB_Detail)

                ' Columns 24 and 26 show the non-labor and labor adjustment totals in currency
                ' format; they are left blank when the total is zero or negative.
                lvCalls.SelectedItems.Item(0).SubItems(24).Text = IIf(dAuth_Adj__NoLabor > 0, dAuth_Adj__NoLabor.ToString("c"), "")
                lvCalls.SelectedItems.Item(0).SubItems(26).Text = IIf(dAuth_Adj__Labor > 0, dAuth_Adj__Labor.ToString("c"), "")
                ' Column 12 shows "Labor/Labor_Paid", e.g. "180/90". Column 11 shows Parts alone
                ' when Parts_Paid is 0, otherwise "Parts/Parts_Paid".
                lvCalls.SelectedItems.Item(0).SubItems(12).Text = Working_Detail(i).Labor & "/" & Working_Detail(i).Labor_Paid
                lvCalls.SelectedItems.Item(0).SubItems(13).Text = Working_Detail(i).Pay
                lvCalls.SelectedItems.Item(0).SubItems(11).Text = IIf(Working_Detail(i).Parts_Paid = 0, Working_Detail(i).Parts, Working_Detail(i).Parts & "/" & Working_Detail(i).Parts_Paid)
                lvCalls.SelectedItems.Item(0).SubItems(22).Text = Collect_PayPercent(i)

                ' Exit For stops after the first call whose Index matches.
                Refresh_Totals()
                Refresh_Changes()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the template whose title matches the menu text to the call selected in lvCalls.
    ''' </summary>
    Private Sub Change__Auth_Adjustment(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim aa_Starter As IDSS.Auth_Adjustment
        Dim sAuthAdj As String = sender.Text

        ' Only the " (Adj Labor)" suffix is removed here, so a title matches only when the menu
        ' text is the title itself or the title plus that suffix.
        If sAuthAdj.Contains(" (Adj Labor)") Then
            sAuthAdj = sAuthAdj.Replace(" (Adj Labor)", "").Trim
        End If

        For Each aa_Starter In Auth_Adjustments
            If aa_Starter.Title = sAuthAdj Then
                Dim aa As New IDSS.Auth_Adjustment
                aa.Decompile(aa_Starter.Compile)

                For i As Integer = 1 To Working_Detail.GetUpperBound(0) Step 1
                    If Working_Detail(i).Index = CLng(lvCalls.SelectedItems.Item(0).SubItems(17).Text) Then
                        ' Passing the array element ByRef lets Auth_Adj__Apply change the stored
                        ' Working_Detail entry itself rather than a copy.
                        Auth_Adj__Apply(aa, Working_Detail(i), sAuthAdj)

                        Refresh_Totals()
                        Refresh_Changes()
                        Exit For
                    End If
                Next
                ' Only the first template with the title is used.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one adjustment to a call. It fills in a missing Amount, lowers Labor when Reduce_Labor
    ''' is set, appends the adjustment to w.Auth_Adj, recomputes pay and rewrites the selected
    ''' lvCalls row, so a row must be selected.
    ''' </summary>
    Private Sub Auth_Adj__Apply(ByRef aa As IDSS.Auth_Adjustment, ByRef w As strucCallDetail, ByVal sAuth As String)
        Dim dAuth_Adj__Labor As Double
        Dim dAuth_Adj__NoLabor As Double

        ' A blank Amount is asked for; cancelling or entering nothing leaves it blank, and then
        ' the method changes nothing.
        If aa.Amount = "" Then aa.Amount = InputBox(sAuth & vbNewLine & "Enter Amount", "Apply Auth Adj").Trim()
        If aa.Amount <> "" Then
            w.Changed = True

            'Refund 
            If aa.Reduce_Labor Then
                ' A non-zero Percentage replaces Amount with Percentage times the base chosen by
                ' Get_Based_On, e.g. 0.1 with Labor 200 gives 20, so Labor drops to 180. A base
                ' outside these three cases leaves the entered Amount in place.
                If aa.Percentage <> 0 Then
                    Select Case aa.Get_Based_On
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor_Parts_CoG
                            aa.Amount = aa.Percentage * w.Labor_plus_Parts_mins_CoG
                        Case IDSS.Auth_Adjustment.Based_On__Types.Amount_Invoiced
                            aa.Amount = aa.Percentage * w.Payment
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor
                            aa.Amount = aa.Percentage * w.Labor
                    End Select
                End If
                ' Amount is a string, converted implicitly for the subtraction, and non-numeric
                ' text throws an InvalidCastException. This same Amount is compiled into Auth_Adj
                ' next and is what Change__Auth_Adjustment__Remove later adds back.
                w.Labor -= aa.Amount
            End If

            'Save Auth Adjs
            w.Auth_Adj &= aa.Compile

            'Refresh Pay
            Refresh__Labor_Paid(w)
            w.Pay = Get_Gross(w)

            ' The totals are zeroed because Refresh__Auth_Adjustments only adds to them.
            dAuth_Adj__NoLabor = 0
            dAuth_Adj__Labor = 0
            Refresh__Auth_Adjustments(w, dAuth_Adj__NoLabor, dAuth_Adj__Labor, New AAB_Detail)

            ' These are the same column updates as in Change__Auth_Adjustment__Remove, using the
            ' ByRef call entry instead of an array index.
            lvCalls.SelectedItems.Item(0).SubItems(24).Text = IIf(dAuth_Adj__NoLabor > 0, dAuth_Adj__NoLabor.ToString("c"), "")
            lvCalls.SelectedItems.Item(0).SubItems(26).Text = IIf(dAuth_Adj__Labor > 0, dAuth_Adj__Labor.ToString("c"), "")
            lvCalls.SelectedItems.Item(0).SubItems(12).Text = w.Labor & "/" & w.Labor_Paid
            lvCalls.SelectedItems.Item(0).SubItems(13).Text = w.Pay
            lvCalls.SelectedItems.Item(0).SubItems(11).Text = IIf(w.Parts_Paid = 0, w.Parts, w.Parts & "/" & w.Parts_Paid)
            lvCalls.SelectedItems.Item(0).SubItems(22).Text = Collect_PayPercent(w)
        End If
    End Sub

    ''' <summary>
    ''' Collects figures for the adjustment title held in Selected across the calls passed to
    ''' Refresh__Auth_Adjustments.
    ''' </summary>
    Public Class AAB_Detail
        ''' <summary>
        ''' When this equals an entry's title, Refresh__Auth_Adjustments updates NumOfAdjCalls,
        ''' Adj_Rate, Labor and LaborForPay.
        ''' </summary>
        Public Selected As String
        Public NumOfAdjCalls As Integer
        Public Adj_Rate As Double
        Public Fig1 As Double
        Public Labor As Double
        Public Fig2 As Double
        Public Result1 As Double
        Public LaborForPay As Double
        Public PayRate As String
        Public Result2 As Double
    End Class

    ''' <summary>
    ''' Sums the call's adjustments into two ByRef totals, one for entries with Affect_Gross set and
    ''' one for the rest, and feeds the AAB collector. The totals are added to rather than reset, so
    ''' callers zero them first or use them to sum across calls.
    ''' </summary>
    Private Sub Refresh__Auth_Adjustments(ByRef w As strucCallDetail, ByRef Auth_Adj__NoLabor As Double, ByRef Auth_Adj__Labor As Double, ByRef AAB As AAB_Detail)
        Dim sTemp As String = w.Auth_Adj
        Dim dThisAuth_Adj__NoLabor As Double = 0
        Dim dThisAuth_Adj__Labor As Double = 0
        Dim aa As IDSS.Auth_Adjustment

        While sTemp <> ""
            dThisAuth_Adj__Labor = 0
            dThisAuth_Adj__NoLabor = 0

            aa = New IDSS.Auth_Adjustment
            aa.Decompile(sTemp)

            ' Percentage entries use Percentage times the base from Get_Based_On, e.g. 0.1 of
            ' Labor 200 is 20, and a base outside the three cases contributes 0. Flat entries use
            ' CMv(Amount).
            If aa.Affect_Gross Then
                If aa.Amt_Percentage Then
                    Select Case aa.Get_Based_On
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor_Parts_CoG
                            dThisAuth_Adj__Labor = aa.Percentage * w.Labor_plus_Parts_mins_CoG
                        Case IDSS.Auth_Adjustment.Based_On__Types.Amount_Invoiced
                            dThisAuth_Adj__Labor = aa.Percentage * w.Payment
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor
                            dThisAuth_Adj__Labor = aa.Percentage * w.Labor
                    End Select
                Else
                    dThisAuth_Adj__Labor = CMv(aa.Amount)
                End If
            Else
                If aa.Amt_Percentage Then
                    Select Case aa.Get_Based_On
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor_Parts_CoG
                            dThisAuth_Adj__NoLabor = aa.Percentage * w.Labor_plus_Parts_mins_CoG
                        Case IDSS.Auth_Adjustment.Based_On__Types.Amount_Invoiced
                            dThisAuth_Adj__NoLabor = aa.Percentage * w.Payment
                        Case IDSS.Auth_Adjustment.Based_On__Types.Labor
                            dThisAuth_Adj__NoLabor = aa.Percentage * w.Labor
                    End Select
                Else
                    dThisAuth_Adj__NoLabor = CMv(aa.Amount)
                End If
            End If

            ' The call is counted once per matching entry, so a call holding the selected title
            ' twice adds its Labor twice. Adj_Rate keeps the Amount of the last match. LaborForPay
            ' adds Labor minus this entry's labor share, e.g. 200 - 20 = 180.
            If AAB.Selected = aa.Title Then
                AAB.NumOfAdjCalls += 1
                AAB.Adj_Rate = CM(aa.Amount)
                AAB.Labor += w.Labor
                AAB.LaborForPay += w.Labor - dThisAuth_Adj__Labor
            End If

            ' The per-entry values were reset at the top of the loop, so each entry adds only its
            ' own share.
            Auth_Adj__Labor += dThisAuth_Adj__Labor
            Auth_Adj__NoLabor += dThisAuth_Adj__NoLabor
        End While
    End Sub

    ''' <summary>
    ''' Sets w.Labor_Paid from Labor less the deductions of entries with Affect_Gross set; entries
    ''' without that flag do not reduce Labor_Paid.
    ''' </summary>
    Private Sub Refresh__Labor_Paid(ByRef w As strucCallDetail)
        Dim sTemp As String
        Dim dDeductions_From_Labor As Double = 0
        Dim dDedution As Double
        Dim aa As IDSS.Auth_Adjustment

        sTemp = w.Auth_Adj
        dDeductions_From_Labor = 0
        While sTemp <> ""
            aa = New IDSS.Auth_Adjustment
            aa.Decompile(sTemp)

            ' Percentage entries read Amount as a percent of the base, e.g. Amount 10 with Labor
            ' 200 deducts 10 * 0.01 * 200 = 20.
            If aa.Affect_Gross Then
                If aa.Amt_Percentage Then
                    If aa.Get_Based_On = IDSS.Auth_Adjustment.Based_On__Types.Amount_Invoiced Then
                        dDeductions_From_Labor += CMv(aa.Amount) * 0.01 * w.Payment
                    ElseIf aa.Get_Based_On = IDSS.Auth_Adjustment.Based_On__Types.Labor Then
                        dDeductions_From_Labor += CMv(aa.Amount) * 0.01 * w.Labor
                    ElseIf aa.Get_Based_On = IDSS.Auth_Adjustment.Based_On__Types.Labor_Parts_CoG Then
                        ' The base is Labor plus Parts minus Cost_of_Goods. A negative deduction
                        ' is floored at 0, so this entry can never add to labor.
                        dDedution = CMv(aa.Amount) * 0.01 * (w.Labor + (w.Parts - w.Cost_of_Goods))
                        If dDedution < 0 Then dDedution = 0

                        dDeductions_From_Labor += dDedution
                    Else 'if percentage and based on is nonsense then base on Payment
                        dDeductions_From_Labor += CMv(aa.Amount) * 0.01 * w.Payment
                    End If
                Else
                    ' Flat entries deduct CMv(Amount) directly.
                    dDeductions_From_Labor += CMv(aa.Amount)
                End If
            End If
        End While


        ' The remaining labor goes through Get_BasePay_Amount with the payroll labor setting of
        ' Personnel_OLD_LIST(Person_Used), so Person_Used must point at a valid entry. A negative
        ' result is stored as 0.
        w.Labor_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Labor, w.Labor - dDeductions_From_Labor)
        If w.Labor_Paid < 0 Then w.Labor_Paid = 0
    End Sub

    Private Sub gxAuthAdjustments_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAuthAdjustments.FormattingRow
    End Sub

    ''' <summary>
    ''' Delete and Update are enabled only while a grid row is selected, and the label shows that
    ''' row's title.
    ''' </summary>
    Private Sub gxAuthAdjustments_SelectionChanged(sender As Object, e As EventArgs) Handles gxAuthAdjustments.SelectionChanged
        If gxAuthAdjustments.SelectedItems.Count = 0 Then
            buttaa_Delete.Enabled = False
            buttaa_Update.Enabled = False
            lblAuthAdj.Text = "Select or Create"
        Else
            lblAuthAdj.Text = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text
            buttaa_Delete.Enabled = True
            buttaa_Update.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Edits the template matching the selected row in a dialog. The change is rejected if another
    ''' template already has the new title; otherwise the list is saved.
    ''' </summary>
    Private Sub buttaa_Update_Click(sender As Object, e As EventArgs) Handles buttaa_Update.Click
        Dim aa As IDSS.Auth_Adjustment
        Dim paa As IDSS.Auth_Adjustment
        Dim sForm As frm_Accounting__AuthAdj
        Dim i As Integer
        Dim j As Integer

        If gxAuthAdjustments.SelectedItems.Count <> 0 Then
            paa = New IDSS.Auth_Adjustment
            paa.Title = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text
            ' Amount is matched along with Title, using the cell text, so a template is found only
            ' when both texts equal its stored values.
            paa.Amount = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Amount").Text

            i = 0
            Do While i <= Auth_Adjustments.Count - 1
                aa = Auth_Adjustments(i)

                If aa.Title = paa.Title AndAlso aa.Amount = paa.Amount Then
                    sForm = New frm_Accounting__AuthAdj
                    sForm.Selected_Adj = aa
                    sForm.Show_Adj()

                    ' A cancelled dialog ends the search without saving.
                    If sForm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        sForm.Dispose()
                        Exit Do
                    End If

                    ' j starts at -1 and is raised before use, so it visits 0 through Count - 1
                    ' while skipping the entry being edited.
                    j = -1
                    Do While j <> Auth_Adjustments.Count - 1
                        j += 1

                        If i <> j Then
                            If Auth_Adjustments(j).Title = sForm.Selected_Adj.Title Then
                                MessageBox.Show("A Auth Adj with the title " & aa.Title & " already exist.  Update Cancelled", "Update")
                                sForm.Dispose()
                                Exit Sub
                            End If
                        End If
                    Loop

                    ' aa__Save recompiles the whole list from Auth_Adjustments.
                    sForm.Dispose()
                    'Save Changes
                    aa__Save()
                    Exit Do
                End If
                i += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Persists the template list. It compiles every entry into one string, clears the copy in
    ''' My.Settings, stores the string on the master location, sends it with that location's ID over
    ''' TCP_Con, saves settings and calls aa_Refresh. Every template-list change in this region
    ''' except New_Auth_Adjustment ends here.
    ''' </summary>
    Private Sub aa__Save()
        Dim sTemp As String = ""
        Dim aa As IDSS.Auth_Adjustment

        For Each aa In Auth_Adjustments
            sTemp &= aa.Compile
        Next
        My.Settings.Auth_Adjustments = ""

        Locs.Location(Master_Location).Auth_Adj = sTemp
        TCP_Con.Send_Data("120" & "40" & Locs.Location(Master_Location).ID_String & "BJFWm" & sTemp)
        My.Settings.Save()

        aa_Refresh()
    End Sub

    ''' <summary>
    ''' Adds a template built in the dialog, unless the dialog is cancelled or its title is already
    ''' used.
    ''' </summary>
    Private Sub buttaa_Insert_Click(sender As Object, e As EventArgs) Handles buttaa_Insert.Click
        Dim sForm As New frm_Accounting__AuthAdj
        Dim aa As IDSS.Auth_Adjustment

        If sForm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            sForm.Dispose()
            Exit Sub
        End If

        For Each aa In Auth_Adjustments
            If aa.Title = sForm.Selected_Adj.Title Then
                MessageBox.Show("A Auth Adj with the title " & aa.Title & " already exist.  Insert Cancelled", "Insert")
                sForm.Dispose()
                Exit Sub
            End If
        Next

        Auth_Adjustments.Add(sForm.Selected_Adj)
        sForm.Dispose()

        'Save Changes
        aa__Save()
    End Sub

    ''' <summary>
    ''' Removes only the first template with the selected title, then saves even when nothing
    ''' matched.
    ''' </summary>
    Private Sub buttaa_Delete_Click(sender As Object, e As EventArgs) Handles buttaa_Delete.Click
        Dim sTitle As String
        Dim i As Integer

        If gxAuthAdjustments.SelectedItems.Count <> 0 Then
            sTitle = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text

            i = 0
            Do While i <= Auth_Adjustments.Count - 1
                If Auth_Adjustments(i).Title = sTitle Then
                    Auth_Adjustments.RemoveAt(i)
                    Exit Do
                End If

                i += 1
            Loop

            'Save Changes
            aa__Save()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A change in either filter rebuilds the detail list.
    ''' </summary>
    Private Sub cmbFilter__Misc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter__Misc.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub cmbAAB__List_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAAB__List.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    ''' <summary>
    ''' Explains the mismatch flagged by Label7 with an example.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        MessageBox.Show("The collected amount does not match the quoted amount.  example; Job quoted for $59.95, tech collects $55.95 in cash.")
    End Sub

    ''' <summary>
    ''' Double-clicking a call fetches its invoice through the same handler as the menu, passing no
    ''' sender or event arguments.
    ''' </summary>
    Private Sub lvCalls_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseDoubleClick
        menu__Fetch_Invoice(Nothing, Nothing)
    End Sub

    Private Sub cbInclude_Digital_Invoices_CheckedChanged(sender As Object, e As EventArgs) Handles cbInclude_Digital_Invoices.CheckedChanged
    End Sub

    Private Sub cbInclude_Digital_Invoices_MouseUp(sender As Object, e As MouseEventArgs) Handles cbInclude_Digital_Invoices.MouseUp
        ' Stored as 2 when checked and 1 when not, then written by Save_Settings; the value is
        ' taken on mouse release.
        My_Settings.Include_Digital_Invoices = IIf(cbInclude_Digital_Invoices.Checked, 2, 1)

        Save_Settings()
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

#Region "Payment and Purchase Sort Selections"

    ''' <summary>
    ''' Ascending IComparer for strucCallDetail values by TechID. A Nothing argument is replaced by
    ''' a default strucCallDetail, so it is compared using default field values, and CType throws
    ''' for any other object type.
    ''' </summary>
    Public Class Sort_Techs
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iCompare As Integer
            Dim bOfStart As strucCallDetail : Dim eOfStart As strucCallDetail

            If CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).TechID > CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).TechID Then
                iCompare = 1
            ElseIf CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).TechID = CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).TechID Then
                iCompare = 0
            Else
                iCompare = -1
            End If
            Return iCompare
        End Function
    End Class

    ''' <summary>
    ''' Uses the same scheme as Sort_Techs, ordering by CustomerName.
    ''' </summary>
    Public Class Sort_CusNames
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iCompare As Integer
            Dim bOfStart As strucCallDetail : Dim eOfStart As strucCallDetail

            If CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).CustomerName > CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).CustomerName Then
                iCompare = 1
            ElseIf CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).CustomerName = CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).CustomerName Then
                iCompare = 0
            Else
                iCompare = -1
            End If
            Return iCompare
        End Function
    End Class

    ''' <summary>
    ''' Uses the same scheme, ordering by InvoiceNum.
    ''' </summary>
    Public Class Sort_Invoice
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iCompare As Integer
            Dim bOfStart As strucCallDetail : Dim eOfStart As strucCallDetail

            If CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).InvoiceNum > CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).InvoiceNum Then
                iCompare = 1
            ElseIf CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).InvoiceNum = CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).InvoiceNum Then
                iCompare = 0
            Else
                iCompare = -1
            End If
            Return iCompare
        End Function
    End Class

    ''' <summary>
    ''' Uses the same scheme, ordering by Date_PayPeriod, earliest first.
    ''' </summary>
    Public Class Sort_Date
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iCompare As Integer
            Dim bOfStart As strucCallDetail : Dim eOfStart As strucCallDetail

            If CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).Date_PayPeriod > CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).Date_PayPeriod Then
                iCompare = 1
            ElseIf CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).Date_PayPeriod = CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).Date_PayPeriod Then
                iCompare = 0
            Else
                iCompare = -1
            End If
            Return iCompare
        End Function
    End Class

    ''' <summary>
    ''' Uses the same scheme, ordering by Task.
    ''' </summary>
    Public Class Sort_Task
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iCompare As Integer
            Dim bOfStart As strucCallDetail : Dim eOfStart As strucCallDetail

            If CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).Task > CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).Task Then
                iCompare = 1
            ElseIf CType(IIf(x Is Nothing, bOfStart, x), strucCallDetail).Task = CType(IIf(y Is Nothing, eOfStart, y), strucCallDetail).Task Then
                iCompare = 0
            Else
                iCompare = -1
            End If
            Return iCompare
        End Function
    End Class

    Partial Public Class Sort_Payment
        Implements IComparer
    End Class
#End Region
End Class
