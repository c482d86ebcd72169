''' <summary>
''' A user control that lists the SMS messages of one master account in a grid and lets the user
''' add, edit and delete them through server requests. Refresh_Screen or Screen_Viewed starts a
''' load, which sends a request tagged with this control's page id. The reply comes back through the
''' shared WCF response event, is moved onto the UI thread, and is routed by its header code. Each
''' successful add, update or delete resets the editor and reloads the list. Setup_Screen must run
''' before replies can arrive, and Shutdown should run when the control is discarded.
''' </summary>
Public Class uc_SMS_Messages
    ''' <summary>
    ''' This is the account whose messages are shown. Refresh_Screen compares its AutoNum to skip
    ''' reloading the same account.
    ''' </summary>
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Const FILE_TAG As String = "uc_SMS_Messages"

    ''' <summary>
    ''' The response event is shared by all screens, so replies whose Page_ID differs from this id
    ''' are ignored.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID()

    Dim SMS_Msg_List As New List(Of IDSS.SMS.SMS_Message__Detail)
    Dim Selected_Msg As IDSS.SMS.SMS_Message__Detail = Nothing

    ''' <summary>
    ''' Starts True so the first Screen_Viewed loads data even if no account change arrived while
    ''' hidden.
    ''' </summary>
    Dim Refresh_Needed As Boolean = True

    ''' <summary>
    ''' Guards Setup_Screen so the response handler is added only once; adding it twice would
    ''' process every reply twice.
    ''' </summary>
    Dim Screen_Setup As Boolean = False
    Dim Screen_InView As Boolean = False

    Dim last_test_Number As String = ""

    Private Sub Uc_SMS_Messages_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Reset_Screen()

    End Sub

    Public Sub Setup_Screen()

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable()

        ' The hidden AutoNum column is how the selection handler maps a grid row back to its list
        ' entry.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Message")

    End Sub

    ''' <summary>
    ''' Setup is delayed until the control is first shown, and any load skipped while it was hidden
    ''' is done now.
    ''' </summary>
    Public Sub Screen_Viewed()

        Screen_InView = True

        If Screen_Setup = False Then
            Screen_Setup = True
            Setup_Screen()
        End If

        If Refresh_Needed Then
            Refresh_SMS()
            Refresh_Needed = False
        End If

    End Sub

    Public Sub Screen_Unviewed()

        Screen_InView = False

    End Sub

    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)

        ' For example, if account 5 is shown and account 5 is passed again, nothing happens, even
        ' if its data changed. MA must not be Nothing, because its AutoNum is read.
        If IsNothing(Selected_MA) = False AndAlso Selected_MA.AutoNum = MA.AutoNum Then
            Exit Sub
        Else
            Selected_MA = MA
            Reset_Screen()
        End If


        If Screen_InView Then
            Refresh_SMS()
            Refresh_Needed = False
        Else
            'if the screen is not even setup then the data will wait to be read
            Refresh_Needed = True
        End If

    End Sub

    ''' <summary>
    ''' Clears the list and the grid, then sends request 13000 with the account's AutoNum. The rows
    ''' arrive later in Connection_Response__Action, so the grid stays empty until the reply comes.
    ''' </summary>
    Private Sub Refresh_SMS()

        If IsNothing(Selected_MA) Then
            Exit Sub
        End If

        SMS_Msg_List.Clear()
        gx.ClearItems()

        IDSS.WCF_Engine.Send_Data__Phaseout(13000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_MA.AutoNum}, Nothing)


    End Sub

    ''' <summary>
    ''' Each pass builds one message from data and appends it to the list, then the grid is redrawn
    ''' from the whole list.
    ''' </summary>
    Private Sub Refresh_SMS__Decompile(data As String)

        While Not String.IsNullOrEmpty(data)
            Dim c As New IDSS.SMS.SMS_Message__Detail
            c.DeCompile(data)
            SMS_Msg_List.Add(c)

        End While

        Refresh_SMS__Show()


    End Sub

    Private Sub Refresh_SMS__Show()

        ' The grid is rebuilt from scratch, so its rows always mirror SMS_Msg_List in list order.
        gx.ClearItems()

        For Each unit In SMS_Msg_List
            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem()

            r.BeginEdit()

            r.Cells("AutoNum").Value = unit.AutoNum
            r.Cells("Title").Value = unit.Title
            r.Cells("Message").Value = unit.SMS_Msg

            r.EndEdit()
        Next

        gx.AutoSizeColumns()


    End Sub

    Private Delegate Sub Connection_Response__ActionDel(r As IDSS.WCF_Engine.Request_Details)

    ''' <summary>
    ''' This may be raised off the UI thread. Invoke runs the action on the control's thread and
    ''' waits for it, and any failure here is logged rather than thrown to the sender.
    ''' </summary>
    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        Try

            If r.Page_ID <> my_page_id Then Exit Sub

            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then

                Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)

            End If

        Catch Ex As Exception
            IDSS.Loggingx.Logger.Record(Ex, "C Response", FILE_TAG, True)
        End Try

    End Sub

    Private Sub Connection_Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Try

            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then

                ' These codes match the requests this control sends: 13000 load, 13010 new, 13020
                ' update, 13030 delete.
                Select Case r.header
                    Case 13000
                        'the request has been sent to the server
                        'we get our data back. lets use it
                        Refresh_SMS__Decompile(r.Results)

                    Case 13010 'New Entry

                        ' A positive result is taken as the new record's AutoNum. Otherwise the
                        ' editor is re-enabled so the user can retry.
                        If r.Result_to_Long > 0 Then

                            Dim new_msg As New IDSS.SMS.SMS_Message__Detail
                            new_msg.DeCompile(r.s(0).ToString)
                            new_msg.AutoNum = r.Result_to_Long

                            SMS_Msg_List.Add(new_msg)
                            ' Refresh_SMS clears the list and asks the server again, so the added
                            ' entry is replaced by whatever the server returns.
                            Refresh_SMS()
                            Reset_Screen()

                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("New Entry Failed", "C Response Action", FILE_TAG, False, "New Entry")

                        End If

                    Case 13020 'Update Entry
                        If r.Result_to_Boolean Then
                            'update was successful
                            Selected_Msg.DeCompile(r.s(0).ToString)
                            Refresh_SMS()
                            Reset_Screen()
                        Else
                            ' Failure re-enables the editor with the user's text still in place.
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Update Entry Failed", "C Response Action", FILE_TAG, False, "Update Entry")
                            'update entry failed
                        End If

                    Case 13030

                        If r.Result_to_Boolean Then
                            'Success
                            SMS_Msg_List.Remove(Selected_Msg)
                            Selected_Msg = Nothing

                            Refresh_SMS()
                            Reset_Screen()

                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Delete Entry Failed", "C Response Action", FILE_TAG, False, "Delete Entry")
                            ' fail
                        End If
                End Select

            End If

        Catch Ex As Exception
            IDSS.Loggingx.Logger.Record(Ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Linear search that returns the first message with that AutoNum, or Nothing if there is none.
    ''' </summary>
    Private Function get_Msg(anum As Long) As IDSS.SMS.SMS_Message__Detail

        For Each unit In SMS_Msg_List
            If unit.AutoNum = anum Then
                Return unit
            End If

        Next

        Return Nothing

    End Function

    Public Sub Shutdown()

        ' Removing the handler stops the shared event from calling into this control after it is
        ' gone.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    Private Sub buttNew_Entry_Click(sender As Object, e As EventArgs) Handles buttNew_Entry.Click

        ' An account with a nonzero AutoNum is required. A Nothing Selected_Msg makes Save send an
        ' insert, and the grid is disabled so a selection can't switch the editor to edit mode.
        If IsNothing(Selected_MA) OrElse Selected_MA.AutoNum = 0 Then Exit Sub

        Reset_Screen()

        Selected_Msg = Nothing
        p.Enabled = True
        buttNew_Entry.Enabled = False

        gx.Enabled = False

    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Reset_Screen()
    End Sub

    ''' <summary>
    ''' Returns the editor to its idle state: empty, locked, nothing selected, and the delete button
    ''' back to its first step.
    ''' </summary>
    Private Sub Reset_Screen()

        txtMsg.Text = ""
        txtTitle.Text = ""
        buttDelete.Text = "Delete"

        p.Enabled = False
        buttNew_Entry.Enabled = True
        Selected_Msg = Nothing

        gx.SelectedItems.Clear()
        gx.Enabled = True

    End Sub

    Private Sub gxPricing_Group_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged


        If gx.SelectedItems.Count = 0 Then Exit Sub

        For Each unit In SMS_Msg_List
            ' The hidden AutoNum cell of the first selected row is matched against the list. If
            ' nothing matches, the selection is ignored.
            If unit.AutoNum = gx.SelectedItems(0).GetRow.Cells("AutoNum").Value Then
                Selected_Msg = unit
                Show_Selected()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Show_Selected()

        buttNew_Entry.Enabled = False
        buttDelete.Text = "Delete"
        p.Enabled = True
        txtMsg.Text = Selected_Msg.SMS_Msg
        txtTitle.Text = Selected_Msg.Title

        buttTestTwilio.Enabled = True

    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click

        ' No selected message means an insert, sent with AutoNum 0 so the server can assign the
        ' id.
        If IsNothing(Selected_Msg) Then

            Dim new_msg As New IDSS.SMS.SMS_Message__Detail
            new_msg.AutoNum = 0
            new_msg.SMS_Msg = txtMsg.Text.Trim
            new_msg.Title = txtTitle.Text.Trim
            new_msg.MA_ID = Selected_MA.AutoNum

            IDSS.WCF_Engine.Send_Data__Phaseout(13010, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, {new_msg.Compile}, Nothing, Nothing)

            p.Enabled = False
            'add new message

        Else

            Dim edit_msg As New IDSS.SMS.SMS_Message__Detail
            edit_msg.DeCompile(Selected_Msg.Compile)
            edit_msg.SMS_Msg = txtMsg.Text.Trim
            edit_msg.Title = txtTitle.Text.Trim
            edit_msg.MA_ID = Selected_MA.AutoNum
            'Update message
            IDSS.WCF_Engine.Send_Data__Phaseout(13020, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, {edit_msg.Compile}, {edit_msg.AutoNum}, Nothing)
            p.Enabled = False

        End If

    End Sub

    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click

        If IsNothing(Selected_Msg) Then Exit Sub

        ' Deletion takes two clicks: the first only relabels the button to "Confirm", and the
        ' second sends request 13030. Show_Selected and Reset_Screen set the label back.
        If buttDelete.Text = "Delete" Then
            buttDelete.Text = "Confirm"
            Exit Sub
        End If
        IDSS.WCF_Engine.Send_Data__Phaseout(13030, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_Msg.AutoNum}, Nothing)

        'Send delete
        p.Enabled = False

    End Sub

    Private Sub TxtMsg_TextChanged(sender As Object, e As EventArgs) Handles txtMsg.TextChanged

        ' Only shows the length against 500; this handler does not cut the text.
        Label2.Text = txtMsg.Text.Length.ToString & " / 500 Characters"

    End Sub

    Private Sub buttTestTwilio_Click(sender As Object, e As EventArgs) Handles buttTestTwilio.Click

        ' Sends a fixed test packet with code 10000. It then looks up the call by the same id and
        ' sends a close if is_Lanmenix_From is set for that call.
        Dim Call_Data() As String = {"5550100", "100 test st", "7A300513-9AD1-49AC-A202-8D21378C98AE", 201002101605558713, 100000002}

        IDSS.Outbound.Actions.send_Packet(10000, Call_Data)

        Dim x = IDSS.Calls.Mgr.Get__Call(sGuid("7A300513-9AD1-49AC-A202-8D21378C98AE"))
        If IsNothing(x) = False AndAlso x.is_Lanmenix_From Then
            IDSS.Extern.Lanmenix.send_Close(x)

        End If

    End Sub
End Class
