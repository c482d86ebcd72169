' Lists the invoice books of the selected master account in a Janus grid, and lets the user add,
' rename or delete a book; admins can also move a book to another account. Edits are not applied
' locally. They are sent through IDSS.WCF_Engine.Send_Data__Phaseout, tagged with my_page_id and
' the Location_Settings section. The shared Invoice_Book_List changes only when the matching reply
' arrives, after which the grid is rebuilt and the form reset. Setup_Screen must run before
' Refresh_Screen so that the grid columns exist and replies are received, and Shutdown removes the
' subscription. Panel p is enabled while editing and disabled while a request waits for its reply.
Imports Janus.Windows.GridEX
Public Class uc_EI_Books
    Private Const FILE_TAG As String = "uc_Pricing_Groups"
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' The book being edited. Nothing means Save creates a new book instead of updating one.
    ''' </summary>
    Private Selected_EI_Book As IDSS.EI.Invoice_Books.EI_Books__Detail = Nothing

    ''' <summary>
    ''' Sent with every request from this control; replies with a different Page_ID are dropped in
    ''' Connection_Response.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()

    Private Sub uc_EI_Books_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reset_Screen()
        If My_Settings.is_Admin = True Then
            buttAdminTransfer.Visible = True
        Else
            buttAdminTransfer.Visible = False
        End If

    End Sub
    Public Sub Setup_Screen()
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        ' AutoNum is hidden, but the selection handler reads it to find the book, so these column
        ' names must match the ones Refresh_Pricing writes.
        gxMainList.RootTable = New GridEXTable
        gxMainList.RootTable.Columns.Add("AutoNum").Visible = False
        gxMainList.RootTable.Columns.Add("Title")
    End Sub
    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        ' The form is cleared only when switching to an account with a different AutoNum; on the
        ' first call Selected_MA is Nothing and nothing is reset.
        If IsNothing(Selected_MA) = False AndAlso Selected_MA.AutoNum <> MA.AutoNum Then Reset_Screen()
        Selected_MA = MA

        Refresh_Pricing()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the whole shared list and keeps only the books whose MA_ID equals the
    ''' selected account, so books with MA_ID 5, 7, 5 under account 5 give two rows.
    ''' </summary>
    Private Sub Refresh_Pricing()
        gxMainList.ClearItems()
        For Each _book In IDSS.EI.Invoice_Books.Invoice_Book_List
            If _book.MA_ID = Selected_MA.AutoNum Then
                Dim gxRow As GridEXRow = gxMainList.AddItem
                gxRow.BeginEdit()
                gxRow.Cells("AutoNum").Value = _book.AutoNum
                gxRow.Cells("Title").Value = _book.Title

                gxRow.EndEdit()
            End If
        Next
        gxMainList.AutoSizeColumns()
    End Sub


    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub
            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)  'here we use Invoke when > is threaded.
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)
    Private Sub Connection_Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then 'we only take the respsones we want.
                Select Case r.header
                    Case IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__New
                        If mod_General.sLong(r.Results) > 0 Then
                            Dim _new_line As New IDSS.EI.Invoice_Books.EI_Books__Detail
                            _new_line.DeCompile(r.s1.ToString())
                            _new_line.AutoNum = mod_General.sLong(r.Results)
                            IDSS.EI.Invoice_Books.Invoice_Book_List.Add(_new_line)
                            Refresh_Pricing()
                            Reset_Screen()
                        Else
                            ' On failure the panel is re-enabled so the user can correct the entry
                            ' and send it again.
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("New Entry Failed", "C Response Action", FILE_TAG, False, "New Entry")
                        End If
                    Case IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__Update
                        If r.Results = "1" Then
                            ' The reply text is applied in place to the book it was sent for (found by
                            ' its AutoNum), so the list entry is updated rather than replaced, and a
                            ' row picked while the reply was pending is left as it is.
                            Dim _sent As New IDSS.EI.Invoice_Books.EI_Books__Detail
                            ' _sent is used only to read the AutoNum; the object returned by Find
                            ' is the one actually changed.
                            _sent.DeCompile(r.s1())
                            IDSS.EI.Invoice_Books.Invoice_Book_List.Find(Function(x) x.AutoNum = _sent.AutoNum).DeCompile(r.s1())
                            Refresh_Pricing()
                            Reset_Screen()
                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Update Entry Failed", "C Response Action", FILE_TAG, False, "Update Entry")
                        End If
                    Case IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__Delete
                        If r.Results = "1" Then
                            ' The book removed is the one the delete was sent for (its AutoNum in l1),
                            ' not a row picked while the reply was pending.
                            IDSS.EI.Invoice_Books.Invoice_Book_List.RemoveAll(Function(x) x.AutoNum = r.l1())
                            Refresh_Pricing()
                            Reset_Screen()
                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Delete Entry Failed", "C Response Action", FILE_TAG, False, "Delete Entry")
                        End If

                End Select
            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Without this call the control keeps receiving engine replies after it is gone.
    ''' </summary>
    Public Sub Shutdown()
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub buttNew_Entry_Click(sender As Object, e As EventArgs) Handles buttNew_Entry.Click
        ' New is ignored until an account with a nonzero AutoNum is selected. The grid is disabled
        ' so that a row click cannot load a book while one is being created, and Selected_EI_Book
        ' stays Nothing so Save sends a New.
        If IsNothing(Selected_MA) Then Exit Sub
        If Selected_MA.AutoNum = 0 Then Exit Sub

        Reset_Screen()
        p.Enabled = True
        buttNew_Entry.Enabled = False
        gxMainList.Enabled = False

    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Reset_Screen()
    End Sub
    ''' <summary>
    ''' If clearing the selection raises SelectionChanged, that handler returns at once because no
    ''' rows are selected.
    ''' </summary>
    Private Sub Reset_Screen()
        txtTitle.Text = ""
        buttDelete.Text = "Delete"
        p.Enabled = False
        buttNew_Entry.Enabled = True
        Selected_EI_Book = Nothing
        gxMainList.SelectedItems.Clear()
        gxMainList.Enabled = True

    End Sub

    Private Sub gxPricing_Group_SelectionChanged(sender As Object, e As EventArgs) Handles gxMainList.SelectionChanged
        If gxMainList.SelectedItems.Count = 0 Then Exit Sub
        For Each _book In IDSS.EI.Invoice_Books.Invoice_Book_List
            ' Only the first selected row is used, and its hidden AutoNum cell is matched against
            ' the list.
            If _book.AutoNum = gxMainList.SelectedItems(0).GetRow.Cells("AutoNum").Value Then
                Selected_EI_Book = _book
                Show_Details()
                Exit For
            End If
        Next
    End Sub
    Private Sub Show_Details()
        buttNew_Entry.Enabled = False
        p.Enabled = True

        txtTitle.Text = Selected_EI_Book.Title

    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        If IsNothing(Selected_EI_Book) Then
            'we are adding new;
            Dim _new As New IDSS.EI.Invoice_Books.EI_Books__Detail

            _new.Title = txtTitle.Text.Trim
            _new.MA_ID = Selected_MA.AutoNum

            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__New, _new.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
            ' The panel stays disabled until the reply either resets the form or re-enables it on
            ' failure.
            p.Enabled = False
        Else
            Dim _update As New IDSS.EI.Invoice_Books.EI_Books__Detail
            _update.DeCompile(Selected_EI_Book.Compile)
            _update.Title = txtTitle.Text.Trim
            _update.MA_ID = Selected_MA.AutoNum

            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__Update, _update.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
            p.Enabled = False
        End If
    End Sub

    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        ' Delete needs the title to be typed exactly, with matching case, after trimming. An empty
        ' answer, including a cancelled InputBox, stops the delete.
        If buttDelete.Text = "Delete" Then
            If IsNothing(Selected_EI_Book) Then Exit Sub
            Dim _test As String = InputBox("Type out the title to confirm delete.").Trim
            If String.IsNullOrEmpty(_test) = True Or _test <> Selected_EI_Book.Title Then Exit Sub
            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__Delete, "", "", Selected_EI_Book.AutoNum, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
            p.Enabled = False
        End If
    End Sub

    Private Sub ButtAdminTransfer_Click(sender As Object, e As EventArgs) Handles buttAdminTransfer.Click
        'this will move an invoice book from one MA to another MA.
        If IsNothing(Selected_EI_Book) Then Exit Sub

        Dim _target_MA_ID As Long = 0
        Try
            ' The clipboard text, with a space appended, is parsed by sLong; if that throws, the
            ' target stays 0.
            _target_MA_ID = mod_General.sLong(Clipboard.GetText & " ")
        Catch ex As Exception

        End Try
        If _target_MA_ID = 0 Then MessageBox.Show("Target MA ID needed to be on your clipboard")
        If IsNothing(IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(_target_MA_ID)) Then
            MessageBox.Show("No MA found under clipboard ID")
            Exit Sub
        End If
        ' Titles are compared case-insensitively and only against books already under the target
        ' account, so "Main" blocks moving "MAIN".
        For Each _book In IDSS.EI.Invoice_Books.Invoice_Book_List
            If _book.MA_ID = _target_MA_ID Then
                If _book.Title.ToUpper = Selected_EI_Book.Title.ToUpper Then
                    MessageBox.Show("Duplicate Title, Change Title before moving")
                    Exit Sub
                End If
            End If
        Next
        Selected_EI_Book.MA_ID = _target_MA_ID
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Incoming_Headers.Location__EI_Book__Update, Selected_EI_Book.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)


    End Sub

    Private Sub GxMainList_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxMainList.FormattingRow

    End Sub
End Class
