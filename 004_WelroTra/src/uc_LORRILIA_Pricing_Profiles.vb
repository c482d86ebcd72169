' Lists, creates, opens, deletes and transfers pricing profiles for one selected master account,
' using a grid and server requests. Every action sends a request through the shared WCF engine
' tagged with this control's page ID. Replies come back through one shared Response event and are
' routed by header code to grid updates or profile forms. Setup supplies the account and the Load
' event builds the grid, so a refresh runs only once both have happened. Cleanup must be called to
' detach from the shared event.
Imports WelroTra.PRIRELOR.Misc


Public Class uc_LORRILIA_Pricing_Profiles

    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Unique per instance and sent with every request, so Connection__Response can pick out only
    ''' the replies meant for this control.
    ''' </summary>
    Dim my_page_id As Long = Get_Special_ID()
    Const FILE_TAG = "uc_LORRILIA_Pricing_Profiles"
    Dim Is_Loaded As Boolean = False

    ''' <summary>
    ''' Subscribes before the first refresh so the 12200 reply is not missed. The three column keys
    ''' are looked up by name throughout the class, so renaming one here breaks those lookups.
    ''' </summary>
    Private Sub uc_LORRILIA_Pricing_Profiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        Is_Loaded = True

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("ID")
        gx.RootTable.Columns.Add("Last Updated (your time)")

        Refresh_Selected()
    End Sub

    ''' <summary>
    ''' The shared event can fire for any page. Invoke runs the handling on this control's UI
    ''' thread, and any exception it raises is caught and ignored.
    ''' </summary>
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' The reply's header matches the code of the request that produced it. 12000 opens a profile,
    ''' 12010 confirms a create, 12020 a delete, 12030 a transfer, and 12200 carries the header
    ''' list.
    ''' </summary>
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 12000
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile Not Found")
                Else
                    Dim PP As New IDSS.LORRILIA.Pricing_Profile__Detail
                    ' Fills the profile from the reply string. Profile_Type and is_New_Ver then
                    ' pick which of the three editor forms to open.
                    PP.Decompile(r.Results.ToString)

                    'Open Form
                    If PP.Profile_Type = 0 Then
                        If PP.is_New_Ver Then
                            Dim x As New IDSS.LORRILIA.frm_Pricing_Profile_v2(PP, True)
                            x.Visible = True
                        Else
                            Dim x As New IDSS.LORRILIA.frm_Pricing_Profile(PP, True)
                            x.Visible = True
                        End If
                    Else
                        Dim x As New IDSS.Ecomm.frm_Pricing_Profile_EComm(PP, True)
                        x.Visible = True
                    End If
                End If
            Case 12010  '' Create New
                ' Re-enabled before the result check so a failed create still lets the user try
                ' again.
                CreateNewToolStripMenuItem.Enabled = True

                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to Create Profile")
                    Exit Sub
                End If

                Dim PP As New IDSS.LORRILIA.Pricing_Profile__Detail
                PP.DT_Changed = Now.ToUniversalTime
                ' The reply's first long and first string give the new profile's ID and title. The
                ' timestamp is set locally in UTC and shown in local time.
                PP.ID = r.l(0)
                PP.Title = r.s(0)
                PP.Profile_Version = "1.0"

                With gx.AddItem
                    .BeginEdit()
                    .Cells("ID").Value = PP.ID
                    .Cells("Title").Value = PP.Title
                    .Cells("Last Updated (your time)").Value = PP.DT_Changed.ToLocalTime
                    .EndEdit()
                End With

                If PP.Profile_Type = 0 Then
                    If PP.is_New_Ver Then
                        Dim x As New IDSS.LORRILIA.frm_Pricing_Profile_v2(PP, True)
                        x.Visible = True
                    Else
                        Dim x As New IDSS.LORRILIA.frm_Pricing_Profile(PP, True)
                        x.Visible = True
                    End If
                Else
                    Dim x As New IDSS.Ecomm.frm_Pricing_Profile_EComm(PP, True)
                    x.Visible = True
                End If

            Case 12020
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to delete")
                Else
                    ' The grid was disabled when the request went out, so the selected row is
                    ' still the one the request named.
                    gx.SelectedItems(0).GetRow.Delete()
                End If

                gx.Enabled = True
            Case 12030
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to transfer")
                Else
                    gx.SelectedItems(0).GetRow.Delete()
                End If
                gx.Enabled = True

            Case 12200
                Decompile_Headers(r.Results)

            Case 12110
        End Select
    End Sub

    ''' <summary>
    ''' Setup may run before or after Load. If Load has not run yet, the grid has no columns, and
    ''' Load will do the refresh itself.
    ''' </summary>
    Friend Sub Setup(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = MA

        If Is_Loaded Then
            Refresh_Selected()
        End If

    End Sub

    Friend Sub Cleanup()
        ' The shared event holds a reference to this control until the handler is removed.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    ''' <summary>
    ''' Nothing is requested until an account is set. The reply arrives as header 12200.
    ''' </summary>
    Private Sub Refresh_Selected()
        If Not IsNothing(Selected_MA) Then
            IDSS.WCF_Engine.Send_Data__Phaseout(12200, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid, then adds one row per record. Each record's fields are read in the order
    ''' ID, title, timestamp. The loop relies on Cut shortening s on each pass until it is empty.
    ''' </summary>
    Private Sub Decompile_Headers(s As String)
        gx.ClearItems()

        While Not String.IsNullOrEmpty(s)
            Dim bit As String = Cut(s, "Z921a")
            With gx.AddItem
                .BeginEdit()
                .Cells("ID").Value = Cut(bit, "MZ84a")
                .Cells("Title").Value = Cut(bit, "MZ84a")
                .Cells("Last Updated (your time)").Value = IDSS.Date_TS.set_SDT(Cut(bit, "MZ84a")).ToLocalTime
                .EndEdit()
            End With
        End While

        gx.AutoSizeColumns()

    End Sub

    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
    End Sub

    Private Sub menu__Clipboard(sender As MenuItem, e As EventArgs)
        ' Appending an empty string turns the Tag into text even when it holds no value.
        Clipboard.SetText(sender.Tag & "")
        MessageBox.Show(sender.Tag & " is now on your clipboard", "Clipboard")
    End Sub

    Private Sub menu__Open_Profile(sender As Object, e As EventArgs)
        IDSS.WCF_Engine.Send_Data__Phaseout(12000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, , {CLng(sender.Tag)})
    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        ' Rows whose ID is 0 are ignored, both here and in the context menu.
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim ID As Long = gx.SelectedItems(0).GetRow.Cells("ID").Value
        If ID <> 0 Then

            IDSS.WCF_Engine.Send_Data__Phaseout(12000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, , {ID})

        End If

    End Sub

    ''' <summary>
    ''' Builds a new context menu each time. Every item's Tag holds the row ID, which the handlers
    ''' read back. The title item also opens the profile.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim GR As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Dim ID As Long = GR.Cells("ID").Value
        If ID <> 0 Then

            Dim cm As New ContextMenu
            cm.MenuItems.Add(GR.Cells("Title").Value, AddressOf menu__Open_Profile).Tag = ID
            cm.MenuItems.Add("-")
            cm.MenuItems.Add("Open Profile", AddressOf menu__Open_Profile).Tag = ID
            cm.MenuItems.Add("Copy ID to Clipboard", AddressOf menu__Clipboard).Tag = ID

            cm.MenuItems.Add("-")
            cm.MenuItems.Add("Delete Profile", AddressOf menu__Delete_Profile).Tag = ID

            ' The transfer item is added only for admin users.
            If My_Settings.is_Admin Then
                cm.MenuItems.Add("-")
                cm.MenuItems.Add("Admin Transfer MA", AddressOf menu__Transfer_Profile).Tag = ID
            End If

            cm.Show(sender, e.Location)
        End If

    End Sub

    Private Sub menu__Transfer_Profile(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim New_MA_ID As Long = 0
        Try
            ' The target account ID is taken from the clipboard. A value of 0, whether from a
            ' failed parse or empty text, stops the transfer before any lookup.
            New_MA_ID = sLong(Clipboard.GetText & " ")
        Catch ex As Exception

        End Try
        If New_MA_ID = 0 Then MessageBox.Show("Target MA ID needed to be on your clipboard") : Exit Sub

        Dim Target_MA As IDSS.Master_Account.Master_Account__Detail = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(New_MA_ID)
        If IsNothing(Target_MA) Then MessageBox.Show("No MA found under clipboard ID") : Exit Sub

        Dim GR As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        ' The third button, Cancel, is the default, so pressing Enter does not confirm. Only Yes
        ' sends the request.
        If MessageBox.Show("Are you sure you want to Transfer the following?" & vbNewLine & vbNewLine _
                           & "Title: " & GR.Cells("Title").Value & vbNewLine _
                           & "ID: " & GR.Cells("ID").Value _
                           , "Transfer Profile", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3) = DialogResult.Yes Then
            IDSS.WCF_Engine.Send_Data__Phaseout(12030, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, , {GR.Cells("ID").Value, New_MA_ID})

            ' Disabled until the 12030 reply arrives, so the selection cannot change before that
            ' reply removes the row.
            gx.Enabled = False
        End If
    End Sub

    Private Sub menu__Delete_Profile(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim GR As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow

        If MessageBox.Show("Are you sure you want to Delete the following?" & vbNewLine & vbNewLine _
                           & "Title: " & GR.Cells("Title").Value & vbNewLine _
                           & "ID: " & GR.Cells("ID").Value _
                           , "Delete Profile", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3) = DialogResult.Yes Then

            IDSS.WCF_Engine.Send_Data__Phaseout(12020, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, , {GR.Cells("ID").Value})
            gx.Enabled = False
        End If

    End Sub

    Private Sub CreateNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewToolStripMenuItem.Click
        Dim Title As String = InputBox("Enter title for this new Pricing Profile", "New Pricing Profile").Trim
        If String.IsNullOrEmpty(Title) Then Exit Sub
        ' The ID is made on the client and shown to the user before sending. Title travels in the
        ' string array and ID in the long array.
        Dim ID As Long = Get_Special_ID()

        If MessageBox.Show("Are you sure you want to create the following Pricing Profile?" & vbNewLine & vbNewLine _
                           & "Title: " & Title & vbNewLine _
                           & "ID: " & ID.ToString _
                           , "New Pricing Profile", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then

            IDSS.WCF_Engine.Send_Data__Phaseout(12010, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, {Title}, {ID})

            ' Disabled while the create request is pending, to block duplicate submissions. The
            ' 12010 reply re-enables it.
            CreateNewToolStripMenuItem.Enabled = False
        End If

    End Sub

    Private Sub OpenFromIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFromIDToolStripMenuItem.Click
        Dim ID As Long = sLong(InputBox("Enter Profile ID", "Open Profile by ID"))
        ' A zero ID ends the action without sending any request.
        If ID = 0 Then Exit Sub

        IDSS.WCF_Engine.Send_Data__Phaseout(12000, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, , {ID})

    End Sub
End Class
