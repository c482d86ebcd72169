' Builds a per-location report by sending one request per master account and adding up the
' replies. The pull button queues every master account number, then Pull_Next sends one request at
' a time. The shared Req.Response event hands each reply back, and it is marshalled to the UI
' thread. Data_Arrived merges the reply into Pulled_Data and calls Pull_Next again, so the queue
' drives the run. When the queue is empty, Show_Report fills the list. Accounts_Selected holds the
' terms picked in the grid and feeds the multi-term request.
Imports System.Web.Script.Serialization
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Requests.BF
Imports WelroTra.PRIRELOR.Requests
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Master_Account
Imports Janus.Windows.GridEX

Public Class frm_Report__DORDAVIO

    Private Const FILE_TAG As String = "frm_Report__DORDAVIO"

    ''' <summary>
    ''' Tags every outgoing request so that Connection__Response can ignore replies meant for other
    ''' forms listening on the same event.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID
    ''' <summary>
    ''' Master-account AutoNum values still to request; each request dequeues one, so the progress
    ''' bar counts these down.
    ''' </summary>
    Private MAs_To_Pull As New Queue(Of Long)
    ''' <summary>
    ''' Running totals with one entry per location name, added across the replies from all master
    ''' accounts.
    ''' </summary>
    Private Pulled_Data As New List(Of Report_Detail)
    Private Account_Titles As New List(Of String)

    ''' <summary>
    ''' Holds either account names or typed call types, depending on the radio button; Pull_Next
    ''' sends them in the 6510 request.
    ''' </summary>
    Private Accounts_Selected As New List(Of String)

    ''' <summary>
    ''' Picked once per run and shown only while the progress bar is in its middle range.
    ''' </summary>
    Private factnum As String = ""

    Private Sub frm_Report__DORDAVIO_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared event that Load subscribed to, so a closed form is not invoked
        ' by later replies.
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub


    Private Sub Connection__Response(r As Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                ' If the invoke fails, the queue is still advanced while the form has a live
                ' handle, so one bad reply does not stall the run.
                Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception
                Try
                    If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New MethodInvoker(AddressOf Pull_Next))
                Catch
                End Try
            End Try
        End If
    End Sub

    Private Sub Connection__Response__Action(r As Request_Details)
        Select Case r.header
            ' Both request types return the same record format.
            Case 6502, 6510
                Try
                    Data_Arrived(r.Results)
                Catch ex As Exception
                    ' A reply that fails to parse moves on to the next account; records merged
                    ' before the failure stay in the totals.
                    Pull_Next()
                End Try
        End Select
    End Sub


    Private Sub ButtPullProjected_Click(sender As Object, e As EventArgs) Handles buttPullProjected.Click
        ' Stays disabled until Pull_Next empties the queue, so two runs cannot overlap.
        buttPullProjected.Enabled = False
        MAs_To_Pull.Clear()
        Pulled_Data.Clear()


        For Each mi As Master_Account__Detail In MA_Mgr.Master_Accounts
            MAs_To_Pull.Enqueue(mi.AutoNum)
        Next

        pb.Value = 0
        pb.Maximum = MAs_To_Pull.Count
        pb.Visible = True
        pb.BringToFront()
        lblTip.Text = "Running Report, Please wait!"
        factnum = IDSS.Miscx.Facts.getRandomFact

        ' Starts the chain; each later call comes from Data_Arrived. With no master accounts, this
        ' goes straight to Show_Report.
        Pull_Next()
    End Sub

    Private Sub Pull_Next()
        If MAs_To_Pull.Count = 0 Then
            Show_Report()
            buttPullProjected.Enabled = True
            buttPullProjected.Text = "Pull All Calls"
            lblTip.Text = "Ready"
            Play_Sound(1)
            TabControl1.SelectTab(1)
            pb.Visible = False
            Exit Sub
        End If


        ' The value is raised before each send, so it reaches Maximum on the last request.
        If pb.Value < pb.Maximum Then pb.Value += 1
        buttPullProjected.Text = MAs_To_Pull.Count & " left"


        If rbAccount.Checked Then
            ' Single-account mode sends the start date and the combo text, and Dequeue removes the
            ' account being requested.
            SendData(6502, Sections.Reporting, 0, my_page_id, New String() {rf.getDate_Start_SDT, cmbAccount.Text.Trim}, New Long() {MAs_To_Pull.Dequeue}, Nothing)
        Else

            ' For example, selections A and B give "A*,B*,".
            Dim mys As String = ""
            For Each acc As String In Accounts_Selected
                mys &= acc & "*,"
            Next

            ' The fourth string is "1" in account-list mode and "2" otherwise, which is call-type
            ' mode.
            SendData(6510, Sections.Reporting, 0, my_page_id, New String() {rf.getDate_Start_SDT, "", mys, If(rbAccounts.Checked, "1", "2")}, New Long() {MAs_To_Pull.Dequeue}, Nothing)
        End If


        ' With Maximum 30, values 1 to 10 show the wait text, 11 to 19 show the fact, and 20 to 30
        ' show "Almost Done!".
        If pb.Value > 10 And pb.Value < pb.Maximum - 10 Then
            lblTip.Text = factnum
        ElseIf pb.Value < 11 Then
            lblTip.Text = "Running Report, Please wait!"
        Else
            lblTip.Text = "Almost Done!"
        End If

    End Sub

    Private Sub Show_Report()
        lvOutput.Items.Clear()
        Dim rd As Report_Detail

        Dim loc_found As New List(Of String)


        For Each rd In Pulled_Data
            loc_found.Add(rd.Loc_Name)
            Dim lvItem As ListViewItem = lvOutput.Items.Add(rd.Loc_Name)
            lvItem.SubItems.Add(rd.Count)
            lvItem.SubItems.Add(Currency.Empty_Or_Money(rd.Total))
            lvItem.SubItems.Add(Currency.Empty_Or_Money(rd.Taxes))
            lvItem.SubItems.Add(Currency.Empty_Or_Int(rd.complete))
            lvItem.SubItems.Add(Currency.Empty_Or_Int(rd.cancel))
            lvItem.SubItems.Add(Currency.Empty_Or_Int(rd.goa))
            lvItem.SubItems.Add(Currency.Empty_Or_Int(rd.quote))
        Next

        ' Enabled locations with no data get a row with count 0 and blank columns, so every
        ' enabled location is listed. Disabled locations show only if data came back for them.
        For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If Not l.Disabled AndAlso Not loc_found.Contains(l.Loc_Name) Then
                Dim lvItem As ListViewItem = lvOutput.Items.Add(l.Loc_Name)
                lvItem.SubItems.Add(0)
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Records are split on Chr(253) followed by "Z53s,*". Fields within a record are split on
    ''' "Ma82s", read in the order name, count, total, taxes, complete, cancel, goa, quote.
    ''' </summary>
    Private Sub Data_Arrived(ByVal sData As String)
        Dim rd As Report_Detail
        Dim found As Boolean

        Do Until String.IsNullOrEmpty(sData)
            Dim rcd As String = Cut(sData, Chr(253) & "Z53s,*")

            Dim loc_name As String = Cut(rcd, "Ma82s")
            found = False
            ' A location already seen has each field added, so its figures accumulate across
            ' master accounts.
            For Each rd In Pulled_Data
                If rd.Loc_Name = loc_name Then
                    rd.Count += sInt(Cut(rcd, "Ma82s"))
                    rd.Total += sDecimal(Cut(rcd, "Ma82s"))
                    rd.Taxes += sDecimal(Cut(rcd, "Ma82s"))

                    rd.complete += sInt(Cut(rcd, "Ma82s"))
                    rd.cancel += sInt(Cut(rcd, "Ma82s"))
                    rd.goa += sInt(Cut(rcd, "Ma82s"))
                    rd.quote += sInt(Cut(rcd, "Ma82s"))


                    found = True
                    Exit For
                End If
            Next


            ' First record for this location name starts a new entry in the same field order.
            If Not found Then
                rd = New Report_Detail
                rd.Loc_Name = loc_name
                rd.Count += sInt(Cut(rcd, "Ma82s"))
                rd.Total += sDecimal(Cut(rcd, "Ma82s"))
                rd.Taxes += sDecimal(Cut(rcd, "Ma82s"))
                rd.complete += sInt(Cut(rcd, "Ma82s"))
                rd.cancel += sInt(Cut(rcd, "Ma82s"))
                rd.goa += sInt(Cut(rcd, "Ma82s"))
                rd.quote += sInt(Cut(rcd, "Ma82s"))
                Pulled_Data.Add(rd)
            End If
        Loop

        ' Only after merging is the next account requested, which keeps exactly one request
        ' outstanding.
        Pull_Next()

    End Sub


    ''' <summary>
    ''' One report row per location, summed over all replies.
    ''' </summary>
    Private Class Report_Detail
        Public Loc_Name As String
        Public Total As Decimal
        Public Count As Integer
        Public Taxes As Decimal

        Public complete As Integer = 0
        Public cancel As Integer = 0
        Public goa As Integer = 0
        Public quote As Integer = 0

    End Class

    Private Sub ButtExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        IDSS.Export_PHASEOUT.v2(lvOutput, cmbAccount.Text, "", "")
    End Sub

    Private Async Sub Frm_Report__DORDAVIO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_report
        rf.Setup(Per.mod_Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0)


        ' Default account; it is used for single-account requests and the export title.
        cmbAccount.Text = "DORDAVIO"

        gxTerms.RootTable = New GridEXTable
        gxTerms.RootTable.Columns.Add("Term")

        ' Subscribes to the shared response event; FormClosing removes the handler.
        AddHandler Req.Response, AddressOf Connection__Response


        ' Kept disabled until the account title list below is built.
        rbAccounts.Enabled = False
        Await load_List()
    End Sub

    ''' <summary>
    ''' Collects distinct, non-empty account names from the account list and sorts them for the
    ''' selector.
    ''' </summary>
    Private Async Function load_List() As Task
        For Each acc As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If Not String.IsNullOrEmpty(acc.Account_Name) AndAlso Not Account_Titles.Contains(acc.Account_Name) Then
                Account_Titles.Add(acc.Account_Name)
            End If
        Next
        Account_Titles.Sort()
        rbAccounts.Enabled = True
    End Function

    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        Text = cmbAccount.Text & " Report"
    End Sub

    Private Sub buttAddTerms_Click(sender As Object, e As EventArgs) Handles buttAddTerms.Click
        If rbAccounts.Checked Then
            ' The dialog opens with the current selection; on OK its result replaces the whole
            ' list.
            Dim f = New frm_MultiSelector("Account Selection", "Account", "itemName", Account_Titles, Accounts_Selected.ToArray)
            If f.ShowDialog = DialogResult.OK Then
                Accounts_Selected.Clear()
                Accounts_Selected.AddRange(f.Selected_List.ToArray)
                Refresh_Terms()
            End If
        ElseIf rbCallType.Checked Then
            ' Call types are appended without a duplicate check, so a repeated entry appears
            ' twice.
            Dim s As String = InputBox("Enter call type").Trim
            If Not String.IsNullOrEmpty(s) Then
                Accounts_Selected.Add(s)
                Refresh_Terms()
            End If
        End If
    End Sub

    Private Sub Refresh_Terms()
        gxTerms.ClearItems()
        For Each s As String In Accounts_Selected
            Dim gr As GridEXRow = gxTerms.AddItem
            gr.BeginEdit()
            gr.Cells("Term").Value = s
            gr.EndEdit()
        Next
        gxTerms.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons; single-account mode needs no terms, so the add
    ''' button is hidden.
    ''' </summary>
    Private Sub rbCallType_CheckedChanged(sender As Object, e As EventArgs) Handles rbCallType.CheckedChanged, rbAccount.CheckedChanged, rbAccounts.CheckedChanged
        If rbAccount.Checked Then
            buttAddTerms.Visible = False
        Else
            buttAddTerms.Visible = True

            If rbAccounts.Checked Then
                buttAddTerms.Text = "Add Account"
            Else
                buttAddTerms.Text = "Add Call Type"
            End If
        End If
    End Sub

    Private Sub buttReset_Click(sender As Object, e As EventArgs) Handles buttReset.Click
        gxTerms.ClearItems()
        ' Clears both the grid and the list so the request terms match what is shown.
        Accounts_Selected.Clear()
    End Sub

    Private Sub gxTerms_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxTerms.FormattingRow

    End Sub

    Private Sub gxTerms_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxTerms.MouseDoubleClick
        If gxTerms.SelectedItems.Count = 0 Then Return
        Dim T As String = gxTerms.SelectedItems(0).GetRow.Cells("Term").Value
        ' Removes the first matching term, then rebuilds the grid from the list.
        Accounts_Selected.Remove(T)
        Refresh_Terms()
    End Sub
End Class
