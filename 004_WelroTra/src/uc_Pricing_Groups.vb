''' <summary>
''' A user control that lists the pricing groups of one master account and lets the user add,
''' rename, delete or move them by sending requests through the shared WCF engine and applying the
''' replies. Setup_Screen must run first to subscribe to responses and build the grid columns.
''' Refresh_Screen then sets the account and fills the grid from the global Pricing_Groups
''' collection, and Shutdown unsubscribes. Requests carry this control's page ID, and only replies
''' with that ID and the Location_Settings section are passed to the UI thread. There the collection
''' is updated and the grid rebuilt. Selected_Pricing holds the group being edited; when it is
''' Nothing, Save creates a new group.
''' </summary>
Public Class uc_Pricing_Groups
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Const FILE_TAG As String = "uc_Pricing_Groups"
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)
    Private Selected_Pricing As IDSS.Pricing.Pricing_Group__Detail = Nothing

    ''' <summary>
    ''' Every outgoing request is tagged with this ID, so Connection_Response can ignore replies
    ''' meant for other screens listening on the same engine event.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID


    Private Sub uc_Pricing_Groups_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Reset_Screen()
        If _
            My_Settings.is_Admin Then _
            buttAdminTransfer.Visible = True _
        Else _
            buttAdminTransfer.Visible = False
    End Sub


    Public Sub Setup_Screen()
        ' Each call adds another handler, so calling this twice would process every reply twice;
        ' Shutdown removes one.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        gxPricing_Group.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden AutoNum column lets a selected row be matched back to its group object.
        gxPricing_Group.RootTable.Columns.Add("AutoNum").Visible = False
        gxPricing_Group.RootTable.Columns.Add("Title")
    End Sub

    ''' <summary>
    ''' Refresh_Pricing reads Selected_MA.AutoNum, so MA must not be Nothing.
    ''' </summary>
    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = MA
        Refresh_Pricing()
    End Sub

    Private Sub Refresh_Pricing()
        gxPricing_Group.ClearItems()

        ' Only groups whose MA_ID equals the account's AutoNum are shown; with AutoNum 7, a group
        ' with MA_ID 7 is listed and one with MA_ID 8 is skipped.
        For Each pg As IDSS.Pricing.Pricing_Group__Detail In IDSS.Pricing.Pricing_Groups

            If _
                pg.MA_ID = Selected_MA.AutoNum Then

                With gxPricing_Group.AddItem
                    .BeginEdit()

                    .Cells("AutoNum").Value = pg.AutoNum
                    .Cells("Title").Value = pg.Title

                    .EndEdit()
                End With

            End If


        Next
        gxPricing_Group.AutoSizeColumns()
    End Sub

    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub

            ' Invoke runs the action on the control's own thread, where the grid and panel updates
            ' take place; errors here are logged rather than thrown back to the engine.
            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Connection_Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
                Select Case r.header
                    Case IDSS.WCF_Engine.Headers.Pricing__Groups__New_Entry
                        ' On success, Results holds the new record's ID and s1 holds the compiled
                        ' group; for Results "42", a group is built from s1, given AutoNum 42 and
                        ' added to the collection. On failure the panel is re-enabled so the user
                        ' can retry.
                        If sLong(r.Results) > 0 Then
                            'record is added
                            Dim pg As New IDSS.Pricing.Pricing_Group__Detail
                            pg.DeCompile(r.s1.ToString)
                            pg.AutoNum = sLong(r.Results)
                            IDSS.Pricing.Pricing_Groups.Add(pg)
                            Refresh_Pricing()
                            Reset_Screen()
                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("New Entry Failed", "C Response Action", FILE_TAG, False, "New Entry")
                        End If

                    Case IDSS.WCF_Engine.Headers.Pricing__Groups__Update_Entry
                        If r.Results = "1" Then
                            'record is updated
                            Selected_Pricing.DeCompile(r.s1)
                            Refresh_Pricing()
                            Reset_Screen()
                        Else
                            p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Update Entry Failed", "C Response Action", FILE_TAG, False, "Update Entry")
                        End If

                    Case IDSS.WCF_Engine.Headers.Pricing__Groups__Delete_Entry
                        If r.Results = "1" Then
                            'record is deleted
                            IDSS.Pricing.Pricing_Groups.Remove(Selected_Pricing)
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

    Public Sub Shutdown()
        ' Until this runs, the engine event holds a reference to the control and keeps delivering
        ' replies to it.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub buttNew_Entry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttNew_Entry.Click
        If Not IsNothing(Selected_MA) Then
            If Selected_MA.AutoNum <> 0 Then
                ' An account may hold at most one group, so New is refused once the grid has any
                ' row.
                If _
                    gxPricing_Group.GetRows.Length > 0 Then

                    MessageBox.Show("You can only have 1 part group for the moment.")
                Else

                    Reset_Screen()

                    p.Enabled = True
                    buttNew_Entry.Enabled = False
                    ' Disabling the grid stops a selection from setting Selected_Pricing while a
                    ' new entry is typed; otherwise Save would update instead of create.
                    gxPricing_Group.Enabled = False

                End If

            End If

        End If

    End Sub

    Private Sub buttCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttCancel.Click
        Reset_Screen()

    End Sub


    Private Sub Reset_Screen()
        txtTitle.Text = ""
        buttDelete.Text = "Delete"

        p.Enabled = False

        buttNew_Entry.Enabled = True

        ' Clearing the selection makes the next Save create a new group; SelectionChanged ignores
        ' the empty selection this produces.
        Selected_Pricing = Nothing
        gxPricing_Group.SelectedItems.Clear()

        gxPricing_Group.Enabled = True
    End Sub

    Private Sub gxPricing_Group_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        gxPricing_Group.SelectionChanged
        If Not gxPricing_Group.SelectedItems.Count = 0 Then
            For Each pg As IDSS.Pricing.Pricing_Group__Detail In IDSS.Pricing.Pricing_Groups
                ' The first group whose AutoNum matches the hidden cell of the first selected row
                ' becomes Selected_Pricing.
                If pg.AutoNum = gxPricing_Group.SelectedItems(0).GetRow.Cells("AutoNum").Value Then

                    Selected_Pricing = pg
                    Show_Vehicle()

                    Exit Sub
                End If

            Next

        End If
    End Sub

    Private Sub Show_Vehicle()
        buttNew_Entry.Enabled = False

        p.Enabled = True

        txtTitle.Text = Selected_Pricing.Title
    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' Save disables the panel until the reply arrives; a failed reply re-enables it.
        If IsNothing(Selected_Pricing) Then
            'adding new

            Dim pg As New IDSS.Pricing.Pricing_Group__Detail
            pg.Title = txtTitle.Text.Trim
            pg.MA_ID = Selected_MA.AutoNum

            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Pricing__Groups__New_Entry, pg.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)

            p.Enabled = False
        Else
            'upating existing record

            Dim pg As New IDSS.Pricing.Pricing_Group__Detail

            pg.DeCompile(Selected_Pricing.Compile)

            pg.Title = txtTitle.Text.Trim
            pg.MA_ID = Selected_MA.AutoNum

            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Pricing__Groups__Update_Entry, pg.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)

            p.Enabled = False
        End If
    End Sub

    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If buttDelete.Text = "Delete" AndAlso Not IsNothing(Selected_Pricing) Then
            Dim Confirm As String = InputBox("Type out the title to confirm delete.").Trim
            ' The typed text is trimmed and must equal the title exactly, including case, before
            ' the delete request is sent.
            If Not String.IsNullOrEmpty(Confirm) And Confirm = Selected_Pricing.Title Then

                'deleting it

                IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Pricing__Groups__Delete_Entry, "", "", Selected_Pricing.AutoNum, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)

                p.Enabled = False
            End If
        End If
    End Sub

    Private Sub ButtAdminTransfer_Click(sender As Object, e As EventArgs) Handles buttAdminTransfer.Click
        If Not IsNothing(Selected_Pricing) Then

            Dim tMA_ID As Long = 0

            Try
                ' A clipboard that is empty or cannot be read leaves tMA_ID at 0, which the next
                ' line rejects.
                tMA_ID = sLong(Clipboard.GetText & " ")
            Catch ex As Exception

            End Try

            If tMA_ID = 0 Then MessageBox.Show("Target MA ID needed to be on your clipboard") : Exit Sub
            If IsNothing(IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(tMA_ID)) Then MessageBox.Show("No MA found under clipboard ID") : Exit Sub

            For Each pg As IDSS.Pricing.Pricing_Group__Detail In IDSS.Pricing.Pricing_Groups
                ' Titles are compared in upper case, so "Retail" and "RETAIL" on the target
                ' account count as duplicates.
                If pg.MA_ID = tMA_ID Then
                    'same ma
                    If pg.Title.ToUpper = Selected_Pricing.Title.ToUpper Then
                        'duplicate
                        MessageBox.Show("Duplicate Title, Change Title before moving")
                        Exit Sub
                    End If

                End If
            Next

            ' Unlike Save, the shared object is changed directly before the request is sent. Once
            ' the update reply's s1 is applied, the group's MA_ID no longer matches this account,
            ' so it drops out of the grid.
            Selected_Pricing.MA_ID = tMA_ID

            ' The reply comes back with the update header and is handled as an ordinary update;
            ' the current account's AutoNum is sent, not the target's.
            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Pricing__Groups__Update_Entry, Selected_Pricing.Compile, "", 0, 0, 0, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)

        End If
    End Sub

End Class
