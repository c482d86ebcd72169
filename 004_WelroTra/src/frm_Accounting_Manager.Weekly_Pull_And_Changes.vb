Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports Janus.Windows.GridEX
Imports System.Threading
Imports System.IO.Compression
Imports WelroTra.Popup
Imports System.Reflection
Imports System.Timers
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Acc_Rec
Imports WelroTra.PRIRELOR.Acc_Rec.Mgr
Imports WelroTra.PRIRELOR.Call_Storage
Imports WelroTra.PRIRELOR.Colors
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.WCF_Engine
Imports Newtonsoft.Json

Imports WelroTra.PRIRELOR.Master_Account.Methods

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    Private Sub Pull_Calls_Weekly_Decompile(ByVal sData As String)
        Dim tR As Pull_Detail
        Dim index As Integer
        Dim tP As WelroTra.PRIRELOR.Personnel.Personnel__Detail

        index = Working_AccountDetail.GetUpperBound(0)
        Do Until sData = ""
            tR = New Pull_Detail
            tR.DeCompile(sData)
            ' A call returned by two ranges is skipped here, before any Add or ReDim, so it stays
            ' out of every collection and out of Working_AccountDetail_Spot.
            If Pulled_Jobs.Contains(tR.Call_UID) Then
                Continue Do
            End If
            Pulled_Jobs.Add(tR.Call_UID)
            Working_List.Add(tR)
            index += 1
            Working_AccountDetail_Spot += 1
            ' The array grows by one per record; ReDim Preserve copies all existing rows each
            ' time.
            ReDim Preserve Working_AccountDetail(index)
            With Working_AccountDetail(index)
                .Acc_Mem = tR.Account_Mem
                .Acc_PO = tR.Account_PO
                .CustomerName = tR.Customer_Name
                .Disp_Date = tR.Pay_Period
                .Index = tR.Auto_ID
                .Invoice = CLng(tR.Invoice_Number)
                .Paid = Convert.ToDouble(tR.Account_Amt)
                .Paid_Status = CByte(tR.Account_Paid)
                .Payment_Account = tR.Collected_Account
                .Ref = tR.Account_Ref
                .Status = CByte(tR.Status)
                .Tech = tR.Tech_Assigned
                .Task = tR.Task
                .Veh_Vin = tR.Car_Vin
                .Payments = tR.Account_Payments
                .Notes = tR.Account_Notes
                .SubArea = tR.Sub_Area
                .Labor = Convert.ToDouble(tR.Charged_Labor)
                .Parts = Convert.ToDouble(tR.Charged_Parts)
                .Call_ID = tR.Call_ID
                .Miles = tR.Tech_Mileage
                .Car_Miles = tR.Car_Miles
                .Call_UID = tR.Call_UID
                .Loc_ID = tR.Loc_ID
                .Payroll_Notes = tR.Payroll_Notes
                .Total_Collected = Collect_Breakdown(index)
                ' A nonzero Paid amount is moved into the Payments text as a new leading entry
                ' with an unknown date, and Paid is cleared. For example Paid 50, Ref CK12 and
                ' Payments X give 50<CK12<??/??/??<X with Paid 0. Total_Collected was already
                ' taken before this move.
                If .Paid > 0 Then
                    .Payments = .Paid & "<" & .Ref & "<??/??/??<" & .Payments
                    .Paid = 0
                End If

                ' Strips fourteen punctuation characters from the name, one Replace each; the
                ' order does not matter since each call only deletes its own character. O'Neil
                ' (Jr.) becomes ONeil Jr.
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("'", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("""", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("(", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace(")", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace(",", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace(";", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("{", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("}", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("[", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("]", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("~", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("/", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("\", "")
                .CustomerName = Working_AccountDetail(index).CustomerName.Replace("=", "")
                ' Tech_Displayed falls back to the raw Tech value when the personnel lookup finds
                ' nothing.
                Working_AccountDetail(index).Tech_Displayed = Working_AccountDetail(index).Tech

                ' On a hit, the displayed ID is written both to the array row and to the
                ' Pull_Detail already added to Working_List, so the two stay alike.
                tP = IDSS.Personnel.Mgr.Get_Per(Working_AccountDetail(index).Tech)
                If IsNothing(tP) = False Then
                    Working_AccountDetail(index).Tech_Displayed = tP.Displayed_ID
                    tR.Tech_Displayed = tP.Displayed_ID

                End If

            End With
        Loop
        ' An empty queue means this batch was the last: controls are reset, the finish step runs
        ' and no further request is sent.
        If Pull_Request.Count = 0 Then
            buttPullRange.Enabled = True
            pbProgress.Visible = False
            pbProgress.Value = 0
            Pull_Calls_Weekly_Finished()
            Exit Sub
        End If
        ' Progress moves one step per decoded batch and is held at Maximum, since a ProgressBar
        ' value above Maximum throws.
        If pbProgress.Value < pbProgress.Maximum Then
            pbProgress.Value += 1
        End If
        ' Sends the next range with request code 6000. Its start and end dates are turned into
        ' text by Date_TS.get_SDT, and the reference, account, target table, selected master
        ' account number and location list go with it.
        Dim pr As Pull_Range__Detail = Pull_Request.Dequeue
        Send_Data__Phaseout(6000, 0, WCF_Engine.Sections.Accounting, my_Page_ID, {Date_TS.get_SDT(pr.Start_Date), Date_TS.get_SDT(pr.End_Date), Pull_Ref, Pull_Account, pr.Target_Table, Selected_MA.AutoNum}, Pull_Locs, Nothing)

    End Sub

    ''' <summary>
    ''' Last step of a pull, run on the UI thread. Inc_Total takes the number of rows added, the
    ''' list is redrawn and the label shows that count with nothing pending. tmrASaveCalls is
    ''' started only here, after all rows are in place.
    ''' </summary>
    Private Sub Pull_Calls_Weekly_Finished()
        Inc_Total = Working_AccountDetail_Spot
        buttPullRange.Enabled = True
        Refresh_DetailList()
        lblIncoming.Text = Inc_Total & " Calls 0 Need Saved"
        pbProgress.Visible = False
        tmrASaveCalls.Start()
    End Sub


    ''' <summary>
    ''' Progress callback for the worker thread, reached through Invoke. i is the number of days
    ''' from the start of the pull to the end of the current window.
    ''' </summary>
    Private Sub Pull_Calls_Weekly_Update(ByVal i As Integer)
        pbProgress.Value = i
        Refresh_Totals()

    End Sub

    ''' <summary>
    ''' Walks the range from dStart_Org to dEnd_Org in windows on a worker thread. Form controls are
    ''' touched only through Invoke on the form found in form_shell: once per window for progress
    ''' and once at the end for Pull_Calls_Weekly_Finished. Working_AccountDetail is first reset to
    ''' a single unused slot 0.
    ''' </summary>
    Private Sub Pull_Calls_Weekly_Thread(ByVal sLocs As Object)

        Working_AccountDetail_Spot = 0

        Dim i As Integer = 0
        Dim form_id As Byte

        form_id = FormArray_GetID(8)

        Dim sData As String = ""
        Dim Pull_Finished As Boolean = False

        ReDim Working_AccountDetail(0)
        Dim dEnd As Date
        Dim dStart As Date = dStart_Org
        ' The first window ends at 23:59:59 seven days after the start. Concatenating a midnight
        ' Date yields its date-only text, and the joined string is converted back to a Date
        ' implicitly, so this needs Option Strict off and depends on the current culture's date
        ' format.
        dEnd = dStart.AddDays(7).Date & " 23:59:59"

        Do Until Pull_Finished
            ' The last window is clamped to dEnd_Org and flags the loop to stop after it. With a
            ' start on day 0 and an end on day 19, windows end on days 7 and 15 and then are
            ' clamped to 19, reporting progress 7, 15 and 19.
            If dEnd >= dEnd_Org Then
                dEnd = dEnd_Org
                Pull_Finished = True
            End If
            CType(form_shell(form_id), frm_Accounting_Manager).Invoke(New PassIntDelegate(AddressOf CType(form_shell(form_id), frm_Accounting_Manager).Pull_Calls_Weekly_Update), CInt(DateDiff(DateInterval.Day, dStart_Org, dEnd)))
            Do Until sData = ""

                i += 1
                Working_AccountDetail_Spot += 1
                ReDim Preserve Working_AccountDetail(i)
                Working_AccountDetail(i) = DeCompile_Accountdetail(sData)
                With Working_AccountDetail(i)
                    .Total_Collected = Collect_Breakdown(i)
                    If .Paid > 0 Then
                        .Payments = .Paid & "<" & .Ref & "<??/??/??<" & .Payments
                        .Paid = 0
                    End If
                End With

                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("'", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("""", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("(", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace(")", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace(",", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace(";", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("{", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("}", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("[", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("]", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("~", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("/", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("\", "")
                Working_AccountDetail(i).CustomerName = Working_AccountDetail(i).CustomerName.Replace("=", "")

                Working_AccountDetail(i).Tech_Displayed = Working_AccountDetail(i).Tech

                For ii = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If Personnel_OLD_LIST(ii).ID.ToUpper = Working_AccountDetail(i).Tech.ToUpper Then
                        Working_AccountDetail(i).Tech_Displayed = Personnel_OLD_LIST(ii).Displayed_ID
                        Exit For
                    End If
                Next

            Loop
            ' Adding one second rolls 23:59:59 over to the next midnight. Then seven days are
            ' added and the time is set back to 23:59:59, so each later end lies eight days after
            ' the previous one.
            dEnd = dEnd.AddSeconds(1).AddDays(7).Date & " 23:59:59"
        Loop

        ' Invoke waits for the UI thread, so this thread ends only after the finish step has run.
        CType(form_shell(form_id), frm_Accounting_Manager).Invoke(New MethodInvoker(AddressOf CType(form_shell(form_id), frm_Accounting_Manager).Pull_Calls_Weekly_Finished))

    End Sub

    ''' <summary>
    ''' Builds backtick-separated text of thirteen fields, each followed by a backtick, the last one
    ''' included. Disp_Date goes through Date_TS.get_SDT and Notes through Clean_This; the other
    ''' fields use their default string conversion.
    ''' </summary>
    Private Function Compile_AccountDetail(ByRef tAccDetail As strucAccountDetail) As String

        With tAccDetail
            Compile_AccountDetail = "" &
                    .CustomerName & "`" & Date_TS.get_SDT(.Disp_Date) & "`" &
                    .Payment_Account & "`" &
                    .Paid & "`" &
                    .Paid_Status & "`" &
                    .Ref & "`" & .Acc_PO & "`" & .Acc_Mem & "`" & .Veh_Vin & "`" & .Tech & "`" & .Payments & "`" &
                    Clean_This(.Notes) & "`" & .Total_Collected & "`"

        End With

    End Function

    ''' <summary>
    ''' Takes one record from the batch with Cut at the vR_i marker, then reads its fields in a
    ''' fixed order separated by backticks. The order of the reads below is the record layout:
    ''' inserting or moving one read shifts every later field. The first seventeen rely on implicit
    ''' conversion of CutIt's result to each field's type; the last seven go through sDouble, sLong
    ''' and sGuid.
    ''' </summary>
    Private Function DeCompile_Accountdetail(ByRef sBatch As String) As strucAccountDetail
        DeCompile_Accountdetail = New strucAccountDetail
        Dim sTemp As String = Cut(sBatch, "vR_i")

        With DeCompile_Accountdetail
            .Acc_Mem = CutIt(sTemp, "`")
            .Acc_PO = CutIt(sTemp, "`")
            .CustomerName = CutIt(sTemp, "`")
            .Disp_Date = CutIt(sTemp, "`")
            .Index = CutIt(sTemp, "`")
            .Invoice = CutIt(sTemp, "`")
            .Paid = CutIt(sTemp, "`")
            .Paid_Status = CutIt(sTemp, "`")
            .Payment_Account = CutIt(sTemp, "`")
            .Ref = CutIt(sTemp, "`")
            .Status = CutIt(sTemp, "`")
            .Tech = CutIt(sTemp, "`")
            .Task = CutIt(sTemp, "`")
            .Veh_Vin = CutIt(sTemp, "`")
            .Payments = CutIt(sTemp, "`")
            .Notes = CutIt(sTemp, "`")
            .SubArea = CutIt(sTemp, "`")
            .Labor = sDouble(Cut(sTemp, "`"))
            .Parts = sDouble(Cut(sTemp, "`"))
            .Call_ID = sLong(Cut(sTemp, "`"))
            .Miles = sLong(Cut(sTemp, "`"))
            .Car_Miles = sLong(Cut(sTemp, "`"))
            .Call_UID = sGuid(Cut(sTemp, "`"))
            .Loc_ID = sLong(Cut(sTemp, "`"))
            ' Left blank here; Pull_Calls_Weekly_Thread fills it from the personnel list after
            ' decoding.
            .Tech_Displayed = ""

        End With

    End Function

    ''' <summary>
    ''' Picks a comparer for the clicked column; column 12 and any higher one sort by invoice. The
    ''' array is sorted from index 1 for GetUpperBound(0) elements, which covers every row but slot
    ''' 0. The list is then rebuilt from the sorted array.
    ''' </summary>
    Private Sub lvList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvList.ColumnClick
        Dim myDet As Object
        Select Case e.Column
            Case 0
                myDet = New zAccount_Customer

            Case 1
                myDet = New zAccount_Date

            Case 2
                myDet = New zAccount_Mem

            Case 3
                myDet = New zAccount_Invoice

            Case 4
                myDet = New zAccount_Task

            Case 5
                myDet = New zAccount_PO

            Case 6
                myDet = New zAccount_Owed

            Case 7
                myDet = New zAccount_Status

            Case 8
                myDet = New zAccount_Tech

            Case 9
                myDet = New zAccount_PaidStatus

            Case 10
                myDet = New zAccount_Paid

            Case 11
                myDet = New zAccount_Ref
            Case Else
                myDet = New zAccount_Invoice
        End Select
        System.Array.Sort(Working_AccountDetail, 1, Working_AccountDetail.GetUpperBound(0), myDet)
        Refresh_DetailList()
    End Sub

    Private Sub lvList_ItemActivate(sender As Object, e As System.EventArgs) Handles lvList.ItemActivate
        ' Activating a row changes its mark only while Alt is held; otherwise nothing happens.
        If My.Computer.Keyboard.AltKeyDown = True Then ChangeMark_Auto()
    End Sub

    ''' <summary>
    ''' Linear search of Working_List for the first call with this Guid, returning Nothing when none
    ''' matches.
    ''' </summary>
    Private Function get_Working(ByVal CUID As Guid) As Pull_Detail
        For Each pd As Pull_Detail In Working_List
            If pd.Call_UID = CUID Then
                Return pd
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Same search by PO with the string = operator; when several calls share a PO, the first in
    ''' Working_List is returned.
    ''' </summary>
    Private Function get_Working(ByVal PO As String) As Pull_Detail
        For Each pd As Pull_Detail In Working_List
            If pd.Account_PO = PO Then
                Return pd
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Prefills the dialog from column 0 of the first selected row and trims the answer. The edit
    ''' is made on a copy: Selected_Entry is compiled and decoded into a new Pull_Detail, so the
    ''' original still holds the old values when both reach Apply_Change.
    ''' </summary>
    Private Sub ChangeCustomerName(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sNewValue As String = InputBox("Enter new customer name.", "Change Customer Name", lvList.SelectedItems(0).SubItems(0).Text).Trim
        If MsgBox("Are you sure you want to change the Customer Name to " & sNewValue & "?", MsgBoxStyle.YesNo, "Change Customer Name") = MsgBoxResult.Yes Then

            Dim tR As Pull_Detail = New Pull_Detail
            tR.DeCompile(Selected_Entry.Compile)
            tR.Customer_Name = sNewValue
            Apply_Change(Selected_Entry, tR)
        End If
    End Sub

    ''' <summary>
    ''' Sends request code 6010 for the call's location, with the changed record first and the
    ''' current one second, plus the selected master account number and the call Guid. Neither
    ''' Working_List nor the list view is updated here; the label only shows that saving is under
    ''' way.
    ''' </summary>
    Private Sub Apply_Change(ByVal current As Pull_Detail, ByVal changed As Pull_Detail)
        lblIncoming.Text = "Saving Entry.."
        SendData(6010, WCF_Engine.Sections.Accounting, current.Loc_ID, my_Page_ID, {changed.Compile, current.Compile}, {Selected_MA.AutoNum}, {current.Call_UID})

    End Sub

    ''' <summary>
    ''' Same copy-and-send pattern as ChangeCustomerName, prefilled from column 5.
    ''' </summary>
    Private Sub ChangePO(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sNewValue As String = InputBox("Enter new po.", "Change PO", lvList.SelectedItems(0).SubItems(5).Text).Trim
        If MsgBox("Are you sure you want to change this po to " & sNewValue & "?", MsgBoxStyle.YesNo, "Change PO") = MsgBoxResult.Yes Then

            Dim tR As Pull_Detail = New Pull_Detail
            tR.DeCompile(Selected_Entry.Compile)
            tR.Account_PO = sNewValue
            Apply_Change(Selected_Entry, tR)
        End If

    End Sub

    ''' <summary>
    ''' Prefilled from column 2; the two records sent differ only in Account_Mem.
    ''' </summary>
    Private Sub ChangeMem(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sNewValue As String = InputBox("Enter new mem.", "Change Member Number", lvList.SelectedItems(0).SubItems(2).Text).Trim
        If MsgBox("Are you sure you want to change this member number to " & sNewValue & "?", MsgBoxStyle.YesNo, "Change Member Number") = MsgBoxResult.Yes Then

            Dim tR As Pull_Detail = New Pull_Detail
            tR.DeCompile(Selected_Entry.Compile)
            tR.Account_Mem = sNewValue
            Apply_Change(Selected_Entry, tR)
        End If

    End Sub

    ''' <summary>
    ''' Edits the Working_AccountDetail row of every selected item in place, marks it Changed and
    ''' sends nothing. A date that Fix_Date rejects stops the method before any row is touched.
    ''' </summary>
    Private Sub ChangeDates(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim d As DateTime
        If Fix_Date(InputBox("Enter Date", "Change Date(s)"), d) = False Then
            MsgBox("Bad Date", MsgBoxStyle.OkOnly, "Change Date(s)")
            Exit Sub
        End If
        Dim i As Integer
        Dim add_i As Integer
        For i = 0 To lvList.SelectedItems.Count - 1
            For add_i = 1 To Working_AccountDetail.GetUpperBound(0)
                ' Rows are matched by comparing Index with the number in subitem 12.
                If Working_AccountDetail(add_i).Index = CLng(lvList.SelectedItems(i).SubItems(12).Text) Then
                    Working_AccountDetail(add_i).Changed = True
                    Working_AccountDetail(add_i).Disp_Date = d
                    ' Shows the month and a two-digit day, so the fifth day of the third month
                    ' appears as 3/05.
                    lvList.SelectedItems(i).SubItems(1).Text = d.Month & Format(d.Day, "/00")
                    Exit For
                End If
            Next
        Next

        ' Runs once after all selected rows are updated, not once per row.
        Refresh_Changes()

    End Sub

    ''' <summary>
    ''' Gathers each selected item's Tag into Add_Payment_Jobs, which is cleared first so earlier
    ''' selections do not carry over. The payment dialog opens only when at least one item is
    ''' selected.
    ''' </summary>
    Private Sub menu__Add_Payment(ByVal sender As Object, ByVal e As System.EventArgs)

        Add_Payment_Jobs.Clear()
        For Each i_lvi As ListViewItem In lvList.SelectedItems
            Add_Payment_Jobs.Add(i_lvi.Tag)
        Next

        If Add_Payment_Jobs.Count > 0 Then
            Add_Payment_Mode = True
            New_payment_Multi()

        End If


    End Sub

    ''' <summary>
    ''' Applies one amount to all selected rows, prefilled from column 6 of the first. Each pass
    ''' looks up the call by the Guid in the item's Tag and sends its own 6010 request.
    ''' Selected_Entry is left pointing at the last selected call.
    ''' </summary>
    Private Sub menu__Change_Amt_Due(ByVal sender As Object, ByVal e As System.EventArgs)

        ' sDecimal turns the typed text into the amount; the confirmation shows it as currency in
        ' the current culture.
        Dim due_new As Decimal = sDecimal(InputBox("Enter new amount due.", "Change Amount Due", lvList.SelectedItems(0).SubItems(6).Text))

        If MsgBox("Are you sure you want to change this amount due on ALL Selected Invoices to " & String.Format("{0:c}", due_new) & "?", MsgBoxStyle.YesNo, "Change Amount Due") = MsgBoxResult.Yes Then
            For Each sel_li As ListViewItem In lvList.SelectedItems
                Selected_Entry = get_Working(CType(sel_li.Tag, Guid))

                Dim tR As New Pull_Detail
                tR.DeCompile(Selected_Entry.Compile)
                tR.Collected_Account = due_new
                Apply_Change(Selected_Entry, tR)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Single-row form of menu__Change_Amt_Due, working on Selected_Entry as it stands.
    ''' </summary>
    Private Sub ChangeRCAmt(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dNewValue As Decimal = sDecimal(InputBox("Enter new amount due.", "Change Amount Due", lvList.SelectedItems(0).SubItems(6).Text))
        If MsgBox("Are you sure you want to change this amount due to " & String.Format("{0:c}", dNewValue) & "?", MsgBoxStyle.YesNo, "Change Amount Due") = MsgBoxResult.Yes Then

            Dim tR As New Pull_Detail
            tR.DeCompile(Selected_Entry.Compile)
            tR.Collected_Account = dNewValue
            Apply_Change(Selected_Entry, tR)
        End If

    End Sub

    ''' <summary>
    ''' Public way to set an amount from outside the form. It finds the first list item whose column
    ''' 12, read with Val, equals lID, then the array row with that Index; it sets Payment_Account,
    ''' marks the row Changed and shows the amount as currency. Only that first matching item is
    ''' tried, and without a matching row nothing changes. Val gives 0 for text that is not numeric,
    ''' so an lID of 0 can match such items.
    ''' </summary>
    Public Sub ChangeRCAmt_Remotely(ByVal dAmt As Double, ByVal lID As Long)

        Dim lvi As ListViewItem
        Dim i As Integer
        For Each lvi In lvList.Items
            If CLng(Val(lvi.SubItems(12).Text)) = lID Then
                For i = 1 To Working_AccountDetail.GetUpperBound(0)
                    If Working_AccountDetail(i).Index = lID Then
                        Working_AccountDetail(i).Changed = True
                        Working_AccountDetail(i).Payment_Account = dAmt
                        lvi.SubItems(6).Text = String.Format("{0:c}", dAmt)
                        Refresh_Changes()
                        Exit Sub
                    End If

                Next
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' sLong reads the typed invoice number, and the confirmation shows the parsed value rather
    ''' than the raw text.
    ''' </summary>
    Private Sub ChangeInvoice(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dNewValue As Long = sLong(InputBox("Enter new invoice number.", "Change Invoice", lvList.SelectedItems(0).SubItems(3).Text))
        If MsgBox("Are you sure you want to change this invoice to " & dNewValue & "?", MsgBoxStyle.YesNo, "Change Invoice") = MsgBoxResult.Yes Then

            Dim tR As New Pull_Detail
            tR.DeCompile(Selected_Entry.Compile)
            tR.Invoice_Number = dNewValue
            Apply_Change(Selected_Entry, tR)
        End If

    End Sub

    ''' <summary>
    ''' Needs a nonzero Selected_Invoice and a selection. Sets Account_Paid to 5 on a copy and sends
    ''' it; Change_BadDebt_Remove sets it to 2 the same way.
    ''' </summary>
    Private Sub Change_BadDebt(ByVal sender As Object, ByVal e As System.EventArgs)
        If Selected_Invoice = 0 OrElse lvList.SelectedItems.Count = 0 Then Exit Sub

        Dim tR As New Pull_Detail
        tR.DeCompile(Selected_Entry.Compile)
        tR.Account_Paid = 5
        Apply_Change(Selected_Entry, tR)

    End Sub

    ''' <summary>
    ''' Same guard as the bad debt handlers; beeps as the only sign the PO was copied.
    ''' </summary>
    Private Sub menu__Clipboard_PO(ByVal sender As Object, ByVal e As System.EventArgs)

        If Selected_Invoice = 0 OrElse lvList.SelectedItems.Count = 0 Then Exit Sub
        System.Windows.Forms.Clipboard.SetText(Selected_Entry.Account_PO)
        Beep()

    End Sub

    Private Sub Change_BadDebt_Remove(ByVal sender As Object, ByVal e As System.EventArgs)
        If Selected_Invoice = 0 OrElse lvList.SelectedItems.Count = 0 Then Exit Sub

        Dim tR As New Pull_Detail
        tR.DeCompile(Selected_Entry.Compile)
        tR.Account_Paid = 2
        Apply_Change(Selected_Entry, tR)

    End Sub

    ''' <summary>
    ''' The clicked menu text must equal a personnel entry's Per_Name, a dash and its Displayed_ID.
    ''' </summary>
    Private Sub ChangeTech(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sNewTech As String = CType(sender, System.Windows.Forms.MenuItem).Text
        Dim i As Integer
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(i).Per_Name & " - " & Personnel_OLD_LIST(i).Displayed_ID = sNewTech Then
                Exit For
            End If
        Next

        ' With no match the For loop leaves i one past the upper bound; an upper bound of 4 leaves
        ' i at 5, which this check catches.
        If i > Personnel_OLD_LIST.GetUpperBound(0) Then
            MsgBox("Tech Not Found", MsgBoxStyle.OkOnly, "Change Tech")
            Exit Sub
        End If

        ' Only the first selected row is changed, in place and flagged Changed: Tech gets the ID,
        ' while column 8 and Tech_Displayed get the displayed ID.
        For i2 = 1 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(i2).Index = CLng(lvList.SelectedItems(0).SubItems(12).Text) Then
                Working_AccountDetail(i2).Changed = True
                Working_AccountDetail(i2).Tech = Personnel_OLD_LIST(i).ID
                Working_AccountDetail(i2).Tech_Displayed = Personnel_OLD_LIST(i).Displayed_ID
                lvList.SelectedItems(0).SubItems(8).Text = Personnel_OLD_LIST(i).Displayed_ID
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

End Class
