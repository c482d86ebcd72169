' Handles the aging grid in the accounting form. It shades several bucket columns, and a
' right-click menu turns an aging bucket or a past year into a date range. That range then pulls
' the selected account's unpaid calls. Two start routines send the aging report request to the
' server. A set of comparers orders account-detail records by one field each. When a menu item is
' clicked, its handler sets the date pickers, account box and paid-status filter first, then calls
' Pull_Calls and switches to the first tab, so those controls are shared state between the aging
' view and the detail view.
Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as each grid row is formatted and acts on record rows only. It gives five named cells a
    ''' WhiteSmoke background. A cell that comes back as Nothing is skipped, and any exception
    ''' silently ends the shading for that row.
    ''' </summary>
    Private Sub GxAging_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAging.FormattingRow
        If e.Row.RowType = RowType.Record Then
            Try
                Dim oColumn As Janus.Windows.GridEX.GridEXCell = e.Row.Cells("Partial Payment Count")
                If IsNothing(oColumn) = False Then oColumn.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.WhiteSmoke}
                oColumn = e.Row.Cells("Less Than 30")
                If IsNothing(oColumn) = False Then oColumn.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.WhiteSmoke}
                oColumn = e.Row.Cells("Less Than 30 Owed")
                If IsNothing(oColumn) = False Then oColumn.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.WhiteSmoke}
                oColumn = e.Row.Cells("60 to 90 Days")
                If IsNothing(oColumn) = False Then oColumn.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.WhiteSmoke}
                oColumn = e.Row.Cells("60 to 90 Days Owed")
                If IsNothing(oColumn) = False Then oColumn.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.WhiteSmoke}
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Holds the most recent context menu so the next right-click can dispose it before building a
    ''' new one; only one menu is kept alive at a time.
    ''' </summary>
    Private gxAging_Menu As ContextMenu
    ''' <summary>
    ''' Builds a fresh menu on every mouse-up over the grid, using the first selected row; with
    ''' nothing selected no menu appears. Tags "1" to "5" name fixed buckets. The three year items
    ''' all share tag "6", so the click handler reads their year from the item text instead.
    ''' </summary>
    Private Sub gxAging_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAging.MouseUp
        If gxAging.SelectedItems.Count = 0 Then
            Return
        End If
        Dim cRow = gxAging.SelectedItems(0).GetRow
        If gxAging_Menu IsNot Nothing Then gxAging_Menu.Dispose()
        Dim cMenu As New ContextMenu
        gxAging_Menu = cMenu
        ' The account value and "Show Me" items have no click handler; they only label the menu.
        cMenu.MenuItems.Add(cRow.Cells("Account").Value)
        cMenu.MenuItems.Add("-")
        cMenu.MenuItems.Add("Show Me").Enabled = False
        cMenu.MenuItems.Add("Less than 30 Days", AddressOf menu__Pull_Account).Tag = "1"
        cMenu.MenuItems.Add("30 to 60 Days", AddressOf menu__Pull_Account).Tag = "2"
        cMenu.MenuItems.Add("60 to 90 Days", AddressOf menu__Pull_Account).Tag = "3"
        cMenu.MenuItems.Add("90 to 120 Days", AddressOf menu__Pull_Account).Tag = "4"

        ' The years are counted back from 120 days ago, not from today. Example: if that day falls
        ' in year Y, item 5 reads "120 Days to Start of Y" and the year items read Y-1, Y-2 and
        ' Y-3.
        Dim ts = Now.AddDays(-120)
        cMenu.MenuItems.Add("120 Days to Start of " & ts.Year.ToString, AddressOf menu__Pull_Account).Tag = "5"
        ts = ts.AddYears(-1)
        cMenu.MenuItems.Add(ts.Year.ToString, AddressOf menu__Pull_Account).Tag = "6"
        ts = ts.AddYears(-1)
        cMenu.MenuItems.Add(ts.Year.ToString, AddressOf menu__Pull_Account).Tag = "6"
        ts = ts.AddYears(-1)
        cMenu.MenuItems.Add(ts.Year.ToString, AddressOf menu__Pull_Account).Tag = "6"
        ' Shows the menu on the grid at the mouse position.
        cMenu.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Turns the clicked bucket into a From/To range on the date pickers, then loads the selected
    ''' account's calls. Any exception is swallowed, so a failed pull leaves the pickers partly
    ''' changed with no message.
    ''' </summary>
    Private Sub menu__Pull_Account(ByVal sender As MenuItem, ByVal e As EventArgs)
        If gxAging.SelectedItems.Count = 0 Then
            Return
        End If
        Try
            ' Appending "" turns a Nothing tag into a string before conversion; a result of 0 ends
            ' the handler with nothing changed.
            Dim mTag = sInt(sender.Tag & "")
            If mTag = 0 Then
                Return
            End If
            ' jDate is midnight today and t_TS is 23:59:59.998 today, so each range starts at the
            ' beginning of one day and ends at the close of another.
            Dim jDate = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
            Dim t_TS = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
            Select Case mTag
                ' Each bucket spans 30 whole days, counting both ends. Example: case 1 runs from
                ' 29 days ago through the end of today; case 3 runs from the start of the day 89
                ' days ago through the end of the day 60 days ago.
                Case 1 'LESS THAN 30 DAYS
                    dtpTo.Value = t_TS
                    dtpFrom.Value = jDate.AddDays(-29)
                Case 2 '30 TO 60 DAYS
                    dtpTo.Value = t_TS.AddDays(-30)
                    dtpFrom.Value = jDate.AddDays(-59)
                Case 3 '60 TO 90 DAYS
                    dtpTo.Value = t_TS.AddDays(-60)
                    dtpFrom.Value = jDate.AddDays(-89)
                Case 4 '90 TO 120 DAYS
                    dtpTo.Value = t_TS.AddDays(-90)
                    dtpFrom.Value = jDate.AddDays(-119)
                Case 5 '120 TO PRIOR
                    dtpTo.Value = t_TS.AddDays(-120)
                    ' From is January 1 of the year that contains the day 120 days ago, and To is
                    ' the end of that day, so the range is empty-ended at the year start rather
                    ' than fixed in length.
                    dtpFrom.Value = New DateTime(t_TS.AddDays(-120).Year, 1, 1, 0, 0, 0, 0)
                Case 6
                    ' The year comes from the item text. Example: text "Y" gives January 1 of Y at
                    ' 00:00 through December 31 of Y at 23:59:59.998.
                    mTag = sInt(sender.Text)
                    dtpFrom.Value = New DateTime(mTag, 1, 1, 0, 0, 0, 0)
                    dtpTo.Value = New DateTime(mTag, 12, 31, 23, 59, 59, 998)
                Case Else
                    Return
            End Select
            Dim cAccount As String = gxAging.SelectedItems(0).GetRow.Cells("Account").Value
            cmbAccounts.Text = cAccount
            ' The filter is forced to unpaid and partly paid calls. The highlighter pings only
            ' when the filter actually changed, and the change may also raise
            ' SelectedIndexChanged, which refreshes the detail list.
            If cmbPView.Text <> "Not Paid/Not Fully Paid" Then
                cmbPView.Text = "Not Paid/Not Fully Paid"
                Filter_Highlighter.PingPong(10)
            End If
            ' Pull_Calls runs only after the account, dates and filter above are set.
            Pull_Calls()
            Me.TabControl2.SelectTab(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change of the paid-status view rebuilds the detail list.
    ''' </summary>
    Private Sub CmbPView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPView.SelectedIndexChanged
        Refresh_DetailList()
    End Sub
    Private Sub buttPull_Aging2_Click(sender As Object, e As EventArgs) Handles buttPull_Aging2.Click
        start_Agingv1()
    End Sub
    ''' <summary>
    ''' Same steps as start_Agingv1, but it sets the screen up in mode 2 and sends the
    ''' Pull_Aging_Report2 flag.
    ''' </summary>
    Private Sub start_Agingv2()
        If Selected_Loc_ID.Count = 0 Then MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Refresh Accounts") : Return
        Setup_Screen__Aging_Report(2)
        buttPull_Aging.Enabled = False
        buttPull_Aging2.Enabled = False
        lvDelReport.Visible = False
        lvDelinq_By_Year.Visible = True
        WCF_Engine.SendData(WCF_Engine.Client_Flag.Pull_Aging_Report2, WCF_Engine.Sections.Reporting, 0, my_Page_ID, {Date_TS.SDT(Now), Selected_MA.AutoNum}, Selected_Loc_ID.ToArray, Nothing)
    End Sub
    ''' <summary>
    ''' Requires at least one selected location, set up in screen mode 1. Both pull buttons are
    ''' disabled before the request is sent, so a second request cannot be started from them. The
    ''' payload is the current timestamp from Date_TS.SDT, Selected_MA.AutoNum and the selected
    ''' location IDs.
    ''' </summary>
    Private Sub start_Agingv1()
        If Selected_Loc_ID.Count = 0 Then MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Refresh Accounts") : Return
        Setup_Screen__Aging_Report(1)
        buttPull_Aging.Enabled = False
        buttPull_Aging2.Enabled = False
        lvDelReport.Visible = False
        lvDelinq_By_Year.Visible = True
        WCF_Engine.SendData(WCF_Engine.Client_Flag.Pull_Aging_Report, WCF_Engine.Sections.Reporting, 0, my_Page_ID, {Date_TS.SDT(Now), Selected_MA.AutoNum}, Selected_Loc_ID.ToArray, Nothing)
    End Sub
    ''' <summary>
    ''' Clears the filter to "All". If setting the text raises SelectedIndexChanged, the detail list
    ''' is refreshed twice.
    ''' </summary>
    Private Sub lblFilter_Click(sender As Object, e As EventArgs) Handles lblFilter.Click
        cmbPView.Text = "All"
        Refresh_DetailList()
    End Sub

    ''' <summary>
    ''' Per-name totals: amounts owed and paid as Decimal, and counts of partly paid, unpaid and
    ''' fully paid items as Long.
    ''' </summary>
    Private Structure strucBadDebt
        Dim Name As String
        Dim Owe As Decimal
        Dim Paid As Decimal
        Dim Total_Partial_Paid As Long
        Dim Total_No_Paid As Long
        Dim Total_Fully_Paid As Long
    End Structure

#Region "Sort ListView"
    ''' <summary>
    ''' Each comparer sorts strucAccountDetail values ascending by one field, returning 1, 0 or -1
    ''' from &gt; and =. An item of any other type makes the cast throw. String fields compare under
    ''' the file's Option Compare setting.
    ''' </summary>
    Private Class zAccount_Customer : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).CustomerName > CType(y, strucAccountDetail).CustomerName Then
                Return 1
            ElseIf CType(x, strucAccountDetail).CustomerName = CType(y, strucAccountDetail).CustomerName Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Invoice : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Invoice > CType(y, strucAccountDetail).Invoice Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Invoice = CType(y, strucAccountDetail).Invoice Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Task : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Task > CType(y, strucAccountDetail).Task Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Task = CType(y, strucAccountDetail).Task Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_PO : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Acc_PO > CType(y, strucAccountDetail).Acc_PO Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Acc_PO = CType(y, strucAccountDetail).Acc_PO Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Mem : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Acc_Mem > CType(y, strucAccountDetail).Acc_Mem Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Acc_Mem = CType(y, strucAccountDetail).Acc_Mem Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Ref : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Ref > CType(y, strucAccountDetail).Ref Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Ref = CType(y, strucAccountDetail).Ref Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Paid : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Paid > CType(y, strucAccountDetail).Paid Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Paid = CType(y, strucAccountDetail).Paid Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    ''' <summary>
    ''' Owed orders by Payment_Account, not by a field named for the amount owed.
    ''' </summary>
    Private Class zAccount_Owed : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Payment_Account > CType(y, strucAccountDetail).Payment_Account Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Payment_Account = CType(y, strucAccountDetail).Payment_Account Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Date : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Orders by Disp_Date, so equal display dates return 0 and keep no defined order
            ' between them.
            If CType(x, strucAccountDetail).Disp_Date > CType(y, strucAccountDetail).Disp_Date Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Disp_Date = CType(y, strucAccountDetail).Disp_Date Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_Status : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Status > CType(y, strucAccountDetail).Status Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Status = CType(y, strucAccountDetail).Status Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    Private Class zAccount_PaidStatus : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Paid_Status > CType(y, strucAccountDetail).Paid_Status Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Paid_Status = CType(y, strucAccountDetail).Paid_Status Then
                Return 0
            End If
            Return -1
        End Function
    End Class
    ''' <summary>
    ''' Last comparer in the set; it orders by Tech the same way.
    ''' </summary>
    Private Class zAccount_Tech : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If CType(x, strucAccountDetail).Tech > CType(y, strucAccountDetail).Tech Then
                Return 1
            ElseIf CType(x, strucAccountDetail).Tech = CType(y, strucAccountDetail).Tech Then
                Return 0
            End If
            Return -1
        End Function
    End Class
#End Region


End Class
