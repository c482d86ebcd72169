' Menu handlers on the accounting form edit the pay, payment, account, tax area and OOA values of
' calls selected in lvCalls, recompute pay through the Payroll routines, rewrite the affected list
' cells and send the changed call out. Each handler finds its call by the GUID kept in sub-item 30
' of a selected row, either through get_Job or by scanning Working_Jobs. Before a pay
' recalculation, BasePay is set to zero, and afterwards lvCalls_ChangeSubItem refreshes the pay
' columns. The Change_Call, Change_CallB, Change_Range and Change_Range2 routines send a call only
' when its compiled text differs from Source, and they share the Updating counter and the
' lblIncoming label.
Imports WelroTra.PRIRELOR.Accounting

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form


    Private Sub Remove_Pay_Adjustment(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The entry to strip is the menu caption followed by the separator. For example, with
        ' "AiA8,BiA8," and caption "B", the prefixed string "iA8,AiA8,BiA8," becomes "iA8,AiA8,"
        ' and Substring(4) leaves "AiA8,".
        Dim arC As String = CType(sender, System.Windows.Forms.MenuItem).Text & "iA8,"
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim CD As IDSS.Accounting.ACall__Detail = get_Job(sGuid(lvCalls.SelectedItems(0).SubItems(30).Text))
        If IsNothing(CD) = True Then Exit Sub

        Dim Loca As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(CD.Location)
        ' With no location, the jump to x ends the sub without sending anything or showing a
        ' message.
        If IsNothing(Loca) = True Then GoTo x
        ' Removes every whole occurrence of this entry from the location's adjustment string (not
        ' where it ends another name), then sends the location name and the new string.
        Loca.Pay_Adjustments = ("iA8," & Loca.Pay_Adjustments).Replace("iA8," & arC, "iA8,").Substring(4)
        ' The message is code 10103, then the location name, a "<" marker and the updated
        ' adjustment string.
        TCP_Con.Send_Data("10103" & Loca.Loc_Name & "<" & Loca.Pay_Adjustments)
        MessageBox.Show("Adjustment Removed", "Remove Adjustment", MessageBoxButtons.OK)
        Return
x:
    End Sub

    Private Sub ReCal_Pay_LS_Selected(ByVal sender As Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim C As IDSS.Accounting.ACall__Detail
        Dim i As Integer
        ' For each selected row, the inner loop finds the matching call, and Exit For stops at the
        ' first match. Calculate_Pay gets True as its second argument here and False in the other
        ' recalculations.
        For i = 1 To lvCalls.SelectedItems.Count
            For Each C In Working_Jobs
                If C.Call_UID = sGuid(lvCalls.SelectedItems(i - 1).SubItems(30).Text) Then
                    ' BasePay is cleared before every Calculate_Pay call in this form.
                    C.BasePay = 0.0
                    IDSS.Accounting.Payroll.Calculate_Pay(C, True,
DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(i - 1), C)
                    Change_Range(C)
                    Exit For
                End If
            Next
        Next
    End Sub
    Private Sub ReCal_Pay_Selected(ByVal sender As Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim C As IDSS.Accounting.ACall__Detail
        Dim i As Integer
        For i = 1 To lvCalls.SelectedItems.Count
            For Each C In Working_Jobs
                If C.Call_UID = sGuid(lvCalls.SelectedItems(i - 1).SubItems(30).Text) Then
                    ' If any selected call is LS, the whole selection goes to
                    ' ReCal_Pay_LS_Selected, which starts again from the first row. Rows already
                    ' handled here are then recalculated a second time.
                    If C.Is_LS = True Then
                        ReCal_Pay_LS_Selected(sender, e)
                        Exit Sub
                    End If
                    C.BasePay = 0.0
                    IDSS.Accounting.Payroll.Calculate_Pay(C, False, DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)
                    ' Refresh_Totals runs once for each matched row, before that row's cells are
                    ' rewritten.
                    Refresh_Totals()
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(i - 1), C)
                    Change_Range(C)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only the first selected row is used. The new account is the menu caption, it is shown in
    ''' column 5, and pay is then recalculated and sent.
    ''' </summary>
    Private Sub ChangeAccount(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        For Each C In Working_Jobs
            If C.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                With C
                    .Account = CType(sender, System.Windows.Forms.MenuItem).Text
                    lvCalls.SelectedItems(0).SubItems(5).Text = .Account

                    .BasePay = 0.0
                    IDSS.Accounting.Payroll.Calculate_Pay(C, False,
         DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), C)
                    Change_Call(C)
                End With
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeCall(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer
        For Each C In Working_Jobs
            If C.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                ' i counts positions in Working_Jobs, so Working_To_Change holds the list index of
                ' the matched call.
                Working_To_Change = i
                Dim f As New frm_Accounting_change7(Me, C, False, "")
                ' The account box in the edit dialog is locked for national accounts.
                If Account__Is_National(C.Account) = True Then
                    f.cmbAccount.Enabled = False
                Else
                    f.cmbAccount.Enabled = True
                End If
                f.ShowDialog()
                Exit Sub
            End If
            i += 1
        Next
    End Sub


    ''' <summary>
    ''' When the edited base pay still equals the value shown in column 7, it is taken as unchanged
    ''' and recalculated; any other value is kept. For example, if the row shows 45, a base pay of
    ''' 45 is recalculated and 60 is kept. In both cases the call is sent with refresh set.
    ''' </summary>
    Public Sub ChangeCall_Save(ByRef cd As IDSS.Accounting.ACall__Detail)

        If CDbl(cd.BasePay) = CDbl(lvCalls.SelectedItems(0).SubItems(7).Text) Then
            cd.BasePay = 0.0
            Calculate_Tech_Pay(cd)
            lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), cd)
        End If

        Change_Call(cd, True)

    End Sub
    Private Sub Calculate_Tech_Pay(ByRef w As IDSS.Accounting.ACall__Detail)
        Call IDSS.Accounting.Payroll.Calculate_Pay(w, False,
         DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)

    End Sub

    Private Sub menu__Change_Tax_Area(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim CD As IDSS.Accounting.ACall__Detail = get_Job(sGuid(lvCalls.SelectedItems(0).SubItems(30).Text))
        If IsNothing(CD) = True Then Exit Sub
        ' Tax_Area is stored as caption, "|", then the tag value in "##0.###" format, so a tag of
        ' 8.5 under "County" gives "County|8.5".
        CD.Tax_Area = sender.Text & "|" & IDSS.Currency.Cleand(sender.Tag).ToString("##0.###")
        lvCalls.SelectedItems(0).SubItems(20).Text = CD.Tax_Area__to_String()
        Change_Call(CD)
    End Sub

    Private Sub menu__ChangePayment(ByVal sender As Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        For Each C In Working_Jobs
            If C.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                Dim L As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(C.Loc_ID)
                If IsNothing(L) = True Then Exit Sub
                Dim Per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(C.TechID)

                Dim Sub_Area As IDSS.Sub_Areas.Area__Detail
                Dim TA As IDSS.Accounting.Taxes.Tax_Detail
                ' A taxed call with no tax area gets one from its sub-area's tax area at the
                ' location before the dialog opens.
                If C.Tax > 0.0 AndAlso String.IsNullOrEmpty(C.Tax_Area) = True Then
                    Sub_Area = IDSS.Sub_Areas.Sub_Area_Mgr.Get_SubArea(C.Loc_ID, C.Sub_Area)
                    If IsNothing(Sub_Area) = False Then
                        TA = L.Tax_Areas__Get(Sub_Area.Tax_Area)
                        If IsNothing(TA) = False Then
                            C.Tax_Area = TA.Compile
                        End If
                    End If
                End If

                ' SelectedIs passes the chosen menu caption to the dialog as a number. Captions
                ' not listed leave it at 0.
                Dim SelectedIs As Integer = 0

                Select Case CType(sender, System.Windows.Forms.MenuItem).Text
                    Case "Change OOA"
                        SelectedIs = 1
                    Case "Change PayType"
                        SelectedIs = 2
                    Case "Change Base Pay"
                        SelectedIs = 3
                    Case "Change Name"
                        SelectedIs = 4
                    Case "Change Tax"
                        SelectedIs = 5
                    Case "Change Parts"
                        SelectedIs = 6
                    Case "Change Labor"
                        SelectedIs = 7
                    Case "Change Surcharge"
                        SelectedIs = 8
                    Case "Change Cost of Goods"
                        SelectedIs = 9
                    Case "Change Date"
                        SelectedIs = 10
                    Case "Change Invoice"
                        SelectedIs = 11
                End Select

                Dim F As New frm_Accounting_payment_7(C, C.Call_UID, L,
TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked,
DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, SelectedIs)
                ' The dialog's New_Call event is passed on to Send_NewCall_v3.
                AddHandler F.New_Call, AddressOf Send_NewCall_v3

                ' Only OK sends the dialog's Selected_Call, through Change_CallB with refresh set.
                If F.ShowDialog = DialogResult.OK Then
                    Change_CallB(F.Selected_Call, True)
                End If
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' When Compile_v2 equals Source, nothing is sent. Otherwise code 5102 goes out with the new
    ''' and old text, a 1/0 refresh flag and the call UID, and Updating rises by one for each send.
    ''' </summary>
    Private Sub Change_Call(ByVal w As IDSS.Accounting.ACall__Detail, Optional ByVal refresh_List As Boolean = False)
        If w.Compile_v2 <> w.Source Then
            lblIncoming.Text = "Updating Call"
            Updating += 1
            IDSS.WCF_Engine.Send_Data__Phaseout(5102, w.Loc_ID, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, w.Source}, {IIf(refresh_List = True, 1, 0)}, {w.Call_UID})
        End If
    End Sub
    ''' <summary>
    ''' This does the same as Change_Call but sends code 5103.
    ''' </summary>
    Private Sub Change_CallB(ByVal w As IDSS.Accounting.ACall__Detail, Optional ByVal refresh_List As Boolean = False)
        If w.Compile_v2 <> w.Source Then
            lblIncoming.Text = "Updating Call"
            Updating += 1
            IDSS.WCF_Engine.Send_Data__Phaseout(5103, w.Loc_ID, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, w.Source}, {IIf(refresh_List = True, 1, 0)}, {w.Call_UID})
        End If
    End Sub

    ''' <summary>
    ''' Updating is raised before the label is set, so the label keeps a running count: 1 shows
    ''' "Updating 1 Call" and 3 shows "Updating 3 Calls".
    ''' </summary>
    Private Sub Change_Range(ByVal w As IDSS.Accounting.ACall__Detail, Optional ByVal refresh_List As Boolean = False)
        If w.Compile_v2 <> w.Source Then
            Updating += 1
            lblIncoming.Text = "Updating " & Updating & " Call" & IIf(Updating = 1, "", "s")
            IDSS.WCF_Engine.Send_Data__Phaseout(5102, w.Loc_ID, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, w.Source}, {IIf(refresh_List = True, 1, 0)}, {w.Call_UID})
        End If
    End Sub

    Private Sub Change_Range2(ByVal w As IDSS.Accounting.ACall__Detail)
        If w.Compile_v2 <> w.Source Then
            ' local never changes, so the refresh flag sent is always 0.
            Dim local As Boolean = False
            Updating += 1
            lblIncoming.Text = "Updating " & Updating & " Call" & IIf(Updating = 1, "", "s")
            IDSS.WCF_Engine.Send_Data__Phaseout(5102, w.Loc_ID, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, w.Source}, {IIf(local = True, 1, 0)}, {w.Call_UID})
        End If
    End Sub

    ''' <summary>
    ''' The method stores the given payment amounts on w and rebuilds its paid amounts, base pay and
    ''' gross pay. It returns with nothing changed when the call's tech is not found. Cost_of_Goods
    ''' is assigned before Parts_Paid because Parts_Paid is worked out from Parts_Total minus
    ''' Cost_of_Goods.
    ''' </summary>
    Public Sub ChangePayment_frommenu(ByRef w As IDSS.Accounting.ACall__Detail, dCash As Double, dCheck As Double, dCC As Double, dAccount As Double,
                 dLabor As Double, dParts As Double, dTax As Double,
                                      dHoliday As Double, bTaxUsed As Byte, dCost_of_Goods As Double, Auth_Adj As String)

        Dim Per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(w.TechID)

        If IsNothing(Per) = True Then Exit Sub

        With w
            .Auth_Adj = Auth_Adj

            .Payment_Account = dAccount
            .Payment_Cash = dCash
            .Payment_Check = dCheck
            .Payment_CC = dCC

            .Cost_of_Goods = dCost_of_Goods

            .Labor = dLabor
            ' Labor is assigned first so that Refresh__Labor_Paid works from the new value.
            IDSS.Accounting.Payroll.Refresh__Labor_Paid(w)

            .Parts = dParts
            .Parts_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(Per.Payroll.Parts, .Parts_Total - .Cost_of_Goods)
            .Tax = dTax
            .TaxUsed = bTaxUsed
            .HolHaz = dHoliday
            .HolHaz_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(Per.Payroll.HolHaz, .HolHaz)

            ' A call that is completed but pending invoice gets the tech's GOA rate as base pay.
            ' Otherwise a flat task uses the total of all payments, and a non-flat task subtracts
            ' OOA and HolHaz first: payments of 200 with OOA 20 and HolHaz 10 give a basis of 170.
            If .Status = Mid_Status.Completed_Pending_Invoice Then
                .BasePay = sDecimal(Per.Payroll.GOA)
            Else
                If IDSS.Accounting.Payroll.Get_IsFlat(Per, .Task, .TC, Not .Account = "") = True Then
                    .BasePay = IDSS.Accounting.Payroll.Get_BasePay(Per, .Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                Else
                    .BasePay = IDSS.Accounting.Payroll.Get_BasePay(Per, .Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check - .OOA - .HolHaz)
                End If
            End If
            ' Gross pay is computed last, after every component it reads has been set.
            .Pay = IDSS.Accounting.Payroll.Get_Gross(w)
        End With

        ' With no row selected, the whole list is rebuilt instead of patching one row.
        If lvCalls.SelectedItems.Count = 0 Then
            Refresh_DetailList()
        Else
            ' Column 4 lists the non-zero payments with their suffixes. Account 50 and cash 20
            ' give "50 ac  20 ca", and cash alone gives "20 ca" after Trim.
            Dim L As String = ""

            If w.Payment_Account > 0 Then
                L = w.Payment_Account & " ac"
            End If

            If w.Payment_Cash > 0 Then
                L &= "  " & w.Payment_Cash & " ca"
                L = L.Trim
            End If

            If w.Payment_CC > 0 Then
                L &= "  " & w.Payment_CC & " cc"
                L = L.Trim
            End If

            If w.Payment_Check > 0 Then
                L &= "  " & w.Payment_Check & " ck"
                L = L.Trim
            End If

            lvCalls.SelectedItems(0).SubItems(4).Text = L

            lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), w)
            Refresh_Totals()
        End If

        Change_Call(w)

    End Sub

    ''' <summary>
    ''' Columns 7, 9 to 13 and 22 are rewritten. Parts and labor show the total alone when the paid
    ''' amount is zero, and "total/paid" otherwise, for example "120/60".
    ''' </summary>
    Private Sub lvCalls_ChangeSubItem(ByRef subitem As System.Windows.Forms.ListViewItem, ByRef w As IDSS.Accounting.ACall__Detail)
        Dim C As IDSS.Accounting.ACall__Detail = w
        With C

            subitem.SubItems(7).Text = .BasePay
            subitem.SubItems(9).Text = .HolHaz & "/" & .HolHaz_Paid
            subitem.SubItems(10).Text = .Tax
            subitem.SubItems(11).Text = IIf(.Parts_Paid = 0.0, .Parts_Total, .Parts_Total & "/" & .Parts_Paid)
            subitem.SubItems(12).Text = IIf(.Labor_Paid = 0.0, .Labor_Total, .Labor_Total & "/" & .Labor_Paid)
            subitem.SubItems(13).Text = .Pay
            subitem.SubItems(22).Text = Collect_PayPercent(w)

        End With
    End Sub

    ''' <summary>
    ''' Pay is shown as a percentage of Labor_Total. When there is no labor it is a percentage of
    ''' total payments, and when both are zero it is "-". For example, Pay 45 against Labor_Total
    ''' 150 gives "30.0%".
    ''' </summary>
    Private Function Collect_PayPercent(ByRef w As IDSS.Accounting.ACall__Detail) As String
        With w
            If .Labor_Total > 0.0 Then
                Collect_PayPercent = Format(((.Pay / .Labor_Total) * 100), "0.0") & "%"
            ElseIf .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0.0 Then
                Collect_PayPercent = Format(((.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)) * 100), "0.0") & "%"
            Else
                Collect_PayPercent = "-"
            End If
        End With
    End Function

    ''' <summary>
    ''' This overload for strucCallDetail works the same way but reads Labor.
    ''' </summary>
    Private Function Collect_PayPercent(ByRef w As strucCallDetail) As String
        With w
            If .Labor > 0.0 Then
                Collect_PayPercent = Format(((.Pay / .Labor) * 100), "0.0") & "%"
            ElseIf .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0.0 Then
                Collect_PayPercent = Format(((.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)) * 100), "0.0") & "%"
            Else
                Collect_PayPercent = "-"
            End If
        End With
    End Function

    ''' <summary>
    ''' Every call whose Process_Flag matches Current_View is recalculated after its OOA_Paid,
    ''' HolHaz_Paid and BasePay are cleared. The list and the changes view are refreshed once at the
    ''' end.
    ''' </summary>
    Private Sub ReCal_Pay()
        For Each C In Working_Jobs
            If C.Process_Flag = Current_View Then
                With C
                    .OOA_Paid = 0.0
                    .HolHaz_Paid = 0.0
                    .BasePay = 0.0
                    Calculate_Tech_Pay(C)

                    ' This check compares Compile, while Change_Range then checks Compile_v2
                    ' against Source.
                    If C.Compile <> C.Source Then
                        Change_Range(C)
                    End If
                End With
            End If
        Next
        Refresh_DetailList()
        Refresh_Changes()
    End Sub

    Private Sub ChangeBasePay(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        ' Val turns cancel or non-numeric input into 0, which leads to the zero confirmation
        ' prompt. Val("12abc") gives 12.
        Dim d As Double = Val(InputBox("Enter Amount tech will collect", "Change Base Pay", lvCalls.SelectedItems(0).SubItems(7).Text).Trim)
        If d = 0 Then
            If MsgBox("Change base pay to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        Dim C As IDSS.Accounting.ACall__Detail = get_Job(sGuid(lvCalls.SelectedItems(0).SubItems(30).Text))
        If IsNothing(C) = True Then Exit Sub
        With C
            ' Base pay is set directly without Calculate_Pay, and only the gross is recomputed.
            .BasePay = d
            .Pay = IDSS.Accounting.Payroll.Get_Gross(C)

            lvCalls.SelectedItems(0).SubItems(7).Text = d
            lvCalls.SelectedItems(0).SubItems(13).Text = .Pay
            Change_Call(C)
        End With
    End Sub


    Private Sub menu__ChangeOOA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        ' The default shown is column 8's value. Empty input or cancel ends the sub.
        Dim s As String = InputBox("Enter OOA Amount.  Changing " & lvCalls.SelectedItems.Count &
" Call(s)", "Change OOA", sDecimal(lvCalls.SelectedItems(0).SubItems(8).Text)).Trim
        If String.IsNullOrEmpty(s) = True Then Exit Sub
        Dim i As Decimal = sDecimal(s)
        If i = 0 Then
            If MsgBox("Change Out of Area to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' The same amount goes to every selected row. If a row's tech is missing, Exit Sub skips
        ' the remaining rows, but rows already handled have already been sent.
        For Each lvItem As System.Windows.Forms.ListViewItem In lvCalls.SelectedItems
            For Each C In Working_Jobs
                If C.Call_UID = sGuid(lvItem.SubItems(30).Text) Then

                    Dim Per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(C.TechID)
                    If IsNothing(Per) = True Then Exit Sub
                    With C
                        .OOA = i
                        .OOA_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(Per.Payroll.OOA, .OOA)
                        .Pay = IDSS.Accounting.Payroll.Get_Gross(C)

                        ' Column 8 shows the amount and the paid amount, for example "25/12.5".
                        lvItem.SubItems(8).Text = i & "/" & .OOA_Paid
                        lvItem.SubItems(13).Text = .Pay
                        lvItem.SubItems(22).Text = Collect_PayPercent(C)
                        Change_Call(C)
                    End With
                    Exit For
                End If
            Next
        Next

    End Sub


End Class
