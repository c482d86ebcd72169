''' <summary>
''' Accounting/Payroll v7: the totals panel, the view counts and buttons, the job lookups and the
''' job menu items the other pieces name.
''' </summary>
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

    Private Delegate Sub WCF_Data_Arrived__Delegate(ByVal r As WCF_Engine.Request_Details)

    Private Function get_Job(ByVal Call_UID As Guid) As Accounting.ACall__Detail
        Return get_Working_Call(Call_UID)
    End Function
    Private Function get_Job(ByVal index As Long) As Accounting.ACall__Detail
        Return get_Working_Call(index)
    End Function

#Region "Totals"
    ''' <summary>
    ''' Sums the listed jobs (the current view, passing the filters) into the totals panel: each kind
    ''' of payment with its count, GOAs (billed to accounts) and dead jobs, lock picks, labor, picks
    ''' and parts with what was paid on them, base pay, and the cash and checks less the listed
    ''' deposits and expenses.
    ''' </summary>
    Private Sub Refresh_Totals()
        Dim nCash, nCheck, nCC, nAcc, nGOA, nDead, nPick, nJobs As Integer
        Dim dCash, dCheck, dCC, dAcc, dGOA, dGOAPay, dPick, dTotal, dBase As Decimal
        Dim dLabor, dLaborPaid, dPicks, dPicksPaid, dParts, dPartsPaid, dCoG As Decimal

        For Each w As Accounting.ACall__Detail In Working_Jobs
            If w.Process_Flag <> Current_View OrElse Not Refresh_Pass_Check(w) Then Continue For
            nJobs += 1
            If w.Payment_Cash <> 0 Then nCash += 1 : dCash += w.Payment_Cash
            If w.Payment_Check <> 0 Then nCheck += 1 : dCheck += w.Payment_Check
            If w.Payment_CC <> 0 Then nCC += 1 : dCC += w.Payment_CC
            If w.Status = Pulsar_Call_Screen.Call_Status.GOA Then
                nGOA += 1 : dGOA += w.Payment_Account : dGOAPay += w.Pay
            ElseIf w.Payment_Account <> 0 Then
                nAcc += 1 : dAcc += w.Payment_Account
            End If
            If w.Status = Pulsar_Call_Screen.Call_Status.Canceled Or w.Status = Pulsar_Call_Screen.Call_Status.Void Then nDead += 1
            dTotal += w.Payment
            dBase += w.BasePay
            If (w.Task & "").Contains("Pick") Then
                nPick += 1 : dPick += w.Payment
                dPicks += w.Labor_Total : dPicksPaid += w.Labor_Paid
            Else
                dLabor += w.Labor_Total : dLaborPaid += w.Labor_Paid
            End If
            dParts += w.Parts_Total : dPartsPaid += w.Parts_Paid
            dCoG += w.Cost_of_Goods
        Next

        lblCashCount.Text = nCash : lblCashTotal.Text = dCash.ToString("c")
        lblCheckCount.Text = nCheck : lblCheckTotal.Text = dCheck.ToString("c")
        lblCashCheckSubCount.Text = nCash + nCheck : lblCashCheckSubTotal.Text = (dCash + dCheck).ToString("c")
        lblCCCount.Text = nCC : lblCCTotal.Text = dCC.ToString("c")
        lblCCSubCount.Text = nCash + nCheck + nCC : lblCCSubTotal.Text = (dCash + dCheck + dCC).ToString("c")
        lblAccCount.Text = nAcc : lblAccTotal.Text = dAcc.ToString("c")
        lblGOACount.Text = nGOA : lblGOATotal.Text = dGOA.ToString("c")
        lblAccSubCount.Text = nAcc + nGOA : lblAccSubTotal.Text = (dAcc + dGOA).ToString("c")
        lblDeadCount.Text = nDead
        lblTotalCount.Text = nJobs : lblTotalTotal.Text = dTotal.ToString("c")
        lblGOAPay.Text = dGOAPay.ToString("c") : lblGOADeadCount.Text = nGOA + nDead
        lblTotalPick.Text = dPick.ToString("c") : lblTotalPickCount.Text = nPick
        lblBase.Text = dBase.ToString("c")

        lblLabor.Text = dLabor.ToString("c") : lblLaborAfter.Text = dLaborPaid.ToString("c")
        lblPicks.Text = dPicks.ToString("c") : lblPicksAfter.Text = dPicksPaid.ToString("c")
        lblLaborPicksTotal.Text = (dLabor + dPicks).ToString("c") : lblLaborPicksAfter.Text = (dLaborPaid + dPicksPaid).ToString("c")
        lblParts.Text = dParts.ToString("c") : lblPartsAfter.Text = dPartsPaid.ToString("c")
        lblCoG.Text = dCoG.ToString("c")
        lblLaborFactor.Text = "x " & If(dLabor = 0, 0D, dLaborPaid / dLabor).ToString("0%") & " ="
        lblPicksFactor.Text = "x " & If(dPicks = 0, 0D, dPicksPaid / dPicks).ToString("0%") & " ="
        lblPartsFactor.Text = "x " & If(dParts = 0, 0D, dPartsPaid / dParts).ToString("0%") & " ="

        ' The deposits list holds the amount in column 4, as FixUp_Total_Listview reads it.
        Dim dDeposits As Decimal = 0
        For Each lvi As ListViewItem In lvDeposits.Items
            dDeposits += Currency.Cleand(lvi.SubItems(4).Text)
        Next
        lblBalanceDue.Text = (dCash + dCheck - dDeposits).ToString("c")
    End Sub

    ''' <summary>
    ''' Puts the number of jobs passing the filters in front of each view's caption.
    ''' </summary>
    Private Sub Refresh_Status_Labels()
        Dim n(3) As Integer
        For Each w As Accounting.ACall__Detail In Working_Jobs
            If w.Process_Flag <= 3 AndAlso Refresh_Pass_Check(w) Then n(w.Process_Flag) += 1
        Next
        Dim Views() As RadioButton = {rbUnconfirmed, rbPending, rbConfirmed, rbUnReported}
        For i As Integer = 0 To 3
            If IsNothing(Views(i).Tag) Then Views(i).Tag = Views(i).Text
            Views(i).Text = "(" & n(i) & ")  " & CStr(Views(i).Tag)
        Next
    End Sub

    ''' <summary>
    ''' The four view buttons: the checked one picks the process flag listed (0 unconfirmed, 1
    ''' pending, 2 confirmed, 3 unreported).
    ''' </summary>
    Private Sub rbUnconfirmed_CheckedChanged(sender As Object, e As EventArgs) Handles rbUnconfirmed.CheckedChanged, rbPending.CheckedChanged, rbConfirmed.CheckedChanged, rbUnReported.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        rb.BackColor = If(rb.Checked, Color.LightGray, Color.WhiteSmoke)
        If Not rb.Checked Then Exit Sub
        Current_View = CByte(Array.IndexOf(New RadioButton() {rbUnconfirmed, rbPending, rbConfirmed, rbUnReported}, rb))
        ' The designer checks the first view while the form is being built.
        If Not IsHandleCreated Then Exit Sub
        Refresh_DetailList()
    End Sub
#End Region

#Region "Job list"
    ''' <summary>
    ''' Sorts the job list by the clicked column, numbers as numbers; a second click reverses it.
    ''' </summary>
    Private Sub lvCalls_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvCalls.ColumnClick
        Dim s As ListViewColumnSorter = TryCast(lvCalls.ListViewItemSorter, ListViewColumnSorter)
        If IsNothing(s) OrElse s.Column <> e.Column Then
            lvCalls.ListViewItemSorter = New ListViewColumnSorter With {.Column = e.Column}
        Else
            s.Descending = Not s.Descending
            lvCalls.Sort()
        End If
    End Sub
    Private Class ListViewColumnSorter
        Implements IComparer
        Public Column As Integer
        Public Descending As Boolean
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim a As String = If(CType(x, ListViewItem).SubItems.Count > Column, CType(x, ListViewItem).SubItems(Column).Text, "")
            Dim b As String = If(CType(y, ListViewItem).SubItems.Count > Column, CType(y, ListViewItem).SubItems(Column).Text, "")
            Dim da, db As Decimal
            Dim r As Integer
            If Decimal.TryParse(a.Replace("$", "").Replace(",", "").Replace("%", ""), da) AndAlso Decimal.TryParse(b.Replace("$", "").Replace(",", "").Replace("%", ""), db) Then
                r = da.CompareTo(db)
            Else
                r = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
            End If
            Return If(Descending, -r, r)
        End Function
    End Class

    ''' <summary>
    ''' A right click selects the job under the pointer (if it is not already selected) before the
    ''' job menu opens on mouse-up.
    ''' </summary>
    Private Sub lvCalls_MouseDown(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim lvi As ListViewItem = lvCalls.GetItemAt(e.X, e.Y)
        If IsNothing(lvi) OrElse lvi.Selected Then Exit Sub
        lvCalls.SelectedItems.Clear()
        lvi.Selected = True
    End Sub

    Private Sub lvCalls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCalls.SelectedIndexChanged
        If lvCalls.SelectedItems.Count > 0 Then Show_Details(CLng(lvCalls.SelectedItems(0).SubItems(17).Text))
    End Sub

    Private Function Job__Selected() As Accounting.ACall__Detail
        If lvCalls.SelectedItems.Count = 0 Then Return Nothing
        Return get_Job(sGuid(lvCalls.SelectedItems(0).SubItems(30).Text))
    End Function

    Private Sub Change_Location(sender As Object, e As EventArgs)
        Dim w As Accounting.ACall__Detail = Job__Selected()
        If IsNothing(w) Then Exit Sub
        Dim f As New frm_Location_Selection_Single(Per.mod_Per.Access_Levels.Accounting)
        Select Case f.ShowDialog()
            Case DialogResult.OK, DialogResult.Yes
            Case Else
                Exit Sub
        End Select
        w.Loc_ID = f.Selected_Loc.Loc_ID
        w.Location = f.Selected_Loc.Loc_Name
        f.Dispose()
        lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), w)
        Change_Call(w, True)
    End Sub

    Private Sub Change_Additional_pay(sender As Object, e As EventArgs)
        menu__Change_Surcharge(sender, e)
    End Sub

    ''' <summary>
    ''' The menu item's text is the adjustment type; "Clear Selected" removes the adjustment.
    ''' </summary>
    Private Sub Apply_Pay_Adjustment(sender As Object, e As EventArgs)
        Dim w As Accounting.ACall__Detail = Job__Selected()
        If IsNothing(w) Then Exit Sub
        Dim sType As String = CType(sender, MenuItem).Text
        If sType = "Clear" Or sType = "Clear Selected" Then
            w.Pay_Adj_Amount = 0
            w.Pay_Adj_Type = ""
        Else
            w.Pay_Adj_Amount = Val(InputBox("Enter amount for " & sType & "?", "Change Adjustment", w.Pay_Adj_Amount))
            w.Pay_Adj_Type = sType
        End If
        w.Pay = Accounting.Payroll.Get_Gross(w)
        lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), w)
        Change_Call(w)
        Refresh_Totals()
    End Sub

    ''' <summary>
    ''' Adds a pay-adjustment type to the job's location, as Remove_Pay_Adjustment takes one away.
    ''' </summary>
    Private Sub New_Pay_Adjustment(sender As Object, e As EventArgs)
        Dim w As Accounting.ACall__Detail = Job__Selected()
        If IsNothing(w) Then Exit Sub
        Dim Loca As Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(w.Loc_ID)
        If IsNothing(Loca) Then Exit Sub
        Dim sName As String = InputBox("Enter name of adjustment", "New Adjustment").Trim
        If sName = "" Then Exit Sub
        Loca.Pay_Adjustments &= sName & "iA8,"
        TCP_Con.Send_Data("10103" & Loca.Loc_Name & "<" & Loca.Pay_Adjustments)
        MessageBox.Show("Adjustment Added", "New Adjustment", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' With digital invoices included, the job's invoice is fetched; otherwise the call itself
    ''' (reply 150/155 opens it).
    ''' </summary>
    Private Sub Show_Call()
        Dim w As Accounting.ACall__Detail = Job__Selected()
        If IsNothing(w) Then Exit Sub
        If IncludeDigitalInvoicesToolStripMenuItem.Checked Then
            Fetch_Invoice(w.Call_Tracking_ID, w.Index, w.Call_UID)
        Else
            WCF_Engine.Send_Data__Phaseout(155, w.Loc_ID, WCF_Engine.Sections.Active_Jobs, My_Page_ID, {w.Target_Table.ToString}, {w.MA_ID}, {w.Call_UID})
        End If
    End Sub
    Private Sub menu__Fetch_Digital_Invoice(sender As Object, e As EventArgs)
        Dim w As Accounting.ACall__Detail = Job__Selected()
        If IsNothing(w) Then Exit Sub
        Fetch_Invoice(w.Call_Tracking_ID, w.Index, w.Call_UID)
    End Sub
#End Region

End Class
