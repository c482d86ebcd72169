' Edits the pay figures of individual calls shown in the lvCalls list and keeps each row in step
' with its Working_Detail record. Each handler finds the record for the selected row by matching
' the Index stored in subitem 17, changes fields such as surcharge, account, payments or
' adjustment, and sets Changed. It then recomputes pay through Calculate_Pay or Get_Gross and
' writes the results back to fixed subitem columns before refreshing totals and the change list.
' Calculate_Pay fills BasePay only when it is zero, so callers zero it first to force a new value.
' ChangeCall and ChangeCall_Save share Working_To_Change, so the dialog opened by the first must
' come before the second.
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a new surcharge on the selected call and recomputes its base pay and gross pay from
    ''' it.
    ''' </summary>
    Private Sub Change_Surcharge(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ii As Integer, i As Integer, dAmount As Double, sPaidWith As String
        ' Records are searched from position 1, so slot 0 is never matched; if no Exit For
        ' happens, ii ends one past the upper bound, which the next test treats as not found.
        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Exit For
            End If
        Next

        If ii > Working_Detail.GetUpperBound(0) Then
            Exit Sub
        End If

        ' Val turns a cancelled box or non-numeric text into 0, so cancelling clears the
        ' surcharge; the current surcharge is offered as the default.
        dAmount = Val(InputBox("Enter surcharge amount.", "Change Surcharge", Working_Detail(ii).Pay_Surcharge))

        Me.lvCalls.SelectedItems(0).SubItems(21).Text = dAmount

        Working_Detail(ii).Pay_Surcharge = dAmount
        Working_Detail(ii).Changed = True

        ' Zeroing BasePay makes Calculate_Pay compute it again, so that the new surcharge is taken
        ' into account for non-flat tasks.
        Working_Detail(ii).BasePay = 0

        Calculate_Pay(ii)

        Me.lvCalls.SelectedItems(0).SubItems(7).Text = Working_Detail(ii).BasePay

        Me.lvCalls.SelectedItems(0).SubItems(13).Text = Working_Detail(ii).Pay

        ' Builds the paid-with text; the account part leaves out the surcharge, so account 110,
        ' surcharge 10 and cash 20 give "100.00 ac  20.00 ca".
        sPaidWith = ""
        With Working_Detail(ii)
            If .Payment_Account > 0 Then
                sPaidWith = Format(.Payment_Account - .Pay_Surcharge, "####0.00") & " ac"
            End If
            If .Payment_Cash > 0 Then
                sPaidWith = sPaidWith & "  " & Format(.Payment_Cash, "####0.00") & " ca"
                ' Trimming after each append drops the leading spaces when earlier payment kinds
                ' were zero.
                sPaidWith = sPaidWith.Trim
            End If
            If .Payment_CC > 0 Then
                sPaidWith = sPaidWith & "  " & Format(.Payment_CC, "####0.00") & " cc"
                sPaidWith = sPaidWith.Trim
            End If
            If .Payment_Check > 0 Then
                sPaidWith = sPaidWith & "  " & Format(.Payment_Check, "####0.00") & " ck"
                sPaidWith = sPaidWith.Trim
            End If
        End With
        Me.lvCalls.SelectedItems(0).SubItems(4).Text = sPaidWith


        Refresh_Totals()
        Refresh_Changes()
    End Sub
    ''' <summary>
    ''' Adds a named pay adjustment to the location of the selected call and sends the updated list
    ''' out through TCP_Con.
    ''' </summary>
    Private Sub New_Pay_Adjustment(sender As Object, e As EventArgs)
        Dim ii As Integer

        If Me.lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Exit For
            End If
        Next

        ' When no record matches the selected row, the first record's location is used.
        If ii > Working_Detail.GetUpperBound(0) Then
            ii = 1
        End If

        Dim iL As Integer
        ' The location is found by name; if none matches, nothing is added.
        For iL = 1 To Locs.Location.GetUpperBound(0)
            If Working_Detail(ii).Location = Locs.Location(iL).Loc_Name Then Exit For
        Next

        If iL > Locs.Location.GetUpperBound(0) Then
            Exit Sub
        End If

        Dim sName As String

        ' A blank or cancelled name ends the method before the list is touched.
        sName = InputBox("Enter name of adjustment", "New Adjustment").Trim

        If sName = "" Then Exit Sub

        ' Each adjustment name is stored followed by the marker "iA8,", which
        ' Remove_Pay_Adjustment relies on to find whole entries.
        Locs.Location(iL).Pay_Adjustments &= sName & "iA8,"

        ' The message carries the fixed prefix, the location name, a "<" separator and the whole
        ' adjustment list.
        TCP_Con.Send_Data("10103" & Locs.Location(iL).Loc_Name & "<" & Locs.Location(iL).Pay_Adjustments)

        MessageBox.Show("Adjustment Added", "New Adjustment", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Sets or clears the adjustment on the selected call, taking its type from the text of the
    ''' menu item that raised the event.
    ''' </summary>
    Private Sub Apply_Pay_Adjustment(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim ii As Integer, dAmount As Double


        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Exit For
            End If
        Next

        If ii > Working_Detail.GetUpperBound(0) Then
            Exit Sub
        End If

        ' Only the menu texts "Clear" and "Clear Selected" clear the adjustment; any other text is
        ' taken as an adjustment type.
        If CType(sender, MenuItem).Text = "Clear" Or CType(sender, MenuItem).Text = "Clear Selected" Then
            Me.lvCalls.SelectedItems(0).SubItems(19).Text = ""
            Working_Detail(ii).Pay_Adj_Amount = 0
            Working_Detail(ii).Pay_Adj_Type = ""
        Else
            ' The current adjustment amount is the default; cancelling or non-numeric input stores
            ' 0 under the chosen type.
            dAmount = Val(InputBox("Enter amount for " & CType(sender, MenuItem).Text & "?", "Change Adjustment", Working_Detail(ii).Pay_Adj_Amount))

            With Working_Detail(ii)
                .Pay_Adj_Amount = dAmount
                .Pay_Adj_Type = CType(sender, MenuItem).Text
            End With
            ' Subitem 19 shows the type and the amount in the current culture's currency format.
            Me.lvCalls.SelectedItems(0).SubItems(19).Text = Working_Detail(ii).Pay_Adj_Type & ": " & String.Format("{0:c}", Working_Detail(ii).Pay_Adj_Amount)
        End If

        'reinitialize pay
        Working_Detail(ii).Pay = Get_Gross(ii)
        ' Only gross pay is rebuilt here; BasePay is kept, since Get_Gross is called without
        ' zeroing it.
        Me.lvCalls.SelectedItems(0).SubItems(13).Text = Working_Detail(ii).Pay

        Refresh_Pay_Adjustment_Totals()

        Working_Detail(ii).Changed = True


        Refresh_Totals()
        Refresh_Changes()
    End Sub
    ''' <summary>
    ''' Opens the selected call, as a digital invoice when that box is checked and as a call record
    ''' otherwise.
    ''' </summary>
    Private Sub Show_Call()
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        ' The invoice is fetched by the record's Call_Tracking_ID; if no record matches the row's
        ' index, nothing is opened.
        If cbInclude_Digital_Invoices.Checked Then
            Dim liDex As Long = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text)
            For ii As Integer = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(ii).Index = liDex Then
                    Fetch_Invoice(Working_Detail(ii).Call_Tracking_ID, liDex)
                    Exit Sub
                End If
            Next
        Else
            Fetch_Call(CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text), "")
        End If
    End Sub
    Private Sub Refresh_Pay_Adjustment_Totals()

    End Sub
    ''' <summary>
    ''' Removes the adjustment named by the menu item from the selected call's location and sends
    ''' the updated list out through TCP_Con. For example, with the list "BAiA8,AiA8," and "A"
    ''' removed, the prefixed text "iA8,BAiA8,AiA8," becomes "iA8,BAiA8,", and Substring(4) strips
    ''' the added marker to leave "BAiA8,".
    ''' </summary>
    Private Sub Remove_Pay_Adjustment(sender As Object, e As EventArgs)
        Dim ii As Integer, iL As Integer

        Dim sAdj As String = CType(sender, MenuItem).Text & "iA8,"
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Exit For
            End If
        Next

        If ii > Working_Detail.GetUpperBound(0) Then
            ii = 1
        End If
        ' The location is found by name and the method ends without change when none matches; the
        ' "iA8," added in front ensures at least four characters for Substring(4).
        For iL = 1 To Locs.Location.GetUpperBound(0)
            If Working_Detail(ii).Location = Locs.Location(iL).Loc_Name Then Exit For
        Next

        If iL > Locs.Location.GetUpperBound(0) Then
            Exit Sub
        End If
        ' Replace drops the name with its "iA8," ending only where it is a whole entry, not where it ends another name.
        Locs.Location(iL).Pay_Adjustments = ("iA8," & Locs.Location(iL).Pay_Adjustments).Replace("iA8," & sAdj, "iA8,").Substring(4)

        TCP_Con.Send_Data("10103" & Locs.Location(iL).Loc_Name & "<" & Locs.Location(iL).Pay_Adjustments)

        MessageBox.Show("Adjustment Removed", "Remove Adjustment", MessageBoxButtons.OK)
    End Sub
    ''' <summary>
    ''' Recomputes pay for every selected row with Include_LS set, so Labor_Paid and Parts_Paid of
    ''' locksmith tasks are also worked out again.
    ''' </summary>
    Private Sub ReCal_Pay_LS_Selected(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' x runs from 1 to the count, so x - 1 indexes the zero-based SelectedItems collection.
        For x As Integer = 1 To lvCalls.SelectedItems.Count
            For ii As Integer = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(x - 1).SubItems(17).Text) Then
                    Working_Detail(ii).Changed = True
                    Working_Detail(ii).BasePay = 0
                    Calculate_Pay(ii, True)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(x - 1), ii)

                    Exit For
                End If
            Next
        Next

        ' The whole list is rebuilt once after the loop instead of the totals being refreshed for
        ' each row.
        Refresh_DetailList()
        Refresh_Changes()
    End Sub

    ''' <summary>
    ''' Recomputes pay for every selected row without resetting locksmith labor and parts pay.
    ''' </summary>
    Private Sub ReCal_Pay_Selected(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        For x As Integer = 1 To lvCalls.SelectedItems.Count
            For ii As Integer = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(x - 1).SubItems(17).Text) Then
                    Working_Detail(ii).Changed = True
                    Working_Detail(ii).BasePay = 0
                    Calculate_Pay(ii)
                    ' Totals are refreshed after each recomputed row, not once at the end.
                    Refresh_Totals()
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(x - 1), ii)


                    Exit For
                End If
            Next
        Next

        Refresh_Changes()
    End Sub

    ''' <summary>
    ''' Moves the selected call to the account named by the menu item and recomputes its pay under
    ''' that account.
    ''' </summary>
    Private Sub ChangeAccount(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ii As Integer

        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(ii)
                    .Account = CType(sender, MenuItem).Text
                    .Changed = True
                    Me.lvCalls.SelectedItems(0).SubItems(5).Text = .Account

                    'reset the basepay, capture the new basepay
                    .BasePay = 0

                    ' Calculate_Pay uses the new account to clear out-of-area and holiday amounts,
                    ' and to find an authorised adjustment if none is set.
                    Calculate_Pay(ii)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), ii)
                End With
                Refresh_Changes()
                Refresh_Totals()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the change dialog for the selected call after noting its position in Working_To_Change
    ''' for ChangeCall_Save.
    ''' </summary>
    Private Sub ChangeCall(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ii As Integer

        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Working_To_Change = ii
                Dim v As New frm_Accounting_change(Working_Detail(ii), False, "")


                ' For accounts reported by Account__Is_National, the account can't be changed in
                ' the dialog.
                If Account__Is_National(Working_Detail(ii).Account) Then
                    v.cmbAccount.Enabled = False
                Else
                    v.cmbAccount.Enabled = True
                End If
                v.ShowDialog()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stores an edited call record at Working_To_Change, which ChangeCall must have set
    ''' beforehand.
    ''' </summary>
    Public Sub ChangeCall_Save(ByVal cd As Object)
        Dim dbasepay As Double
        ' Base pay is kept before the record is replaced, so that an edited base pay can be told
        ' apart from an unchanged one.
        dbasepay = Working_Detail(Working_To_Change).BasePay
        Working_Detail(Working_To_Change) = cd
        Working_Detail(Working_To_Change).Changed = True

        ' Only when base pay is unchanged is it recomputed; a base pay changed in the dialog is
        ' kept as entered. The refresh uses the first selected row, so a row must still be
        ' selected.
        If dbasepay = Working_Detail(Working_To_Change).BasePay Then
            With Working_Detail(Working_To_Change)
                .BasePay = 0
                Calculate_Pay(Working_To_Change)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Working_To_Change)
            End With

        End If

        Refresh_DetailList()
        Refresh_Changes()
    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the selected call, passing its amounts, the record position and
    ''' the position of its location.
    ''' </summary>
    Private Sub ChangePayment(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ii As Integer

        For ii = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(Me.lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(ii)
                    Dim iL As Integer
                    For iL = 1 To Locs.Location.GetUpperBound(0)
                        If Working_Detail(ii).Location = Locs.Location(iL).Loc_Name Then
                            ' The dialog is shown only when the call's location is found by name;
                            ' otherwise nothing is opened.
                            Dim f As New frm_Accounting_payment(.Payment_Cash, .Payment_Check, .Payment_CC, .Payment_Account, .Labor, .Parts, .Tax, Person_Used, ii, iL, .TaxUsed, Auth_Adjustments, .Auth_Adj, Me)
                            f.ShowDialog()
                            Exit Sub
                        End If
                    Next
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Applies a full set of payment, labor, parts, tax and holiday values to record iWhich and
    ''' works out its pay again.
    ''' </summary>
    Public Sub ChangePayment_frommenu(iWhich As Integer, dCash As Double, dCheck As Double, dCC As Double, dAccount As Double, dLabor As Double, dParts As Double, dTax As Double, dHoliday As Double, bTaxUsed As Byte, dCost_of_Goods As Double, Auth_Adj As String)
        With Working_Detail(iWhich)
            .Changed = True
            .Auth_Adj = Auth_Adj
            .Payment_Account = dAccount
            .Payment_Cash = dCash
            .Payment_Check = dCheck
            .Payment_CC = dCC
            .Cost_of_Goods = dCost_of_Goods
            .Labor = dLabor
            Refresh__Labor_Paid(Working_Detail(iWhich))
            .Parts = dParts
            ' Parts pay is based on parts minus cost of goods, so parts 80 with cost 30 pay on 50.
            .Parts_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Parts, .Parts - .Cost_of_Goods)

            .Tax = dTax
            .TaxUsed = bTaxUsed

            .HolHaz = dHoliday
            .HolHaz_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.HolHaz, .HolHaz)

            ' Unlike Calculate_Pay, base pay is always set here, whatever its current value.
            If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                .BasePay = Val(Personnel_OLD_LIST(Person_Used).Payroll.GOA)
            Else
                If Get_IsFlat(Person_Used, .Task, .TC, .Account <> "") Then
                    .BasePay = Get_BasePay(.Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                Else
                    ' For non-flat tasks the base is the payment total less out-of-area, holiday
                    ' and surcharge, so 120 paid with 10, 5 and 5 gives 100.
                    .BasePay = Get_BasePay(.Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check - .OOA - .HolHaz - .Pay_Surcharge)
                End If
            End If
            .Pay = Get_Gross(iWhich)

            ' With no selected row the whole list is rebuilt; otherwise only the selected row and
            ' the totals are updated.
            If lvCalls.SelectedItems.Count = 0 Then
                Refresh_DetailList()
            Else
                ' Amounts here are shown unformatted, and the account part includes the surcharge.
                Dim sPaidWith As String = ""

                If .Payment_Account > 0 Then
                    sPaidWith = .Payment_Account & " ac"
                End If
                If .Payment_Cash > 0 Then
                    sPaidWith = sPaidWith & "  " & .Payment_Cash & " ca"
                    sPaidWith = sPaidWith.Trim
                End If
                If .Payment_CC > 0 Then
                    sPaidWith = sPaidWith & "  " & .Payment_CC & " cc"
                    sPaidWith = sPaidWith.Trim
                End If
                If .Payment_Check > 0 Then
                    sPaidWith = sPaidWith & "  " & .Payment_Check & " ck"
                    sPaidWith = sPaidWith.Trim
                End If

                Me.lvCalls.SelectedItems(0).SubItems(4).Text = sPaidWith

                'get new totals and update the selected list item

                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), iWhich)
                Refresh_Totals()

            End If
        End With

        Refresh_Changes()
    End Sub
    ''' <summary>
    ''' Copies the computed pay fields of record iWhich into their columns of one list row: 7 base,
    ''' 9 holiday, 10 tax, 11 parts, 12 labor, 13 pay, 22 pay percent.
    ''' </summary>
    Private Sub lvCalls_ChangeSubItem(ByRef subitem As ListViewItem, iWhich As Integer)
        With Working_Detail(iWhich)

            subitem.SubItems(7).Text = .BasePay
            subitem.SubItems(9).Text = .HolHaz & "/" & .HolHaz_Paid
            subitem.SubItems(10).Text = .Tax
            ' The paid amount is shown after a slash only when it is non-zero, so parts 80 paid 50
            ' reads "80/50" and unpaid parts read "80".
            subitem.SubItems(11).Text = IIf(.Parts_Paid = 0, .Parts, .Parts & "/" & .Parts_Paid)
            subitem.SubItems(12).Text = IIf(.Labor_Paid = 0, .Labor, .Labor & "/" & .Labor_Paid)
            subitem.SubItems(13).Text = .Pay
            subitem.SubItems(22).Text = Collect_PayPercent(iWhich)
        End With
    End Sub
    ''' <summary>
    ''' Gives pay as a percentage of labor, or of total payments when there is no labor; pay 45 on
    ''' labor 150 gives "30.0%", and with neither labor nor payments the result is "-".
    ''' </summary>
    Private Function Collect_PayPercent(iWhich As Integer) As String
        With Working_Detail(iWhich)
            If .Labor > 0 Then
                Return Format(.Pay / .Labor * 100, "0.0") & "%"
            Else
                If .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0 Then
                    Return Format(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100, "0.0") & "%"
                Else
                    Return "-"
                End If
            End If
        End With
    End Function
    ''' <summary>
    ''' Same percentage as the positional overload, worked out from a record passed directly.
    ''' </summary>
    Private Function Collect_PayPercent(ByRef w As strucCallDetail) As String
        With w
            If .Labor > 0 Then
                Return Format(.Pay / .Labor * 100, "0.0") & "%"
            Else
                If .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0 Then
                    Return Format(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100, "0.0") & "%"
                Else
                    Return "-"
                End If
            End If
        End With
    End Function
    ''' <summary>
    ''' Recomputes pay for every record whose Process_Flag matches the current view, resetting the
    ''' paid extras and base pay so they are filled again.
    ''' </summary>
    Private Sub ReCal_Pay()
        For ii As Integer = 1 To Working_Detail.GetUpperBound(0)

            If Working_Detail(ii).Process_Flag = Current_View Then

                With Working_Detail(ii)
                    .OOA_Paid = 0
                    .HolHaz_Paid = 0
                    .BasePay = 0

                    .Changed = True


                    Calculate_Pay(ii)
                End With

            End If
        Next

        Refresh_DetailList()
        Refresh_Changes()
    End Sub
    ''' <summary>
    ''' Works out base, extra and gross pay for one record from its task, status, account and
    ''' payments. BasePay is recomputed only when zero, so callers that want a new value clear it
    ''' first.
    ''' </summary>
    Private Sub Calculate_Pay(iWhich As Integer, Optional Include_LS As Boolean = False)
        ' In location mode no pay is computed and the record stays as it is.
        If Location__Mode Then Exit Sub
        Dim i As Integer, j As Integer
        With Working_Detail(iWhich)
            ' An empty authorised adjustment is filled from the account with the same location and
            ' name, unless that account has none.
            If .Auth_Adj = "" AndAlso .Account <> "" Then
                For j = 0 To Acc.GetUpperBound
                    If Acc.Accounts(j).Location = .Location AndAlso Acc.Accounts(j).Account_Name = .Account Then
                        If Acc.Accounts(j).Auth_Adj = "" Then Exit For
                        .Auth_Adj = Acc.Accounts(j).Auth_Adj
                        Exit For
                    End If
                Next
            End If
            ' The task text "LP" is renamed "Pick" before the pick rules below test for "Pick".
            If .Task.IndexOf("LP") > -1 Then
                .Task = .Task.Replace("LP", "Pick")
            End If
            .HolHaz_Paid = 0

            If .Account <> "" Then
                ' A gone-on-arrival account call with no payment is charged the account's
                ' Charge_GOA, found through the call's location.
                If .Status = Pulsar_Call_Screen.Call_Status.GOA AndAlso .Payment = 0 Then
                    Dim ofirmLocation As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(.Location)
                    If IsNothing(ofirmLocation) = False Then
                        Dim oaccount As IDSS.Accountsx.Account__Detail = IDSS.Accounts.Get_Account(ofirmLocation.Loc_ID, .Account)
                        If IsNothing(oaccount) = False Then
                            .Payment_Account = oaccount.Charge_GOA
                        End If
                    End If
                End If
                ' Account calls keep out-of-area amounts only when cbRCOOA is checked, and never
                ' keep holiday amounts.
                If cbRCOOA.Checked = False Then
                    .OOA = 0
                    .OOA_Paid = 0
                End If
                .HolHaz = 0
                .HolHaz_Paid = 0
            End If
            ' With cbPickToLS checked a locksmith pick keeps its task but gets its base pay reset;
            ' otherwise it becomes "LS" when it has both labor and parts, or else a plain "Pick"
            ' with labor and parts cleared.
            If .Task.IndexOf("Pick") > -1 And Task_Is_Locksmith(.Task) Then
                If cbPickToLS.Checked Then
                    .BasePay = 0
                ElseIf .Labor > 0 And .Parts > 0 Then
                    .Task = "LS"
                    .BasePay = 0
                Else
                    .Task = "Pick"
                    .Labor = 0
                    .Parts = 0
                End If

            End If
            ' A pick with labor but no parts loses the labor; with both it becomes an "LS" task.
            If .Task.IndexOf("Pick") > -1 And cbPickToLS.Checked = False Then
                If .Labor > 0 And .Parts = 0 Then
                    .Labor = 0
                End If
                If .Labor > 0 And .Parts > 0 Then
                    .Task = "LS"
                End If
            End If
            ' Calls that are neither completed nor gone on arrival are zeroed, including Pay, and
            ' leave before gross pay is computed.
            If .Status <> Pulsar_Call_Screen.Call_Status.GOA And .Status <> Pulsar_Call_Screen.Call_Status.Completed Then
                .OOA = 0
                .OOA_Paid = 0
                .HolHaz = 0
                .HolHaz_Paid = 0
                .BasePay = 0
                .Parts = 0
                .Labor = 0
                .Tax = 0
                .TaxUsed = 0
                .Pay = 0
                Exit Sub
            End If
            ' With this setting, gone-on-arrival calls pay labor at the GOA rate of Payment, and
            ' completed calls get no further pay steps.
            If My.Settings.Acc__Parts_Labor_Tax Then
                .Labor_Paid = 0
                .Parts_Paid = 0
                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    .OOA = 0
                    .OOA_Paid = 0
                    .HolHaz = 0
                    .HolHaz_Paid = 0
                    .Labor = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.GOA, .Payment)
                ElseIf .Status = Pulsar_Call_Screen.Call_Status.Completed Then

                End If
            ElseIf Not Task_Is_Locksmith(.Task) Then    'not locksmith
                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    .OOA = 0
                    .OOA_Paid = 0
                    .HolHaz = 0
                    .HolHaz_Paid = 0
                    ' Gone-on-arrival calls get the GOA rate applied to the total of all four
                    ' payment kinds.
                    If .BasePay = 0 Then
                        .BasePay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.GOA, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                    End If
                ElseIf .Status = Pulsar_Call_Screen.Call_Status.Completed Then
                    If Get_IsFlat(Person_Used, .Task, .TC, .Account <> "") Then
                        If .BasePay = 0 Then
                            .BasePay = Get_BasePay(.Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                        End If
                    Else
                        If .BasePay = 0 Then
                            ' For non-flat tasks the base is the payment total less out-of-area,
                            ' holiday and surcharge.
                            .BasePay = Get_BasePay(.Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check - .OOA - .HolHaz - .Pay_Surcharge)
                        End If
                    End If

                    .OOA_Paid = 0

                    ' Out-of-area and holiday pay are worked out from their own payroll rates,
                    ' only when the amounts are non-zero.
                    If .OOA <> 0 Then .OOA_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.OOA, .OOA)

                    .HolHaz_Paid = 0
                    If .HolHaz <> 0 Then .HolHaz_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.HolHaz, .HolHaz)
                End If
            Else    'locksmith
                .OOA = 0
                .OOA_Paid = 0

                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    .HolHaz = 0
                    .HolHaz_Paid = 0
                    If .BasePay = 0 Then
                        .BasePay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.GOA, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                    End If
                End If
                ' Include_LS clears the paid labor and parts so the two tests below compute them
                ' again; otherwise existing non-zero values are kept.
                If Include_LS Then
                    .Labor_Paid = 0
                    .Parts_Paid = 0
                End If
                If .Labor > 0 And .Labor_Paid = 0 Then
                    Refresh__Labor_Paid(Working_Detail(iWhich))
                End If
                ' Parts pay uses parts minus cost of goods, so parts 80 with cost 30 pay on 50.
                If .Parts > 0 And .Parts_Paid = 0 Then .Parts_Paid = Get_BasePay_Amount( _
                Personnel_OLD_LIST(Person_Used).Payroll.Parts, _
                .Parts - .Cost_of_Goods)
            End If
            ' Gross pay is rebuilt from the fields just set for the record.
            .Pay = Get_Gross(iWhich)


        End With
    End Sub

End Class
