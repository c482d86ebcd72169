''' <summary>
''' Lists, edits and records payments against payables fetched from a web service for a chosen date
''' range and set of locations. A refresh starts a worker thread that fetches one delimited text
''' block into sBulk, then hands control back to the UI thread, where Data_Arrived splits it into
''' the Payable array and Refresh_List fills lvItems. Payable keeps index 0 empty, and the selected
''' row is tracked by its array index in Selected_Payable, which the edit, payment and delete
''' handlers read, so a row must be selected first. Each edit changes one record, sends the whole
''' record through Payable__Compile to the service, and on success updates only the row whose UID
''' matches in column 0. Payments live as date, amount and check triples in Amt_Paid_List, and
''' Amt_Paid is recomputed from that list by Get_Total rather than sent.
''' </summary>
Public Class frm_Accounting_Payables
#Region "Accounting Payables"
	''' <summary>
	''' One payable in the field order Data_Arrived reads and Payable__Compile writes; Amt_Paid is
	''' the only field not sent, being derived from Amt_Paid_List.
	''' </summary>
	Private Structure strucPayable
		Public UID As Long
		Public DT_Stamp As DateTime
		Public Amt_Owned As Double
		Public Amt_Paid_List As String
		Public Amt_Paid As Double
		Public Recipient As String
		Public Reference As String
		Public Notes As String
		Public Invoice_Detail As String
		Public Loc_ID As Single
	End Structure
	''' <summary>
	''' Loaded payables; index 0 is never filled with data, so every loop runs from 1 and a
	''' Selected_Payable of 0 means nothing is selected.
	''' </summary>
	Private Payable(0) As strucPayable
	''' <summary>
	''' Check number entered on the last payment plus one, offered by txtPaidNumber_Enter; 0 means
	''' there is no suggestion.
	''' </summary>
	Private Last_Check As Integer = 0
	''' <summary>
	''' Query range set by the refresh button and read by Load_data on the worker thread.
	''' </summary>
	Private dStart As DateTime
	Private dEnd As DateTime
    ''' <summary>
    ''' Location filter sent to the service: a count followed by IDs, each ended by "&lt;". It stays
    ''' empty until the locations panel is accepted, and while empty, refresh is blocked.
    ''' </summary>
    Private sLocs As String = ""
    ''' <summary>
    ''' Raw reply from the service; Data_Arrived consumes it piece by piece until it is empty.
    ''' </summary>
    Private sBulk As String
    Private Selected_ID As Long
    ''' <summary>
    ''' Array index of the selected payable, set by lvItems_SelectedIndexChanged and read by the
    ''' edit handlers; 0 when none.
    ''' </summary>
    Private Selected_Payable As Integer
    ''' <summary>
    ''' True while the payments list is locked; False while payments may be removed by double click.
    ''' </summary>
    Private oPayment_Edit As Boolean = True


	Private Sub frm_Accounting_Payables_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Loads the form and sets ups the different default settings and grabs any relivent information
		Me.Icon = My.Resources.icon_report
		Call IDSS.Core.setDefault_Font(Me)

		Dim I As Integer
		Dim Item As ListViewItem

		lvLocations.Items.Add("*ALL*")
        ' Locs.Location is read from index 1, so its element 0 is skipped.
        For I = 1 To Locs.Location.GetUpperBound(0)
            Item = New ListViewItem(Locs.Location(I).Loc_Name)
            Item.SubItems.Add(Locs.Location(I).ID_Num)
            lvLocations.Items.Add(Item)
            cmbLocation.Items.Add(Locs.Location(I).Loc_Name)
        Next I

        ' This is the first day of the previous month; AddMonths rolls the year back in January.
        ' The text is built in the current culture and later parsed back by bravebexStart_Click
        ' through an implicit conversion that follows the current culture.
        bravebexStart.Text = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1).ToShortDateString()
        bravebexEnd.Text = (Now.Date)

        dtp_NewPayable.Value = Now

    End Sub
	Private Sub pbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbClose.Click
		pDateChange.Visible = False
	End Sub
	Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
		pDateChange.Visible = False
	End Sub
	Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
		bravebexStart.Text = dtp_Start.Value.Date
		bravebexEnd.Text = dtp_End.Value.Date
		pDateChange.Visible = False
	End Sub
	''' <summary>
	''' Handles both date labels: loads the pickers from the label text, with the start at midnight
	''' and the end at the last second of its day, then opens the panel; buttAccept_Click writes the
	''' chosen dates back.
	''' </summary>
	Private Sub bravebexStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bravebexStart.Click, bravebexEnd.Click
		dtp_Start.Value = bravebexStart.Text & " 00:00:00"
		dtp_End.Value = bravebexEnd.Text & " 23:59:59"
		pDateChange.Visible = True
	End Sub
	Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
		'Refreshes views for this form
		dStart = (dtp_Start.Value.Date) & " 00:00:00"
		dEnd = (dtp_End.Value.Date) & " 23:59:59"
		dtpPaidDate.Value = Now

		lvItems.Items.Clear()
		sBulk = ""
		' sLocs stays empty until buttAccept_Locs_Click runs; even with no location checked it
		' becomes "0<", which passes this check.
		If sLocs = "" Then
			'Make user select a location
			ToolStripButton1.BackColor = Color.Orange
			MessageBox.Show("You must select a location before refreshing", "Refresh", MessageBoxButtons.OK)
			Exit Sub
		End If
		' The button stays disabled until Data_Arrived re-enables it, so no second fetch can be
		' started from it while one runs.
		ToolStripButton3.Enabled = False
		Dim t As New Threading.Thread(AddressOf Load_data)
		t.Start()

	End Sub
	''' <summary>
	''' Runs on the worker thread, so the service call blocks here rather than on the UI thread.
	''' Control returns through Invoke because Data_Arrived touches controls, which must be used on
	''' the thread that owns them.
	''' </summary>
	Private Sub Load_data()
		'Loads in data
		sBulk = ws_torbeRia.Accounts_Payable__GetData("YOUR_SERVICE_KEY", dStart, dEnd, sLocs)
		Me.Invoke(New MethodInvoker(AddressOf Data_Arrived))

	End Sub
	Public Sub Data_Arrived()
		ToolStripButton3.Enabled = True

		Dim i As Integer
		Dim s As String

		' Resets to the empty placeholder; the rows were already cleared by the refresh, and
		' Refresh_List only appends.
		ReDim Payable(0)
		i = 0
		' Each pass takes one record ended by "ǵ" off sBulk. The loop ends only when sBulk is
		' empty, so it depends on CutIt removing the piece it returns; ReDim Preserve grows the
		' array by one per record.
		Do Until sBulk = ""
			s = CutIt(sBulk, "ǵ")
			i += 1
			ReDim Preserve Payable(i)

			With Payable(i)
				' Fields are read in the order Payable__Compile writes them; Val turns a missing
				' or non-numeric field into 0.
				.UID = Val(CutIt(s, "Ǵ"))
				' The date text is converted to DateTime by the current culture's rules.
				.DT_Stamp = CutIt(s, "Ǵ")
				.Amt_Owned = Val(CutIt(s, "Ǵ"))
				.Amt_Paid_List = CutIt(s, "Ǵ")
				.Recipient = CutIt(s, "Ǵ")
				.Reference = CutIt(s, "Ǵ")
				.Notes = CutIt(s, "Ǵ")
				.Invoice_Detail = CutIt(s, "Ǵ")
				.Loc_ID = Val(CutIt(s, "Ǵ"))

				' Amt_Paid isn't sent by the service; it is summed from the payment list.
				.Amt_Paid = Get_Total(.Amt_Paid_List)
			End With
		Loop
		Call Refresh_List()

	End Sub
	''' <summary>
	''' Sums the amounts in a payment list of date, amount and check triples, each piece ended by
	''' "&lt;". For date&lt;$1,200.50&lt;1001&lt;date&lt;300&lt;1002&lt; the middle pieces give
	''' 1200.5 and 300, a total of 1500.5. The "$" and "," are removed first because Val stops at
	''' the first character it can't read: Val("1,200.50") is 1.
	''' </summary>
	Private Function Get_Total(ByVal s As String) As Double
		Dim Total As Double = 0

		Do Until s = ""
			'date
			CutIt(s, "<")
			Total += Val(CutIt(s, "<").Replace("$", "").Replace(",", ""))
			'check number
			CutIt(s, "<")
		Loop

		Return Total
	End Function
	Private Sub Refresh_List()
		'Adds every loaded payable to the list

		Dim i As Integer

		For i = 1 To Payable.GetUpperBound(0)
			Refresh_List__Add(Payable(i))
		Next i
	End Sub
	''' <summary>
	''' Builds the row whose columns the edit handlers later update by index: 0 UID, 1 billed date,
	''' 2 owed, 3 paid, 4 recipient, 5 reference, 6 notes, 7 invoice detail. Column 0 holds the UID
	''' text, the key every handler matches rows by.
	''' </summary>
	Private Sub Refresh_List__Add(ByRef o As strucPayable)
		Dim Item As New ListViewItem(o.UID)
		Item.SubItems.Add(o.DT_Stamp.Date)
		Item.SubItems.Add(String.Format("{0:c}", o.Amt_Owned))
		Item.SubItems.Add(String.Format("{0:c}", o.Amt_Paid))
		Item.SubItems.Add(o.Recipient)
		Item.SubItems.Add(o.Reference)
		Item.SubItems.Add(o.Notes)
		Item.SubItems.Add(o.Invoice_Detail)


		' Colour rule, repeated in the two payment handlers. Equality is tested first, so owed 0
		' and paid 0 shows as paid in full. Owed 100 and paid 40 is partly paid, owed 100 and paid
		' 0 is not paid, and owed 100 and paid 120 is overpaid. A negative Amt_Paid below
		' Amt_Owned matches no branch and keeps the default colour.
		If o.Amt_Owned = o.Amt_Paid Then
			Item.BackColor = tsbuttColor_PaidFull.BackColor
		ElseIf (o.Amt_Owned > o.Amt_Paid) And (o.Amt_Paid > 0) Then
			Item.BackColor = tsbuttColor_NotFullyPaid.BackColor
		ElseIf o.Amt_Paid = 0 Then
			Item.BackColor = tsbuttColor_NotPaid.BackColor
		ElseIf o.Amt_Paid > o.Amt_Owned Then
			Item.BackColor = tsbuttColor_OverPaid.BackColor
		End If

		lvItems.Items.Add(Item)
	End Sub
	Private Sub buttAccept_Locs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept_Locs.Click
		'Builds a string of the selected location IDs, led by their count.  If *ALL* is checked,
		'every location is used.
		Dim z As Byte = 0
		Dim i As Integer

		sLocs = ""
		' With *ALL* unchecked only the checked rows are taken, and *ALL* is not among them. For
		' example, IDs 3 and 7 checked give "2<3<7<" once the count is put in front.
		If lvLocations.Items(0).Checked = False Then
			For i = 0 To lvLocations.CheckedItems.Count - 1
				z += 1
				sLocs &= lvLocations.CheckedItems(i).SubItems(1).Text & "<"
			Next i
		Else
			'The selected could be made up of multigple locations, therefore multiple ID's
			For i = 1 To lvLocations.Items.Count - 1
				z += 1
				sLocs &= lvLocations.Items(i).SubItems(1).Text & "<"
			Next i
		End If
		sLocs = z & "<" & sLocs
		ToolStripButton1.BackColor = SystemColors.Control
		pLocs.Visible = False
		ToolStripButton1.Text = "Locations Selected"

	End Sub
	Private Sub buttClose_Locs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose_Locs.Click
		pLocs.Visible = False
	End Sub
	Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
		pLocs.Visible = True
	End Sub
	''' <summary>
	''' The menu opens only after a right click with a selection that resolved to a loaded payable;
	''' each item calls a handler that works on Selected_Payable.
	''' </summary>
	Private Sub lvItems_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvItems.MouseUp
		If e.Button = Windows.Forms.MouseButtons.Right Then
            If lvItems.SelectedItems.Count = 0 Then Exit Sub
            If Selected_Payable = 0 Then Exit Sub
            Dim M As New ContextMenu
            M.MenuItems.Add("Add Payment", (Sub() Payment__Add()))
            M.MenuItems.Add("-")

            Dim SM As New MenuItem("Change")
            SM.MenuItems.Add("Billed Date", (Sub() Change__BilledDate()))
            SM.MenuItems.Add("Amount Owed", (Sub() Change__Amount_Owed()))
            SM.MenuItems.Add("Recipient", (Sub() Change__Recipient()))
            SM.MenuItems.Add("Reference", (Sub() Change__Reference()))
            M.MenuItems.Add(SM)

            M.MenuItems.Add("-")
            M.MenuItems.Add("Delete Payable", (Sub() Payable__Delete()))

            M.Show(CType(sender, Control), e.Location)
		End If
	End Sub
	''' <summary>
	''' Opens the date panel with the current billed date; buttAccept_CD_Click saves the new one.
	''' </summary>
	Private Sub Change__BilledDate()
        dtpNewDate.Value = Payable(Selected_Payable).DT_Stamp
        pChangeDate.Visible = True
        dtpNewDate.Focus()
    End Sub
    ''' <summary>
    ''' Sends the stored record at index i.
    ''' </summary>
    Private Function Payable__Update(ByVal i As Integer) As Boolean
        Return Payable__Update(Payable(i))
    End Function
	''' <summary>
	''' Sends any record, so the payment handlers can send a changed copy and store it only after
	''' the service accepts it. The service's Boolean reply is passed back, and on False callers
	''' stop before touching the list.
	''' </summary>
	Private Function Payable__Update(ByVal oP As strucPayable) As Boolean
        Return ws_torbeRia.Accounts_Payable__Update("YOUR_SERVICE_KEY", Payable__Compile(oP))
    End Function
	''' <summary>
	''' One record as Data_Arrived reads it: the fields in its order, each ended by "Ǵ", and "ǵ"
	''' ending the record.
	''' </summary>
	Private Function Payable__Compile(ByVal o As strucPayable) As String
		' Str writes numbers with a "." decimal and a leading space for positive values, hence the
		' Trim: 1200.5 gives "1200.5", which Val reads back. The date is written as text in the
		' current culture, the same rules Data_Arrived uses to read it.
		Return o.UID & "Ǵ" & o.DT_Stamp & "Ǵ" & Str(o.Amt_Owned).Trim & "Ǵ" & o.Amt_Paid_List & "Ǵ" & o.Recipient & "Ǵ" & o.Reference & "Ǵ" & o.Notes & "Ǵ" & o.Invoice_Detail & "Ǵ" & Str(o.Loc_ID).Trim & "Ǵ" & "ǵ"
	End Function
    Private Sub Change__Amount_Owed()

        ' Val reads the reply, so an empty reply or a cancelled InputBox gives 0, which the
        ' confirm then shows as the new amount before anything changes.
        Dim A As Double = Val(InputBox("Change amount owed from " & String.Format("{0:c}", Payable(Selected_Payable).Amt_Owned) & " to?", "Change Amount Owed", Format(Payable(Selected_Payable).Amt_Owned, "######.##")))
        If MessageBox.Show("Are you sure you want to change it to " & String.Format("{0:c}", A) & "?", "Change Amount Owed", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Payable(Selected_Payable).Amt_Owned = A

        If Me.Payable__Update(Selected_Payable) = False Then Exit Sub

        ' Rows are matched by UID because list order need not follow array order; CLng needs
        ' column 0 to hold a number, which Refresh_List__Add provides.
        For Each v As ListViewItem In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                v.SubItems(2).Text = String.Format("{0:c}", Payable(Selected_Payable).Amt_Owned)
                Exit For
            Else
                Continue For
            End If
        Next v

    End Sub
    Private Sub Change__Recipient()

        ' Same steps as Change__Amount_Owed for the recipient text; a cancelled InputBox gives an
        ' empty name, which the confirm still offers.
        Dim A As String = InputBox("Change recipient from " & Payable(Selected_Payable).Recipient & " to?", "Change Recipient", Payable(Selected_Payable).Recipient)
        If MessageBox.Show("Are you sure you want to change it to " & A & "?", "Change Recipient", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Payable(Selected_Payable).Recipient = A

        If Me.Payable__Update(Selected_Payable) = False Then Exit Sub

        For Each v As ListViewItem In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                v.SubItems(4).Text = Payable(Selected_Payable).Recipient
                Exit For
            Else
                Continue For
            End If
        Next v

    End Sub
	Private Sub Change__Reference()

        ' Same steps for the reference, shown in column 5.
        Dim A As String = InputBox("Change reference from " & Payable(Selected_Payable).Reference & " to?", "Change Reference", Payable(Selected_Payable).Reference)
        If MessageBox.Show("Are you sure you want to change it to " & A & "?", "Change Reference", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Payable(Selected_Payable).Reference = A

        If Me.Payable__Update(Selected_Payable) = False Then Exit Sub

        For Each v As ListViewItem In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                v.SubItems(5).Text = Payable(Selected_Payable).Reference
                Exit For
            Else
                Continue For
            End If
        Next v

    End Sub
	Private Sub Payable__Delete()
        If MessageBox.Show("Are you sure you want to delete this payable?" & vbCrLf & vbCrLf & Payable(Selected_Payable).Recipient & " " & String.Format("{0:c}", Payable(Selected_Payable).Amt_Owned), "Delete Payable", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The service deletes by UID first; the row and the record change only if it returns True.
        If ws_torbeRia.Accounts_Payable__Delete("YOUR_SERVICE_KEY", Payable(Selected_Payable).UID) = False Then Exit Sub

        For Each v As ListViewItem In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                lvItems.Items.Remove(v)
                Exit For
            End If
        Next v
        ' The record stays in the array with no UID, so no row matches it again.
        Payable(Selected_Payable) = New strucPayable
        Selected_Payable = 0
        lvPayments.Items.Clear()
    End Sub
    Private Sub Payment__Add()

        ' Prefills the outstanding balance: owed 250 and paid 100 offers 150. When nothing is left
        ' or the payable is overpaid, the box starts empty; buttAccept_Paid_Click does the saving.
        If Payable(Selected_Payable).Amt_Owned - Payable(Selected_Payable).Amt_Paid > 0 Then
            txtPaidAmt.Text = Format(Payable(Selected_Payable).Amt_Owned - Payable(Selected_Payable).Amt_Paid, "########.##")
        Else
            txtPaidAmt.Text = ""
        End If
        pApplyPayment.Visible = True
        txtPaidAmt.Focus()
        txtPaidAmt.SelectAll()

    End Sub
	Private Sub lvItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvItems.SelectedIndexChanged
        If lvItems.SelectedItems.Count = 0 Then Exit Sub
        lvPayments.Items.Clear()

        Selected_ID = 0
        Selected_Payable = 0

        Dim i As Integer
        ' Finds the array index of the selected row by its UID. If nothing matches,
        ' Selected_Payable stays 0 and the method returns with the detail boxes unchanged.
        For i = 1 To Payable.GetUpperBound(0)
            If CLng(lvItems.SelectedItems(0).Text) = Payable(i).UID Then
                Selected_ID = Payable(i).UID
                Selected_Payable = i
                Exit For
            End If
        Next i

        If Selected_Payable = 0 Then Exit Sub

        ' After Exit For, i still holds the matched index, so it equals Selected_Payable here.
        txtNotes.Text = Payable(i).Notes
        txtInvoiceDetail.Text = Payable(i).Invoice_Detail

        Dim s As String = Payable(i).Amt_Paid_List
        ' Shows each date, amount and check triple as one row. The amount is re-read and formatted
        ' as currency, so pbEdit_Payments_Click strips the currency marks again when it rebuilds
        ' the list.
        Do Until s = ""
            Dim Item As New ListViewItem(CutIt(s, "<"))
            Item.SubItems.Add(String.Format("{0:c}", Val(CutIt(s, "<").Replace("$", "").Replace(",", ""))))
            Item.SubItems.Add(CutIt(s, "<"))
            lvPayments.Items.Add(Item)
        Loop

    End Sub
	Private Sub pbClose_Locs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbClose_Locs.Click
		pLocs.Visible = False
	End Sub
	Private Sub pbEdit_Detail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit_Detail.Click
        ' The button toggles. The first click unlocks the box and shows the save image; the second
        ' click stores the text, sends the record and relocks. If the service fails, the box stays
        ' editable so the save can be retried.
        If txtInvoiceDetail.ReadOnly = True Then
            pbEdit_Detail.Image = My.Resources.pSave
            txtInvoiceDetail.ReadOnly = False
        Else
            Payable(Selected_Payable).Invoice_Detail = txtInvoiceDetail.Text
            If Me.Payable__Update(Selected_Payable) = False Then Exit Sub
            For Each v As ListViewItem In lvItems.Items
                If CLng(v.Text) = Payable(Selected_Payable).UID Then
                    v.SubItems(7).Text = Payable(Selected_Payable).Invoice_Detail
                    Exit For
                Else
                    Continue For
                End If
            Next v
            pbEdit_Detail.Image = My.Resources.pEdit
            txtInvoiceDetail.ReadOnly = True
        End If

    End Sub
	Private Sub pbEdit_Notes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit_Notes.Click

        ' Same toggle for the notes, shown in column 6.
        If txtNotes.ReadOnly = True Then
            pbEdit_Notes.Image = My.Resources.pSave
            txtNotes.ReadOnly = False
        Else
            Payable(Selected_Payable).Notes = txtNotes.Text
            If Me.Payable__Update(Selected_Payable) = False Then Exit Sub
            For Each v As ListViewItem In lvItems.Items
                If CLng(v.Text) = Payable(Selected_Payable).UID Then
                    v.SubItems(6).Text = Payable(Selected_Payable).Notes
                    Exit For
                Else
                    Continue For
                End If
            Next v
            pbEdit_Notes.Image = My.Resources.pEdit
            txtNotes.ReadOnly = True
        End If

    End Sub
	Private Sub pbClose_CD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbClose_CD.Click
		pChangeDate.Visible = False
	End Sub
	Private Sub buttClose_CD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttClose_CD.Click
		pChangeDate.Visible = False
	End Sub
	Private Sub buttAccept_CD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttAccept_CD.Click
        ' Disabled while the service call runs, and re-enabled on both the failure and the success
        ' path.
        buttAccept_CD.Enabled = False

        Payable(Selected_Payable).DT_Stamp = dtpNewDate.Value
        If Payable__Update(Selected_Payable) = False Then
            buttAccept_CD.Enabled = True
            Exit Sub
        End If

        For Each v As ListViewItem In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                ' Only the date part is shown, as in Refresh_List__Add.
                v.SubItems(1).Text = Payable(Selected_Payable).DT_Stamp.Date
                Exit For
            Else
                Continue For
            End If
        Next v

        buttAccept_CD.Enabled = True
        pChangeDate.Visible = False

    End Sub
    Private Sub pbClose_Paid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbClose_Paid.Click
        pApplyPayment.Visible = False
    End Sub
	Private Sub buttClose_Paid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttClose_Paid.Click
		pApplyPayment.Visible = False
	End Sub
    ''' <summary>
    ''' Adds one payment: appends a date, amount and check triple to a copy of the record, sends the
    ''' copy, and stores it only if the service accepts it.
    ''' </summary>
    Private Sub buttAccept_Paid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttAccept_Paid.Click
        buttAccept_Paid.Enabled = False

        Dim s As String = "", p As strucPayable
        Dim v As ListViewItem

        'add to list of payments in amt_paid_List
        s &= dtpPaidDate.Value.Date & "<"
        ' Currency marks are stripped so Get_Total can read the amount; "$1,250.00" is stored as
        ' "1250.00".
        s &= txtPaidAmt.Text.Replace("$", "").Replace(",", "") & "<"
        s &= txtPaidNumber.Text & "<"

        p = New strucPayable
        ' strucPayable is a structure, so p is a copy, and Payable is untouched until the
        ' assignment after a successful update.
        p = Payable(Selected_Payable)
        p.Amt_Paid_List &= s

        If Me.Payable__Update(p) = False Then
            buttAccept_Paid.Enabled = True
            Exit Sub
        End If

        Payable(Selected_Payable) = p
        v = New ListViewItem(dtpPaidDate.Value.Date)
        v.SubItems.Add(String.Format("{0:c}", Val(txtPaidAmt.Text.Replace("$", "").Replace(",", ""))))
        v.SubItems.Add(txtPaidNumber.Text)
        lvPayments.Items.Add(v)
        ' The total is recomputed from the whole list rather than added to, so it matches what
        ' Data_Arrived would compute.
        Payable(Selected_Payable).Amt_Paid = Get_Total(Payable(Selected_Payable).Amt_Paid_List)


        v = New ListViewItem
        'update total paid
        For Each v In lvItems.Items
            If CLng(v.Text) = Payable(Selected_Payable).UID Then
                v.SubItems(3).Text = String.Format("{0:c}", Payable(Selected_Payable).Amt_Paid)

                If Payable(Selected_Payable).Amt_Owned = Payable(Selected_Payable).Amt_Paid Then
                    'Paid in full
                    v.BackColor = tsbuttColor_PaidFull.BackColor
                ElseIf (Payable(Selected_Payable).Amt_Owned > Payable(Selected_Payable).Amt_Paid) And (Payable(Selected_Payable).Amt_Paid > 0) Then
                    'Not fully paid.  Paid balance
                    v.BackColor = tsbuttColor_NotFullyPaid.BackColor
                ElseIf Payable(Selected_Payable).Amt_Paid = 0 Then
                    'Not paid
                    v.BackColor = tsbuttColor_NotPaid.BackColor
                ElseIf Payable(Selected_Payable).Amt_Paid > Payable(Selected_Payable).Amt_Owned Then
                    'Overpayment
                    v.BackColor = tsbuttColor_OverPaid.BackColor
                End If
                Exit For
            Else
                Continue For
            End If
        Next v

        ' Remembers the next check number: entering 1042 makes 1043 the suggestion, and an empty
        ' or non-numeric entry gives 1.
        Last_Check = Val(txtPaidNumber.Text)
        Last_Check += 1
        txtPaidNumber.Text = ""
        pApplyPayment.Visible = False
        buttAccept_Paid.Enabled = True

    End Sub
    Private Sub txtPaidNumber_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaidNumber.Enter
        ' Fills in the next check number only when the box is empty and a number was remembered.
        If (Last_Check = 0) Or (txtPaidNumber.Text <> "") Then Exit Sub
        txtPaidNumber.Text = Last_Check
        txtPaidNumber.SelectAll()
    End Sub
    Private Sub txtPaidNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPaidNumber.KeyDown
        ' Enter moves focus to the accept button without pressing it.
        If e.KeyCode = Keys.Enter Then buttAccept_Paid.Focus()
    End Sub
    Private Sub txtPaidNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaidNumber.TextChanged
    End Sub
	Private Sub txtPaidAmt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPaidAmt.KeyDown
		' Enter moves from the amount to the check number, the order in which the payment panel is
		' filled.
		If e.KeyCode = Keys.Enter Then txtPaidNumber.Focus()
	End Sub
	Private Sub txtPaidAmt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaidAmt.TextChanged
	End Sub
    Private Sub tsbuttExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbuttExcel.Click
        ' Exports the payables list as it is currently shown.
        IDSS.Export_PHASEOUT.v2(lvItems, "Payables", "", "")
    End Sub
	''' <summary>
	''' Toggle for the payment list. Unlocking allows removal by double click. Saving rebuilds
	''' Amt_Paid_List from the remaining rows, recomputes Amt_Paid and sends a copy. If the service
	''' fails, the list stays unlocked and the stored record is unchanged.
	''' </summary>
	Private Sub pbEdit_Payments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit_Payments.Click

        If oPayment_Edit = True Then
            'Is locked... so show the save image and allow payments to be removed
            pbEdit_Payments.Image = My.Resources.pSave
            oPayment_Edit = False
            lvPayments.BackColor = SystemColors.Window

        Else
            'Is being edited... so save the payment list and lock it
            Dim p As strucPayable
            Dim v As ListViewItem
            Dim s As String = ""

            'build the list of payments for amt_paid_List
            For Each v In lvPayments.Items
                s &= v.SubItems(0).Text & "<"
                ' Row amounts are currency text, so "$" and "," are removed to keep them readable
                ' by Get_Total.
                s &= v.SubItems(1).Text.Replace("$", "").Replace(",", "") & "<"
                s &= v.SubItems(2).Text & "<"
            Next

            p = New strucPayable
            p = Payable(Selected_Payable)
            p.Amt_Paid_List = s
            p.Amt_Paid = Get_Total(s)

            If Me.Payable__Update(p) = True Then
                Payable(Selected_Payable) = p
                For Each v In lvItems.Items
                    If CLng(v.Text) = Payable(Selected_Payable).UID Then
                        v.SubItems(3).Text = String.Format("{0:c}", Payable(Selected_Payable).Amt_Paid)

                        If Payable(Selected_Payable).Amt_Owned = Payable(Selected_Payable).Amt_Paid Then
                            'Paid in full
                            v.BackColor = tsbuttColor_PaidFull.BackColor
                        ElseIf (Payable(Selected_Payable).Amt_Owned > Payable(Selected_Payable).Amt_Paid) And (Payable(Selected_Payable).Amt_Paid > 0) Then
                            'Not fully paid.  Paid balance
                            v.BackColor = tsbuttColor_NotFullyPaid.BackColor
                        ElseIf Payable(Selected_Payable).Amt_Paid = 0 Then
                            'Not paid
                            v.BackColor = tsbuttColor_NotPaid.BackColor
                        ElseIf Payable(Selected_Payable).Amt_Paid > Payable(Selected_Payable).Amt_Owned Then
                            'Overpayment
                            v.BackColor = tsbuttColor_OverPaid.BackColor
                        End If
                        Exit For
                    Else
                        Continue For
                    End If
                Next v
                lvPayments.BackColor = SystemColors.Control
                pbEdit_Payments.Image = My.Resources.pEdit
                oPayment_Edit = True
            End If
        End If

    End Sub
	''' <summary>
	''' Removes the row only from the list view; nothing is sent until pbEdit_Payments_Click saves
	''' the list.
	''' </summary>
	Private Sub lvPayments_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvPayments.MouseDoubleClick
        If oPayment_Edit = True Then Exit Sub
        If lvPayments.SelectedItems.Count = 0 Then Exit Sub

        'remove if confirm
        If MessageBox.Show("Are you sure you want to remove this payment?" & vbCrLf & vbCrLf & "Date: " & lvPayments.SelectedItems(0).Text & vbCrLf & "Amount: " & lvPayments.SelectedItems(0).SubItems(1).Text & vbCrLf & "Check: " & lvPayments.SelectedItems(0).SubItems(2).Text, "Remove Payment", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        lvPayments.Items.Remove(lvPayments.SelectedItems(0))
    End Sub
	Private Sub lvPayments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPayments.SelectedIndexChanged

	End Sub
    Private Sub buttClose_NewPayable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttClose_NewPayable.Click
        pNewPayable.Visible = False
    End Sub
    Private Sub pbClose_NewPayable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbClose_NewPayable.Click
        pNewPayable.Visible = False
    End Sub
    Private Sub buttAccept_Payble_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttAccept_Payble.Click
        buttAccept_Payble.Enabled = False
        Dim i As Integer, p As strucPayable
        p = New strucPayable

        'Locations
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).Loc_Name = cmbLocation.Text Then
                Exit For
            End If
        Next i

        If i > Locs.Location.GetUpperBound(0) Then
            MessageBox.Show("You must select a location", "Add Payable", MessageBoxButtons.OK)
            cmbLocation.Focus()
            buttAccept_Payble.Enabled = True
            Exit Sub
        Else
            p.Loc_ID = Locs.Location(i).ID_Num
        End If
        ' "$" and "," are stripped before Val, as elsewhere; an empty box gives 0.
        p.Amt_Owned = Val(txtAmtOwed.Text.Replace("$", "").Replace(",", "").Trim)
        p.Amt_Paid = 0
        p.Amt_Paid_List = ""
        p.DT_Stamp = dtp_NewPayable.Value
        ' Text fields pass through Clean_Key before being joined into the record.
        p.Invoice_Detail = Clean_Key(txtNewInvoice.Text)
        p.Notes = Clean_Key(txtNewNotes.Text)
        p.Recipient = Clean_Key(txtRecipient.Text)
        p.Reference = Clean_Key(txtReference.Text)

        ' The service returns the new UID, or 0 when the insert fails; i is reused to hold it.
        i = ws_torbeRia.Accounts_Payable__Insert("YOUR_SERVICE_KEY", Payable__Compile(p))
        If i = 0 Then
            buttAccept_Payble.Enabled = True
            Exit Sub
        End If

        p.UID = i

        'Add to list and resort
        i = Me.Payable.GetUpperBound(0) + 1
        ReDim Preserve Me.Payable(i)
        Me.Payable(i) = p

        Refresh_List__Add(Payable(i))
        buttAccept_Payble.Enabled = True
        pNewPayable.Visible = False

    End Sub
	Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        'reset new payable form for entry
        txtAmtOwed.Text = ""
        txtRecipient.Text = ""
        txtReference.Text = ""
        txtNewNotes.Text = ""
        txtNewInvoice.Text = ""

        pNewPayable.Visible = True
    End Sub
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
    End Sub
#End Region
End Class
