' Partial form code that builds a history pull and handles the form's menus, buttons and grids.
' Pull_History__Setup splits the span from iDays ago to now into half-day UTC windows. It queues
' them as Pull_History__Detail items, sizes pbHistory to the queue, and then hands control to
' Pull_History__Next. History__Selected_Account and History__Selected_Vendor_ID are shared state:
' setup sets them and buttClearAccount_Click resets them. The other handlers each act on their own
' grid or setting.
Imports Janus.Windows.GridEX

Partial Public Class frm_RSO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One queued pull window; Pull_History__Setup always fills DT_Start and DT_End with UTC
    ''' values.
    ''' </summary>
    Public Class Pull_History__Detail
        Public DT_Start As Date
        Public DT_End As Date
        Public Account As String
        Public Vendor_ID As String
    End Class
    ''' <summary>
    ''' Queues two windows per local calendar day, starting at the date iDays before now, then
    ''' starts the pull and shows the third tab.
    ''' </summary>
    Private Sub Pull_History__Setup(ByVal Account As String, ByVal Vendor_ID As String, ByVal iDays As Integer)
        Dim Pull_Range__Start As Date = Now.AddDays(-iDays)

        buttClearAccount.Enabled = True
        History__Selected_Account = Account
        History__Selected_Vendor_ID = Vendor_ID
        buttClearAccount.Text = Account

        ' The four bounds are built from the start date's year, month and day, so the time of day
        ' of Now is dropped and each day splits into a morning half and an afternoon half.
        Dim Range_A__Start As New Date(Pull_Range__Start.Year, Pull_Range__Start.Month, Pull_Range__Start.Day, 0, 0, 0, 0)
        Dim Range_A__End As New Date(Pull_Range__Start.Year, Pull_Range__Start.Month, Pull_Range__Start.Day, 11, 59, 59, 998)
        Dim Range_B__Start As New Date(Pull_Range__Start.Year, Pull_Range__Start.Month, Pull_Range__Start.Day, 12, 0, 0, 0)
        Dim Range_B__End As New Date(Pull_Range__Start.Year, Pull_Range__Start.Month, Pull_Range__Start.Day, 23, 59, 59, 998)

        ' Existing results are cleared before queueing so the new pull fills an empty list and
        ' grid.
        History_List.Clear()
        gxHist.ClearItems()

        ' The queue is emptied and the running flag set before Pull_History__Inital is called and
        ' the first window is enqueued.
        Pull_History__Queue.Clear()
        Pull_History__Running = True
        Pull_History__Inital()
        Dim T As New Pull_History__Detail
        ' New Date(...) has an unspecified Kind, which ToUniversalTime treats as local time, so
        ' the stored bounds are the local half-days shifted to UTC.
        T.DT_Start = Range_A__Start.ToUniversalTime
        T.DT_End = Range_A__End.ToUniversalTime
        T.Account = Account
        T.Vendor_ID = Vendor_ID
        Pull_History__Queue.Enqueue(T)
        T = New Pull_History__Detail
        T.DT_Start = Range_B__Start.ToUniversalTime
        T.DT_End = Range_B__End.ToUniversalTime
        T.Account = Account
        T.Vendor_ID = Vendor_ID
        Pull_History__Queue.Enqueue(T)

        ' The test runs before the dates advance, so a pair is added while the previous day's
        ' midnight is not after Now. Example: iDays=2 gives 2 days back, 1 day back, today and the
        ' next day, so 8 windows. If iDays is negative enough that the first midnight is after
        ' Now, the loop never runs and only 2 windows are queued.
        While (Range_A__Start <= Now)
            Range_A__Start = Range_A__Start.AddDays(1)
            Range_A__End = Range_A__End.AddDays(1)
            Range_B__Start = Range_B__Start.AddDays(1)
            Range_B__End = Range_B__End.AddDays(1)

            T = New Pull_History__Detail
            T.DT_Start = Range_A__Start.ToUniversalTime
            T.DT_End = Range_A__End.ToUniversalTime
            T.Account = Account
            T.Vendor_ID = Vendor_ID
            Pull_History__Queue.Enqueue(T)
            T = New Pull_History__Detail
            T.DT_Start = Range_B__Start.ToUniversalTime
            T.DT_End = Range_B__End.ToUniversalTime
            T.Account = Account
            T.Vendor_ID = Vendor_ID
            Pull_History__Queue.Enqueue(T)

        End While

        ' The maximum equals the number of queued windows, for example 8 for iDays=2, and is set
        ' only after all windows are enqueued.
        pbHistory.Value = 0
        pbHistory.Maximum = Pull_History__Queue.Count
        pbHistory.Visible = True

        ' Processing starts only after the queue and progress bar are ready. SelectTab(2) is a
        ' zero-based index, so it shows the third tab.
        Pull_History__Next()

        TabControl1.SelectTab(2)
    End Sub
#Region "Form Intolligence"
    Private Class Refresh_List__Options
        Public Locs() As Long
        Public FOption As Integer
    End Class

    Private Class History_Detail
        Public PSource As String
        Public MType As String
        Public MShort As String
        Public MDescription As String
        Public GMT_Stamp As Date
        Public OP_Name As String
        Public Response_ID As String
        Public Job_Success As Boolean
    End Class
#End Region

    Private Delegate Sub Log_Digital__ISC__Single__Delegate(ByVal oRow As GridEXRow)
    Private Delegate Sub Refresh_History_Del(ByVal b() As Byte)
    Private Delegate Sub Refresh_List__Finished_Dele(ByVal s As String)

    ''' <summary>
    ''' Members have explicit numbers and are not declared in numeric order; each value comes from
    ''' its number, not its position.
    ''' </summary>
    Private Enum Source_Types
        Tow_Magic__DigitalOLD = 0

        Tow_magic__Fax = 1

        Pulsar__Digital = 2

        Approved_Digital = 100
        Import_Digital = 110


        Pulsar__New_Digital = 3
        SELVATIA_Offer = 5
        Pulsar__Fetch = 10
        Account_Online = 11
        Account_Offline = 12
        Pulsar__Removed = 14
        Transcript = 15

        Tow_Magic__Digital = 50

        New_Transcript_PCD_Push = 200
    End Enum

#Region "History"


    Private Sub buttExportHistory_Click(sender As Object, e As EventArgs) Handles buttExportHistory.Click
        PRIRELOR.Export_PHASEOUT.v2(gxHist, "Digital History", "", "", False, False, False, False)
    End Sub

#End Region
#Region "Others"
    Private Sub buttLogs_Click(sender As Object, e As EventArgs) Handles buttLogs.Click
        Dim F As New PRIRELOR.PADD.frm_Log_Reader
        F.Visible = True
    End Sub


    ''' <summary>
    ''' Posts an empty body with two empty string arrays. "Sent" appears only for 200 OK; any other
    ''' status is shown by its enum name.
    ''' </summary>
    Private Sub buttCustom_Click(sender As Object, e As EventArgs) Handles buttCustom.Click
        Dim oCo As System.Net.HttpStatusCode

        Dim s As String = ""

        oCo = PRIRELOR.html.Post("https://catcher.example/catcher.aspx", s, New String() {}, New String() {})

        If oCo = Net.HttpStatusCode.OK Then
            MessageBox.Show("Sent")
        Else
            MessageBox.Show("Failed: " & oCo.ToString)
        End If

    End Sub


    Private Sub rbAlert_1_CheckedChanged(sender As Object, e As EventArgs) Handles rbAlert_1.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so Store_Alert is called for either
        ' change.
        Store_Alert(sender)
    End Sub

    Private Sub gxEntries_MouseUp(sender As Object, e As MouseEventArgs) Handles gxEntries.MouseUp
        ' With nothing selected there is no row to test, so no menu is shown.
        If gxEntries.SelectedItems.Count = 0 Then
            Return
        End If

        ' Only rows whose Club_Name is exactly "Sybevia" get the PO menu. Every other row gets no
        ' menu at all.
        If gxEntries.SelectedItems(0).GetRow.Cells("Club_Name").Value <> "Sybevia" Then
            Return
        End If

        ' MouseUp is handled for any mouse button. The menu opens at the click point relative to
        ' the grid that raised the event.
        Dim oMenu As New ContextMenu
        oMenu.MenuItems.Add("Get PO", AddressOf gxEntries__Menu__Get_PO)
        oMenu.Show(sender, e.Location)
    End Sub

    Private Sub gxEntries__Menu__Get_PO(sender As Object, e As System.EventArgs)
        If gxEntries.SelectedItems.Count = 0 Then
            Return
        End If
        ' The Digital_UID cell value is converted to a Guid and sent as a one-element array with
        ' request code 6220.
        Dim T As Guid = gxEntries.SelectedItems(0).GetRow.Cells("Digital_UID").Value
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(6220, Nothing, PRIRELOR.WCF_Engine.Sections.Active_Jobs, My_Page_ID, Nothing, Nothing, New Guid() {T})

        ' The grid is disabled once the request is sent; nothing in this handler enables it again.
        gxEntries.Enabled = False
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        ' The menu item is disabled before request 6650 is sent; this handler does not enable it
        ' again.
        RefreshToolStripMenuItem.Enabled = False
        PRIRELOR.WCF_Engine.SendData(6650, PRIRELOR.WCF_Engine.Sections.Active_Jobs, Nothing, My_Page_ID, Nothing, Nothing, Nothing)
    End Sub

    Private Sub GxLog_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxLog.FormattingRow
    End Sub
    Private Sub gxLog_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxLog.MouseDoubleClick
        If gxLog.SelectedItems.Count = 0 Then
            Return
        End If

        ' Concatenating with "" turns the cell value into a String before it is copied; Beep
        ' signals that the copy is done.
        Clipboard.SetText(gxLog.SelectedItems(0).GetRow.Cells("Raw Data").Value & "")
        Beep()
    End Sub
#End Region

    Private Sub GetSwoopJobByPOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetSwoopJobByPOToolStripMenuItem.Click

        ' The account list is fetched first and handed to a modeless search form.
        Dim list As List(Of PRIRELOR.Digital.Account__Detail) = PRIRELOR.Digital.RSO.get_Digital_Accounts__Swoops()

        Dim F3 As New frm_RSO__Account_Search(list, True)
        F3.Visible = True
        F3.BringToFront()

    End Sub


    Private Sub ButtPaddy_Click(sender As Object, e As EventArgs) Handles buttPaddy.Click

        ' Rows are kept only when Handled_By_Name matches one of two fixed names. Deletion happens
        ' in a second pass, so rows are not removed while GetRows is being enumerated.
        Dim RemoveList As New List(Of GridEXRow)

        For Each EachRow In gxHist.GetRows
            If Not (EachRow.Cells("Handled_By_Name").Value = "Morgan" Or EachRow.Cells("Handled_By_Name").Value = "Casey") Then
                RemoveList.Add(EachRow)
            End If
        Next

        For Each EachRow In RemoveList
            EachRow.Delete()
        Next

    End Sub


    Private Sub buttDA_Beacon_Click(sender As Object, e As EventArgs) Handles buttDA_Beacon.Click
        ' DA_Uncheck runs before this button is checked, so only one DA button ends up checked
        ' when Refresh_List runs.
        DA_Uncheck()
        buttDA_Beacon.Checked = True
        Refresh_List()
    End Sub


    Private Sub buttHistoryKey_Click(sender As Object, e As EventArgs) Handles buttHistoryKey.Click
        ' InputBox returns an empty string on Cancel, so cancelling passes an empty keyword to the
        ' filter.
        Dim sKey As String = InputBox("Enter Keyword").Trim

        Refresh__History__Filter(sKey)
    End Sub

    Private Sub buttDA_SybeviaSwoop_Click(sender As Object, e As EventArgs) Handles buttDA_SybeviaSwoop.Click
        DA_Uncheck()
        buttDA_SybeviaSwoop.Checked = True
        Refresh_List()
    End Sub


#Region "Digital As"

    Private Sub buttAlert_Me_Click(sender As Object, e As EventArgs) Handles buttAlert_Me.Click
        ' Toggles the shared flag; the caption then reflects the new value.
        PRIRELOR.PADD.Mgr.Alert_ME = Not PRIRELOR.PADD.Mgr.Alert_ME
        buttAlert_Me.Text = IIf(PRIRELOR.PADD.Mgr.Alert_ME, "Alert Me", "Alert Noone")
    End Sub

    Private Sub buttLoc_Click(sender As Object, e As EventArgs) Handles buttLoc.Click
        ' A form shown with ShowDialog is not disposed when it closes, which is why Dispose is
        ' called once the result has been read.
        Dim FSLS As New frm_Location_Selection_Single(Per.mod_Per.Access_Levels.Call_View_Call_Change)

        Dim iResp As DialogResult = FSLS.ShowDialog
        ' Yes (double-click) or OK (Accept) applies the location. Any other result leaves the current
        ' location and vendor list unchanged.
        If iResp = Windows.Forms.DialogResult.Yes OrElse iResp = Windows.Forms.DialogResult.OK Then
            TestDig__Selected_Loc = FSLS.Selected_Loc

            ' The vendor list is cleared before Refresh_Vendor_IDs runs for the new location.
            cmbVendorID.Items.Clear()

            Refresh_Vendor_IDs()
        End If
        FSLS.Dispose()
    End Sub

    Private Sub cbHistory_Range_CheckedChanged(sender As Object, e As EventArgs) Handles cbHistory_Range.CheckedChanged
        ' The end-date picker is usable only while the range box is checked.
        dtpHistory_End.Enabled = cbHistory_Range.Checked
    End Sub
#End Region

    Private Sub buttClearAccount_Click(sender As Object, e As EventArgs) Handles buttClearAccount.Click
        ' Reverses the account selection made by Pull_History__Setup and restores the placeholder
        ' caption.
        buttClearAccount.Enabled = False
        History__Selected_Account = ""
        History__Selected_Vendor_ID = ""
        buttClearAccount.Text = "No Account"
    End Sub

    Private Sub SpecificAccountModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpecificAccountModeToolStripMenuItem.Click
        ' The target account is asked for only when the mode is turned on; it is trimmed and
        ' uppercased. Turning the mode off keeps the last target stored.
        SpecificAccountMode = Not SpecificAccountMode
        SpecificAccountModeToolStripMenuItem.Checked = SpecificAccountMode
        If SpecificAccountMode Then
            SpecificAccountMode__Target_Account = InputBox("Enter account name").Trim.ToUpper
        End If
    End Sub

    Public Delegate Sub Update_Account_Status_delegate(ByVal online As Boolean, ByVal acc_id As String)

End Class
