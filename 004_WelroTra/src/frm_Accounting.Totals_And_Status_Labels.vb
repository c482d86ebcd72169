''' <summary>
''' Accounting/Payroll v6: the totals panel, the view counts, the call fetch, the location change
''' and the handlers of the job list and the view buttons, which its other pieces name.
''' </summary>
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the listed jobs (the rows of lvCalls, tied to Working_Detail by the Index in sub-item
    ''' 17) into the totals panel: each kind of payment with its count, GOAs (billed to accounts)
    ''' and dead jobs, lock picks, labor, picks and parts with what was paid on them, base pay, and
    ''' the cash and checks less the listed deposits.
    ''' </summary>
    Private Sub Refresh_Totals()
        Dim nCash, nCheck, nCC, nAcc, nGOA, nDead, nPick, nJobs As Integer
        Dim dCash, dCheck, dCC, dAcc, dGOA, dGOAPay, dPick, dTotal, dBase As Double
        Dim dLabor, dLaborPaid, dPicks, dPicksPaid, dParts, dPartsPaid, dCoG As Double

        Dim Listed As New List(Of Long)
        For Each lvi As ListViewItem In lvCalls.Items
            Listed.Add(sLong(lvi.SubItems(17).Text))
        Next
        For i As Integer = 1 To Working_Detail.GetUpperBound(0)
            With Working_Detail(i)
                If .Process_Flag <> Current_View OrElse Not Listed.Contains(.Index) Then Continue For
                nJobs += 1
                If .Payment_Cash <> 0 Then nCash += 1 : dCash += .Payment_Cash
                If .Payment_Check <> 0 Then nCheck += 1 : dCheck += .Payment_Check
                If .Payment_CC <> 0 Then nCC += 1 : dCC += .Payment_CC
                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    nGOA += 1 : dGOA += .Payment_Account : dGOAPay += .Pay
                ElseIf .Payment_Account <> 0 Then
                    nAcc += 1 : dAcc += .Payment_Account
                End If
                If .Status = Pulsar_Call_Screen.Call_Status.Canceled Or .Status = Pulsar_Call_Screen.Call_Status.Void Then nDead += 1
                dTotal += .Payment
                dBase += .BasePay
                If (.Task & "").Contains("Pick") Then
                    nPick += 1 : dPick += .Payment
                    dPicks += .Labor : dPicksPaid += .Labor_Paid
                Else
                    dLabor += .Labor : dLaborPaid += .Labor_Paid
                End If
                dParts += .Parts : dPartsPaid += .Parts_Paid
                dCoG += .Cost_of_Goods
            End With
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
        lblLaborFactor.Text = "x " & If(dLabor = 0, 0, dLaborPaid / dLabor).ToString("0%") & " ="
        lblPicksFactor.Text = "x " & If(dPicks = 0, 0, dPicksPaid / dPicks).ToString("0%") & " ="
        lblPartsFactor.Text = "x " & If(dParts = 0, 0, dPartsPaid / dParts).ToString("0%") & " ="

        ' The deposits list holds the amount in column 4.
        Dim dDeposits As Double = 0
        For Each lvi As ListViewItem In lvDeposits.Items
            dDeposits += IDSS.Currency.Cleand(lvi.SubItems(4).Text)
        Next
        lblBalanceDue.Text = (dCash + dCheck - dDeposits).ToString("c")
    End Sub

    ''' <summary>
    ''' Puts the number of pulled jobs of each view in front of its caption.
    ''' </summary>
    Private Sub Refresh_Status_Labels()
        Dim n(3) As Integer
        For i As Integer = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(i).Process_Flag <= 3 Then n(Working_Detail(i).Process_Flag) += 1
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
        If Not rb.Checked Then Exit Sub
        Current_View = CByte(Array.IndexOf(New RadioButton() {rbUnconfirmed, rbPending, rbConfirmed, rbUnReported}, rb))
        ' The designer checks the first view while the form is being built.
        If Not IsHandleCreated Then Exit Sub
        Refresh_DetailList()
    End Sub

    ''' <summary>
    ''' A right click selects the row under the mouse before lvCalls_MouseUp builds the job menu.
    ''' </summary>
    Private Sub lvCalls_MouseDown(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim lvi As ListViewItem = lvCalls.GetItemAt(e.X, e.Y)
        If IsNothing(lvi) Then Exit Sub
        lvCalls.SelectedItems.Clear()
        lvi.Selected = True
    End Sub

    Private Sub lvCalls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCalls.SelectedIndexChanged
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Show_Details(CLng(lvCalls.SelectedItems(0).SubItems(17).Text))
    End Sub

    ''' <summary>
    ''' Shows the call's detail on the call-info tab and opens its invoice link, when the invoice
    ''' service gave one. The calls of this screen carry the old numeric ID, which the call screen's
    ''' fetch (by call UID) does not take.
    ''' </summary>
    Private Sub Fetch_Call(ByVal call_id As Long, ByVal sLink As String)
        Show_Details(call_id)
        rbCallInfo.Checked = True
        If Not String.IsNullOrEmpty(sLink) Then Open_Web_Link(sLink)
    End Sub

    ''' <summary>
    ''' Moves the selected job to a location picked from those the user has accounting access to.
    ''' </summary>
    Private Sub Change_Location(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        For ii As Integer = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(ii).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                Dim f As New frm_Location_Selection_Single(Per.mod_Per.Access_Levels.Accounting)
                Dim r As DialogResult = f.ShowDialog()
                If r <> DialogResult.OK And r <> DialogResult.Yes Then Exit Sub
                Working_Detail(ii).Location = f.Selected_Loc.Loc_Name
                Working_Detail(ii).Changed = True
                f.Dispose()
                Refresh_DetailList()
                Refresh_Changes()
                Exit For
            End If
        Next
    End Sub
End Class
