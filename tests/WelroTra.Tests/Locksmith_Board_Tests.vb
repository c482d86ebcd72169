Imports System.Windows.Forms
Imports WelroTra.PRIRELOR.Calls
Imports Xunit

' More -> Scheduled Locksmith (frm_CallList__LS) lists the board's locksmith and scheduled calls
' from Calls.Mgr, and shows the scheduled ones on its calendar. The main board keeps a moved column.
Public Class Locksmith_Board_Tests
    Public Sub New()
        Signed_In()
    End Sub

    Private Shared Function Records(rows As IEnumerable(Of Janus.Windows.GridEX.GridEXRow)) As IEnumerable(Of Janus.Windows.GridEX.GridEXRow)
        Return rows.SelectMany(Function(r) If(r.RowType = Janus.Windows.GridEX.RowType.Record, {r}, Records(r.GetChildRows)))
    End Function

    <Fact>
    Public Sub The_locksmith_board_lists_locksmith_calls_and_puts_the_scheduled_ones_on_its_calendar()
        Dim ls As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 920001, .Loc_ID = 5, .Cus_Name = "Dana Evans", .Task = "Auto.LS", .Address = "77 Pine Rd"}
        ls.StatusDate.Dispatched = Now
        ls.Scheduled_Date = Now.AddDays(1)
        Dim cdu As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 920002, .Loc_ID = 5, .Cus_Name = "Carl Dunn", .Task = "CDU"}
        cdu.StatusDate.Dispatched = Now
        cdu.Scheduled_Date = New Date(1980, 1, 1)
        Mgr.New__Entry(ls.Compile_5())
        Mgr.New__Entry(cdu.Compile_5())
        Try
            Using f As New frm_CallList__LS
                f.Show()
                Dim ids = Records(Ctl(Of Janus.Windows.GridEX.GridEX)(f, "gxCalls").GetRows).Select(Function(r) CLng(r.Cells("Call_ID").Value)).ToList()
                Assert.Contains(920001L, ids)
                Assert.DoesNotContain(920002L, ids)
                Dim a = Ctl(Of Janus.Windows.Schedule.Schedule)(f, "schCalls").Appointments.Single(Function(x) x.Text.Contains("Dana Evans"))
                Assert.Equal(ls.Scheduled_Date.ToString, a.StartTime.ToString)
            End Using
        Finally
            Mgr.Remove__Entry(ls.Call_UID)
            Mgr.Remove__Entry(cdu.Call_UID)
        End Try
    End Sub

    ''' <summary>A call with an empty Task_ID and a locksmith task is a locksmith call (its board colours and auto-close follow is_Locksmith).</summary>
    <Fact>
    Public Sub A_locksmith_call_with_no_task_id_is_a_locksmith_call()
        Dim c As New Call__Detail With {.Task = "Auto.LS"}
        Assert.True(c.is_Locksmith())
    End Sub

    ''' <summary>After Settings' Reset Call List empties the stored column order, a column moved on the next start's board is saved.</summary>
    <Fact>
    Public Sub A_column_moved_after_the_column_order_was_reset_is_saved()
        Dim was = WelroTra.PRIRELOR.Settingsx.Main_Call_List.gCalls__Col_Order
        WelroTra.PRIRELOR.Settingsx.Main_Call_List.gCalls__Col_Order = ""
        Dim board As New frm_CallList_v6
        Try
            board.Handle.ToInt64()
            ' As the board's Load runs them.
            For Each m In {"Setup_Screen", "Column_Order__Load"}
                board.GetType().GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(board, Nothing)
            Next
            Dim g = Ctl(Of DataGridView)(board, "gCalls")
            g.Columns(3).DisplayIndex = 0
            ' Stored as "column,display index*" for each column (Column_Order__Load reads it back).
            Assert.Equal(String.Concat(g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Index & "," & c.DisplayIndex & "*")), WelroTra.PRIRELOR.Settingsx.Main_Call_List.gCalls__Col_Order)
        Finally
            board.Dispose()
            WelroTra.PRIRELOR.Settingsx.Main_Call_List.gCalls__Col_Order = was
        End Try
    End Sub
End Class
