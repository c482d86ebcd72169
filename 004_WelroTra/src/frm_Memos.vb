' Shows the memos of one master account in a Janus grid: it asks the server for them through
' WCF_Engine and fills the grid when the reply arrives. On load it picks the account, builds the
' columns, restores the saved sort and subscribes to the shared Response event, and closing the
' form unsubscribes. Replies are matched to this form by my_page_id and run on the UI thread.
' Header 14010 rebuilds Memo_List and the grid, and 14020 opens the edit form for the memo that
' was double-clicked. Edit forms report back through Memo_Updated and Memo_Removed, which patch
' Memo_List and redraw the grid.
Imports Janus.Data
Imports Janus.Windows.GridEX

Public Class frm_Memos

    Private Const FILE_TAG As String = "frm_Memos"

    ''' <summary>
    ''' Set once per form instance and passed with every SendData call, so Connection_Response can
    ''' drop replies that carry another Page_ID.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' Local copy of the server's list, which the grid is rebuilt from; the edit callbacks change
    ''' this list, not the grid.
    ''' </summary>
    Private Memo_List As New List(Of IDSS.Memos.Memo__Detail)
    ''' <summary>
    ''' Set on double-click and read when the 14020 reply arrives to give the edit form the memo's
    ''' compiled text.
    ''' </summary>
    Private Selected_Memo As IDSS.Memos.Memo__Detail = Nothing

    Private Sub Frm_Memos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        IDSS.Core.setDefault_Font(Me)
        ' If no account matches the saved location, the first entry of Master_Accounts is used.
        Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(My_Settings.MeMe.Master_Location_New)
        If IsNothing(Selected_MA) Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Master_Accounts(0)
        End If

        Me.gxMemos.RootTable = New GridEXTable
        Me.gxMemos.RootTable.Columns.Add("Icon", ColumnType.Image, EditType.NoEdit).Caption = ""
        Me.gxMemos.RootTable.Columns.Add("Title")
        Me.gxMemos.RootTable.Columns.Add("Type")
        Me.gxMemos.RootTable.Columns.Add("Required")
        Me.gxMemos.RootTable.Columns.Add("Created On")
        Me.gxMemos.RootTable.Columns.Add("Brief")
        ' ID is read by the double-click lookup and MType by FormattingRow to pick the icon, so
        ' both stay hidden but must keep these keys.
        Me.gxMemos.RootTable.Columns.Add("ID").Visible = False
        Me.gxMemos.RootTable.Columns.Add("MType").Visible = False

        ' The caption and order saved by gxMemos_SortKeysChanged are restored here, and Title is
        ' the default sort.
        If String.IsNullOrEmpty(IDSS.Settingsx.Memos.Column_Sort__Caption) Then
            Me.gxMemos.RootTable.SortKeys.Add("Title")
        Else
            Me.gxMemos.RootTable.SortKeys.Add(IDSS.Settingsx.Memos.Column_Sort__Caption, IDSS.Settingsx.Memos.Column_Sort__Order)
        End If

        ' Subscribing before Refresh_Live makes sure the first 14010 reply is not missed.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
        Refresh_Live()
    End Sub

    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            ' Invoke runs the action on the form's UI thread, because it touches controls.
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Action), r)
        End If
    End Sub

    Private Sub Connection_Response_Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 14010  '   get list of Memos
                Dim Results As String = r.Results
                Me.Memo_List.Clear()
                While Not String.IsNullOrEmpty(Results)
                    Dim T As New IDSS.Memos.Memo__Detail
                    T.DeCompile(Results)
                    Memo_List.Add(T)
                End While
                Refresh_Memos()
                ' These buttons were disabled when the request was sent, which keeps a second list
                ' request from going out while one is pending.
                Me.buttRefresh_Finished.Enabled = True
                Me.buttRefresh_Live.Enabled = True

            Case 14020   '  EDIT Memo
                ' Turns the grid back on after gxMemos_MouseDoubleClick disabled it.
                gxMemos.Enabled = True
                ' The edit form gets the account number, the selected memo compiled to text, and
                ' the server's reply.
                Dim X As New frm_Memos__Edit(Me.Selected_MA.AutoNum, Me.Selected_Memo.Compile(), r.Results)
                AddHandler X.Memo_Removed, AddressOf frm_Memos__Memo_Removed
                AddHandler X.Memo_Updated, AddressOf Memo_Updated
                X.Visible = True
                X.BringToFront()

        End Select
    End Sub

    Private Sub frm_Memos__Memo_Removed(x As IDSS.Memos.Memo__Detail)
        ' Only the first memo with a matching AutoNum is removed. Exit For is needed because
        ' changing a List during For Each throws on the next step.
        For Each I As IDSS.Memos.Memo__Detail In Memo_List
            If I.AutoNum = x.AutoNum Then
                Me.Memo_List.Remove(I)
                Exit For
            End If
        Next
        Refresh_Memos()
    End Sub

    Private Sub Refresh_Memos()
        ' The grid is cleared and fully rebuilt from Memo_List each time.
        Me.gxMemos.ClearItems()

        For Each M As IDSS.Memos.Memo__Detail In Memo_List
            Dim R As GridEXRow = Me.gxMemos.AddItem
            R.BeginEdit()
            R.Cells("Title").Value = M.Title
            R.Cells("Type").Value = M.Memo_Type.ToString
            R.Cells("Brief").Value = M.getBrief()
            R.Cells("ID").Value = M.AutoNum
            ' The literal "Required" is what GxMemos_FormattingRow checks to colour the cell red.
            R.Cells("Required").Value = IIf(M.Required, "Required", "")
            R.Cells("MType").Value = M.Memo_Type
            ' Created_On is shown converted to local time.
            R.Cells("Created On").Value = M.Created_On.ToLocalTime
            R.EndEdit()
        Next
        Me.gxMemos.AutoSizeColumns()
    End Sub

    Private Sub Frm_memos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub Refresh_Live()
        If Not IsNothing(Selected_MA) Then
            Me.buttSelect_MA.Text = Selected_MA.Title
            Me.buttRefresh_Finished.Enabled = False
            Me.buttRefresh_Live.Enabled = False
            ' Sends header 14010 with string parameter 0. Refresh_Finished sends the same request
            ' with 10, and both replies go through the same 14010 case.
            IDSS.WCF_Engine.SendData(14010, IDSS.WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {0}, New Long() {Selected_MA.AutoNum}, Nothing)
        End If
    End Sub

    Private Sub Refresh_Finished()
        If Not IsNothing(Selected_MA) Then
            Me.buttSelect_MA.Text = Selected_MA.Title
            Me.buttRefresh_Finished.Enabled = False
            Me.buttRefresh_Live.Enabled = False
            IDSS.WCF_Engine.SendData(14010, IDSS.WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {10}, New Long() {Selected_MA.AutoNum}, Nothing)
        End If
    End Sub

    Private Sub MasterAccountToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim Selector As New frm_MA_Selection
        If Selector.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' If the lookup gives Nothing, Refresh_Live sends nothing and the grid keeps its old
            ' rows.
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selector.Selected_MA)
            Refresh_Live()
        End If
    End Sub

    Private Sub ButtSelect_MA_Click(sender As Object, e As EventArgs) Handles buttSelect_MA.Click
        Dim Selector As New frm_MA_Selection
        If Selector.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selector.Selected_MA)
            Refresh_Live()
        End If
    End Sub

    Private Sub MemoSimpleMessageWithAcknowledgementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MemoSimpleMessageWithAcknowledgementToolStripMenuItem.Click
        If Not IsNothing(Selected_MA) Then
            ' A new memo of type Memo; only Memo_Updated is hooked, and that handler appends the
            ' saved memo to the list.
            Dim X As New frm_Memos__Edit(Me.Selected_MA.AutoNum, IDSS.Memos.Memo_Types.Memo)
            AddHandler X.Memo_Updated, AddressOf Memo_Updated
            X.Visible = True
        End If
    End Sub

    Private Sub Memo_Updated(x As IDSS.Memos.Memo__Detail)
        ' Replaces the entry with the same AutoNum or, for a new memo, just appends it. Row order
        ' on screen comes from the grid's sort keys, not the list.
        For Each R As IDSS.Memos.Memo__Detail In Memo_List
            If R.AutoNum = x.AutoNum Then
                Memo_List.Remove(R)
                Exit For
            End If
        Next
        Memo_List.Add(x)
        Refresh_Memos()
    End Sub

    Private Sub AttachmentURLLinkWithATitleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttachmentURLLinkWithATitleToolStripMenuItem.Click
        If Not IsNothing(Selected_MA) Then
            Dim X As New frm_Memos__Edit(Me.Selected_MA.AutoNum, IDSS.Memos.Memo_Types.Attachments)
            AddHandler X.Memo_Updated, AddressOf Memo_Updated
            X.Visible = True
        End If
    End Sub

    Private Sub DocumentsNoAckOnlyShowsInTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentsNoAckOnlyShowsInTheListToolStripMenuItem.Click
        If Not IsNothing(Selected_MA) Then
            Dim X As New frm_Memos__Edit(Me.Selected_MA.AutoNum, IDSS.Memos.Memo_Types.Documents)
            AddHandler X.Memo_Updated, AddressOf Memo_Updated
            X.Visible = True
        End If
    End Sub

    Private Sub WriteUpSingleUserSignatureRequiredToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WriteUpSingleUserSignatureRequiredToolStripMenuItem.Click
        If Not IsNothing(Selected_MA) Then
            Dim X As New frm_Memos__Edit(Me.Selected_MA.AutoNum, IDSS.Memos.Memo_Types.Alert)
            AddHandler X.Memo_Updated, AddressOf Memo_Updated
            X.Visible = True
        End If
    End Sub

    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click

    End Sub

    Private Sub GxMemos_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxMemos.FormattingRow
        Try
            If e.Row.RowType = RowType.Record Then
                ' The numeric value of Memo_Type is used directly as the image index. Any
                ' exception while formatting is swallowed so that one row does not stop drawing.
                e.Row.Cells("Icon").ImageIndex = e.Row.Cells("MType").Value
                If e.Row.Cells("Required").Value = "Required" Then
                    e.Row.Cells("Required").FormatStyle = New GridEXFormatStyle With {.ForeColor = Color.Red}
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gxMemos_MouseUp(sender As Object, e As MouseEventArgs) Handles gxMemos.MouseUp

    End Sub

    Private Sub gxMemos_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxMemos.MouseDoubleClick
        If gxMemos.SelectedItems.Count = 0 Then Exit Sub

        ' Rows whose ID is 0 are skipped.
        Dim ID As Long = sLong(gxMemos.SelectedItems(0).GetRow.Cells("ID").Value)
        If ID = 0 Then Exit Sub

        For Each S As IDSS.Memos.Memo__Detail In Memo_List
            If S.AutoNum = ID Then
                ' The grid stays disabled until the 14020 reply re-enables it, which blocks
                ' overlapping edit requests.
                Me.gxMemos.Enabled = False
                Selected_Memo = S
                IDSS.WCF_Engine.SendData(14020, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, New Long() {ID}, Nothing)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ButtRefresh_Live_Click(sender As Object, e As EventArgs) Handles buttRefresh_Live.Click
        Refresh_Live()
    End Sub

    Private Sub ButtRefresh_Finished_Click(sender As Object, e As EventArgs) Handles buttRefresh_Finished.Click
        Refresh_Finished()
    End Sub

    Private Sub gxMemos_SortKeysChanged(sender As Object, e As EventArgs) Handles gxMemos.SortKeysChanged
        If Me.gxMemos.RootTable.SortKeys.Count = 0 Then Exit Sub
        ' Only the first sort key is saved, by caption, and Load passes that caption back to
        ' SortKeys.Add.
        IDSS.Settingsx.Memos.Column_Sort__Caption = Me.gxMemos.RootTable.SortKeys(0).Column.Caption
        IDSS.Settingsx.Memos.Column_Sort__Order = Me.gxMemos.RootTable.SortKeys(0).SortOrder
        IDSS.Settingsx.Mgr.Save()
    End Sub
End Class
