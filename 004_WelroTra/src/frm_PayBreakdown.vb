' Shows how much of each labor group on a set of jobs was invoiced and how much was paid. Load
' builds the four text columns, and Show_Jobs clears and refills the rows, so Load must run before
' Show_Jobs. Each group name is paired with a function that picks that group's breakdown from a
' job, and each group's amounts are summed over every job.
Imports Janus.Windows.GridEX

Public Class frm_PayBreakdown

    Private Sub frm_PayBreakdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        gx.RootTable = New GridEXTable()

        gx.RootTable.Columns.Add("Field")
        gx.RootTable.Columns.Add("Labor")
        gx.RootTable.Columns.Add("Paid")
        gx.RootTable.Columns.Add("Percent")

        gx.Visible = True

    End Sub

    ''' <summary>
    ''' One row per labor group of the jobs (service labor, OOA, holiday/hazard, locksmith groups 1
    ''' to 10): what was invoiced, what was paid, and paid as a share of invoiced. Groups with
    ''' nothing on them are left out. Load must have run.
    ''' </summary>
    Public Sub Show_Jobs(ByVal Jobs As List(Of IDSS.Accounting.ACall__Detail))
        gx.ClearItems()
        Dim Groups As New List(Of KeyValuePair(Of String, Func(Of IDSS.Accounting.ACall__Detail, IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail))) From {
            New KeyValuePair(Of String, Func(Of IDSS.Accounting.ACall__Detail, IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail))("Service Labor", Function(w) w.LB_Service_Labor),
            New KeyValuePair(Of String, Func(Of IDSS.Accounting.ACall__Detail, IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail))("Out of Area", Function(w) w.LB_OOA),
            New KeyValuePair(Of String, Func(Of IDSS.Accounting.ACall__Detail, IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail))("Holiday/Haz", Function(w) w.LB_HolHaz)}
        For g As Integer = 1 To 10
            ' Each lambda needs its own copy, because capturing g directly would leave every group
            ' reading g after the loop, which is 11.
            Dim gi As Integer = g
            ' Choose is 1-based, so gi = 3 picks LB_LS_Group_3.
            Groups.Add(New KeyValuePair(Of String, Func(Of IDSS.Accounting.ACall__Detail, IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail))("LS Group " & g,
                Function(w) CType(Choose(gi, w.LB_LS_Group_1, w.LB_LS_Group_2, w.LB_LS_Group_3, w.LB_LS_Group_4, w.LB_LS_Group_5, w.LB_LS_Group_6, w.LB_LS_Group_7, w.LB_LS_Group_8, w.LB_LS_Group_9, w.LB_LS_Group_10), IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail)))
        Next
        For Each grp In Groups
            Dim dInvoiced As Decimal = 0
            Dim dPaid As Decimal = 0
            ' With an empty job list both totals stay 0, every group is skipped, and the grid ends
            ' empty.
            For Each w In Jobs
                dInvoiced += grp.Value(w).Invoiced
                dPaid += grp.Value(w).Paid
            Next
            ' A group is dropped only when both totals are zero, so paid with nothing invoiced
            ' still shows.
            If dInvoiced = 0 AndAlso dPaid = 0 Then Continue For
            Dim r As GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("Field").Value = grp.Key
            r.Cells("Labor").Value = dInvoiced.ToString("c")
            r.Cells("Paid").Value = dPaid.ToString("c")
            ' The Percent cell is left blank when nothing was invoiced, so there is no division by
            ' zero. For example, 75 paid of 100 invoiced shows 75%, and 150 paid of 100 shows
            ' 150%.
            r.Cells("Percent").Value = If(dInvoiced = 0, "", (dPaid / dInvoiced).ToString("0%"))
            r.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
End Class
