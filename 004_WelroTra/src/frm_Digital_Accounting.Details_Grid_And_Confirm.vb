' Drives the accounting form's call-detail grid. The four view radio buttons set Current_View and
' reload the list. Row formatting colours each record by status and payment balance. The detail
' grid and its totals grid copy each other's column widths and positions, and the order is saved
' to settings. A right-click or a left click in the DI column first fills menu__Selected_Jobs from
' the selected rows, which the context menu and Confirm_Call both use. Confirm_Call writes a
' process flag to each copied call, and for flag value 1 it first re-rates the call and may open
' an edit dialog.
Imports WelroTra.PRIRELOR

Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

#Region " Varriables "

#Region "     Views"
#End Region

#End Region

#Region " Selection "
    ''' <summary>
    ''' One handler serves all four view buttons. The clicked button becomes the current view and
    ''' the list reloads for it.
    ''' </summary>
    Private Sub rbUnconfirmed_Click(sender As Object, e As EventArgs) Handles rbUnReported.Click, rbUnconfirmed.Click, rbPending.Click, rbConfirmed.Click
        ' Clearing all four buttons before checking sender leaves exactly one checked, so the If
        ' chain below always picks the button that was clicked. sender is late-bound, so .Checked
        ' resolves at run time.
        rbUnconfirmed.Checked = False
        rbPending.Checked = False
        rbConfirmed.Checked = False
        rbUnReported.Checked = False
        sender.Checked = True

        ' Disabled here and re-enabled only in the pending branch, so confirm-all is available
        ' only while Current_View is 1.
        buttConfirm_All_Pending.Enabled = False
        If rbUnconfirmed.Checked = True Then
            rbUnconfirmed.ForeColor = Color.DarkGoldenrod
            rbPending.ForeColor = Color.Teal
            rbConfirmed.ForeColor = Color.Teal
            rbUnReported.ForeColor = Color.Teal

            rbUnconfirmed.BackColor = Color.LightGray
            rbPending.BackColor = Color.WhiteSmoke
            rbConfirmed.BackColor = Color.WhiteSmoke
            rbUnReported.BackColor = Color.WhiteSmoke

            ' View codes are 0 for unconfirmed, 1 for pending, 2 for confirmed and 3 for
            ' unreported. menu_Setup compares against 0 to choose its confirm items.
            Current_View = 0
        ElseIf rbPending.Checked = True Then
            rbUnconfirmed.ForeColor = Color.Teal
            rbPending.ForeColor = Color.DarkGoldenrod
            rbConfirmed.ForeColor = Color.Teal
            rbUnReported.ForeColor = Color.Teal

            rbUnconfirmed.BackColor = Color.WhiteSmoke
            rbPending.BackColor = Color.LightGray
            rbConfirmed.BackColor = Color.WhiteSmoke
            rbUnReported.BackColor = Color.WhiteSmoke

            Current_View = 1

            buttConfirm_All_Pending.Enabled = True
        ElseIf rbConfirmed.Checked = True Then
            rbUnconfirmed.ForeColor = Color.Teal
            rbPending.ForeColor = Color.Teal
            rbConfirmed.ForeColor = Color.DarkGoldenrod
            rbUnReported.ForeColor = Color.Teal

            rbUnconfirmed.BackColor = Color.WhiteSmoke
            rbPending.BackColor = Color.WhiteSmoke
            rbConfirmed.BackColor = Color.LightGray
            rbUnReported.BackColor = Color.WhiteSmoke

            Current_View = 2
        Else
            rbUnconfirmed.ForeColor = Color.Teal
            rbPending.ForeColor = Color.Teal
            rbConfirmed.ForeColor = Color.Teal
            rbUnReported.ForeColor = Color.DarkGoldenrod

            rbUnconfirmed.BackColor = Color.WhiteSmoke
            rbPending.BackColor = Color.WhiteSmoke
            rbConfirmed.BackColor = Color.WhiteSmoke
            rbUnReported.BackColor = Color.LightGray

            Current_View = 3
        End If

        ' Reloads the grid for the view just chosen.
        Refresh_Detail_List(False, False)
    End Sub
#End Region

#Region "Detail List"

    Private Sub gxDetails_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxDetails.FormattingRow
        ' Only data rows are styled. Group and total rows keep the grid's own style.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Cells("Status").Value = "Completed" Then
                ' A completed row is highlighted when the four payment columns don't add up to a
                ' positive quote. For example, Quoted 100 with Cash 60 and CC 30 sums to 90, so
                ' the row turns pale goldenrod. A quote of 0 is never flagged.
                If e.Row.Cells("Quoted").Value > 0 AndAlso (e.Row.Cells("Cash").Value + e.Row.Cells("CC").Value + e.Row.Cells("Billed").Value + e.Row.Cells("Check").Value) <> e.Row.Cells("Quoted").Value Then
                    e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = System.Drawing.Color.PaleGoldenrod}
                End If
            ElseIf e.Row.Cells("Status").Value = "Canceled" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = System.Drawing.Color.LightSalmon}
            ElseIf e.Row.Cells("Status").Value = "Quote" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = System.Drawing.Color.WhiteSmoke}
            ElseIf e.Row.Cells("Status").Value = "GOA" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = System.Drawing.Color.LightGreen}
            End If
            ' A "*1*" marker anywhere in the attached-forms text shows image 0 in the DI cell.
            ' That image is what makes a left click on DI a confirm shortcut in gxDetails_MouseUp.
            If Not IsNothing(e.Row.Cells("Attached Forms").Value) Then
                If CStr(e.Row.Cells("Attached Forms").Value).Contains("*1*") Then
                    e.Row.Cells("DI").ImageIndex = 0
                End If
            End If
        End If
    End Sub

    Private Sub gxDetails_SizingColumn(sender As Object, e As Janus.Windows.GridEX.SizingColumnEventArgs) Handles gxDetails.SizingColumn
        ' The grids add their columns in different orders, so each is addressed by the column's key.
        ' Each grid mirrors the other's width and position, and the layout is saved.
        gxDetails__Total.RootTable.Columns(e.Column.Key).Width = e.ProposedWidth
        ' The layout is written to settings on every sizing event, not only when the drag ends.
        Save_Column_Order_Size()
    End Sub

    Private Sub gxDetails_ColumnMoved(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxDetails.ColumnMoved
        ' Position is copied by key, just as width is, so both grids keep the same visual column
        ' order.
        gxDetails__Total.RootTable.Columns(e.Column.Key).Position = e.Column.Position
        Save_Column_Order_Size()
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, so resizing in the totals grid also resizes the detail grid.
    ''' </summary>
    Private Sub gxDetails__Total_SizingColumn(sender As Object, e As Janus.Windows.GridEX.SizingColumnEventArgs) Handles gxDetails__Total.SizingColumn
        gxDetails.RootTable.Columns(e.Column.Key).Width = e.ProposedWidth
        Save_Column_Order_Size()
    End Sub

    Private Sub gxDetails__Total_ColumnMoved(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxDetails__Total.ColumnMoved
        gxDetails.RootTable.Columns(e.Column.Key).Position = e.Column.Position
        Save_Column_Order_Size()
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of column Index values in display order and saves it. For
    ''' example, columns with index 0, 1 and 2 at positions 2, 0 and 1 give "1,2,0,", with a
    ''' trailing comma. Only gxDetails is read, so this relies on the handlers above keeping the
    ''' totals grid in step.
    ''' </summary>
    Private Sub Save_Column_Order_Size()
        Dim tOrder As String = ""
        Dim tPos As Integer = 0
        For tPos = 0 To gxDetails.RootTable.Columns.Count - 1
            For Each gxCol As Janus.Windows.GridEX.GridEXColumn In gxDetails.RootTable.Columns
                ' The inner scan finds the one column sitting at position tPos. A position held by
                ' no column adds nothing to the list.
                If gxCol.Position = tPos Then
                    tOrder &= gxCol.Index & ","
                    Exit For
                End If
            Next
        Next
        Settingsx.Accounting.Column_Order = tOrder
        ' Saving right away means the order survives even if the form closes abnormally.
        Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' The list reloads whenever the selection changes while more than one row is selected, and
    ''' once more when it drops back to one or none. Moving between single rows causes no reload.
    ''' </summary>
    Private Sub gxDetails_SelectionChanged(sender As Object, e As EventArgs) Handles gxDetails.SelectionChanged
        If gxDetails.SelectedItems.Count > 1 Then
            Multi_Selected = True
            Refresh_Detail_List(True, True)
        ElseIf Multi_Selected Then
            Multi_Selected = False
            Refresh_Detail_List(True, True)
        End If
    End Sub

    Private Sub gxDetails_MouseUp(sender As Object, e As MouseEventArgs) Handles gxDetails.MouseUp
        ' With nothing selected there are no calls to act on.
        If gxDetails.SelectedItems.Count = 0 Then Exit Sub

        ' A DI click is a left click while the grid's current column is the one now at the DI
        ' column's position. Comparing positions means moving the column doesn't break the
        ' shortcut.
        Dim tDI_Click As Boolean = (e.Button = MouseButtons.Left) AndAlso (gxDetails.Col = gxDetails.RootTable.Columns("DI").Position)
        If e.Button = MouseButtons.Right OrElse tDI_Click Then
            ' Only the first selected row is checked. An empty CallUID stops the whole action
            ' before menu__Selected_Jobs is touched.
            If DirectCast(gxDetails.SelectedItems(0).GetRow.Cells("CallUID").Value, Guid) = Guid.Empty Then Exit Sub

            ' The list is rebuilt from the current selection. Rows whose call get_Call can't
            ' resolve are skipped, so the list can be shorter than the selection.
            menu__Selected_Jobs.Clear()

            Dim tCall As Accounting.ACall__Detail
            For Each J As Janus.Windows.GridEX.GridEXSelectedItem In gxDetails.SelectedItems
                tCall = get_Call(DirectCast(J.GetRow.Cells("CallUID").Value, Guid))
                If Not IsNothing(tCall) Then menu__Selected_Jobs.Add(tCall)
            Next
        End If
        ' For clicks that are neither right nor DI, the list is left as it was, and neither branch
        ' below acts.
        If menu__Selected_Jobs.Count = 0 Then Exit Sub

        If e.Button = MouseButtons.Right Then
            menu_Setup(sender, e.Location)
            Exit Sub
        End If

        If tDI_Click Then
            ' Passes a made-up menu item whose text is "Confirm Call", so menu__Confirm_Call maps
            ' it to Process_Flags.Completed just as the menu entry would.
            menu__Confirm_Call(New MenuItem With {.Text = "Confirm Call"}, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Returns the gxDetails column currently shown at display position pos, or Nothing if no
    ''' column is there.
    ''' </summary>
    Private Function get_gxDetails_Column(pos As Integer) As Janus.Windows.GridEX.GridEXColumn
        For Each gxCol As Janus.Windows.GridEX.GridEXColumn In gxDetails.RootTable.Columns
            If gxCol.Position = pos Then Return gxCol
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the context menu from menu__Selected_Jobs, which must hold at least one call. Every
    ''' call site guarantees this, because index 0 is read below.
    ''' </summary>
    Private Sub menu_Setup(sender As Object, loc As System.Drawing.Point)
        Dim oMenu As New ContextMenu

        Dim MA As Boolean
        ' The disabled header shows the customer for one call or a count for several. MA marks the
        ' several-calls case, which changes the Remove Account, digital invoice and Open Account
        ' items below.
        If menu__Selected_Jobs.Count = 1 Then
            oMenu.MenuItems.Add(menu__Selected_Jobs(0).CustomerName).Enabled = False
            MA = False
        Else
            oMenu.MenuItems.Add(menu__Selected_Jobs.Count & " calls selected").Enabled = False
            MA = True
        End If

        oMenu.MenuItems.Add("-")

        For Each gxCol As Janus.Windows.GridEX.GridEXColumn In gxDetails.RootTable.Columns
            ' Only the column under the cursor adds a shortcut item, matched by caption. A caption
            ' not listed falls back to a general Change Call item.
            If gxCol.Position = gxDetails.Col Then
                Select Case gxCol.Caption
                    Case "Invoice #" : oMenu.MenuItems.Add("Invoice #", AddressOf menu__Change_Call)
                    Case "Status"
                        Dim U = New MenuItem("Status")
                        U.MenuItems.Add("Complete", AddressOf menu__Status)
                        U.MenuItems.Add("Cancel", AddressOf menu__Status)
                        U.MenuItems.Add("GOA", AddressOf menu__Status)
                        U.MenuItems.Add("Void", AddressOf menu__Status)
                        oMenu.MenuItems.Add(U)
                    Case "Cash" : oMenu.MenuItems.Add("Collected Cash", AddressOf menu__Change_Call)
                    Case "CC" : oMenu.MenuItems.Add("Collected Credit Card", AddressOf menu__Change_Call)
                    Case "Billed" : oMenu.MenuItems.Add("Billed", AddressOf menu__Change_Call)
                    Case "Check" : oMenu.MenuItems.Add("Collected Check", AddressOf menu__Change_Call)
                    Case "Account" : oMenu.MenuItems.Add("Account", AddressOf menu__Account)
                    Case "TC" : oMenu.MenuItems.Add("TC", AddressOf menu__TC)
                    Case "Labor" : oMenu.MenuItems.Add("Labor", AddressOf menu__Change_Call)
                    Case "Parts" : oMenu.MenuItems.Add("Parts", AddressOf menu__Change_Call)
                    Case "Tax" : oMenu.MenuItems.Add("Tax", AddressOf menu__Change_Call)
                    Case "CoG" : oMenu.MenuItems.Add("CoG", AddressOf menu__Change_Call)
                    Case "Notes" : oMenu.MenuItems.Add("Notes", AddressOf menu__Notes)
                    Case Else : oMenu.MenuItems.Add("Change Call", AddressOf menu__Change_Call)
                End Select

                oMenu.MenuItems.Add("-")
                Exit For
            End If
        Next

        ' View 0 offers confirming and flagging. Every other view offers only un-confirming and
        ' shows Flag Unreported disabled. All three items share one handler, which decides by the
        ' item's text.
        If Current_View = 0 Then
            oMenu.MenuItems.Add("Confirm Call", AddressOf menu__Confirm_Call)
            oMenu.MenuItems.Add("Flag Unreported", AddressOf menu__Confirm_Call)
        Else
            oMenu.MenuItems.Add("UnConfirm Call", AddressOf menu__Confirm_Call)
            oMenu.MenuItems.Add("Flag Unreported").Enabled = False
        End If
        oMenu.MenuItems.Add("-")

        Dim Changes As New MenuItem("Change")

        '### Changes
        Changes.MenuItems.Add("Invoice #", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Collected Cash", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Collected Credit Card", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Billed", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Collected Check", AddressOf menu__Change_Call)
        ' With several calls, removal applies to whichever of them have an account. With one call,
        ' the item is enabled only when that call has an account.
        If MA Then
            Changes.MenuItems.Add("Remove Account (Where Applied)", AddressOf menu__Account_Remove_All)
        Else
            If menu__Selected_Jobs(0).Account.Length > 0 Then
                Changes.MenuItems.Add("Remove Account", AddressOf menu__Account_Remove)
            Else
                Changes.MenuItems.Add("Remove Account").Enabled = False
            End If
        End If

        Changes.MenuItems.Add("Account", AddressOf menu__Account)
        Changes.MenuItems.Add("TC", AddressOf menu__TC)
        Changes.MenuItems.Add("Labor", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Surcharge", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Parts", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Tax", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("CoG", AddressOf menu__Change_Call)
        Changes.MenuItems.Add("Tech", AddressOf menu__Change_Tech)
        Changes.MenuItems.Add("Master Account", AddressOf menu__Change_MA)
        Dim Status = New MenuItem("Status")
        Status.MenuItems.Add("Complete", AddressOf menu__Status)
        Status.MenuItems.Add("Cancel", AddressOf menu__Status)
        Status.MenuItems.Add("GOA", AddressOf menu__Status)
        Status.MenuItems.Add("Void", AddressOf menu__Status)
        Changes.MenuItems.Add(Status)
        Changes.MenuItems.Add("Notes", AddressOf menu__Notes)
        Changes.MenuItems.Add("ReForm Auto Tax Shifted Jobs", AddressOf menu__ReCheck_AutoShift)
        oMenu.MenuItems.Add(Changes)

        oMenu.MenuItems.Add("-")

        oMenu.MenuItems.Add("Change Call", AddressOf menu__Change_Call)
        oMenu.MenuItems.Add("Fetch Call", AddressOf menu__Open_Call)

        '############ INVOICE
        If MA = False AndAlso menu__Selected_Jobs(0).Has_DI() Then
            oMenu.MenuItems.Add("Open Digital Invoice", AddressOf menu__Open_Digital_Invoice)
        Else
            oMenu.MenuItems.Add("Open Digital Invoice").Enabled = False
        End If
        '############ ACCOUNT
        If MA = False AndAlso String.IsNullOrEmpty(menu__Selected_Jobs(0).Account) Then
            oMenu.MenuItems.Add("Open Account").Enabled = False
        Else
            oMenu.MenuItems.Add("Open Account", AddressOf menu__Open_Account)
        End If

        ' The menu opens at the mouse position relative to the grid that raised the click.
        oMenu.Show(sender, loc)
    End Sub

    ''' <summary>
    ''' The item text picks the flag: "Confirm Call" gives Completed and "Flag Unreported" gives
    ''' UnReported. "UnConfirm Call", or any other text, gives UnConfirmed.
    ''' </summary>
    Private Sub menu__Confirm_Call(sender As MenuItem, e As EventArgs)
        If menu__Selected_Jobs.Count = 0 Then Exit Sub

        Dim tFlag As Byte
        Select Case sender.Text
            Case "Confirm Call" : tFlag = Accounting.Process_Flags.Completed
            Case "Flag Unreported" : tFlag = Accounting.Process_Flags.UnReported
            Case Else : tFlag = Accounting.Process_Flags.UnConfirmed
        End Select

        Confirm_Call(tFlag)
    End Sub

    Private Sub Confirm_Call(i As Byte)
        Dim oDCall As Accounting.ACall__Detail
        Dim oLocation As IDSS.Location.Location__Detail

        Dim tSubArea As Sub_Areas.Area__Detail

        For Each Call_Selected In menu__Selected_Jobs
            ' Flag value 1 takes the re-rate path. Any other value only stamps the flag and the
            ' processor.
            If i = 1 Then
                '############ RE-RATE MANUALLY
                oDCall = New Accounting.ACall__Detail
                oDCall.DeCompile_v2(Call_Selected.Compile_v2, True)
                oDCall.Source = Call_Selected.Source
                oLocation = IDSS.Location.Locations.Get_Location(oDCall.Loc_ID)
                ' If the call's location can't be found, this call is skipped entirely, with no
                ' flag change and no dialog.
                If Not IsNothing(oLocation) Then
                    ' A missing tax area is filled from the call's sub-area, but only when both
                    ' the sub-area and its tax area resolve. An existing tax area is never
                    ' replaced.
                    If String.IsNullOrEmpty(oDCall.Tax_Area) Then
                        tSubArea = Sub_Areas.Sub_Area_Mgr.Get_SubArea(oDCall.Loc_ID, oDCall.Sub_Area)
                        If Not IsNothing(tSubArea) Then
                            Dim Tax_Area = oLocation.Tax_Areas__Get(tSubArea.Tax_Area)
                            If Not IsNothing(Tax_Area) Then
                                oDCall.Tax_Area = Tax_Area.Compile
                            End If
                        End If
                    End If

                    '############ RE-RATE MANUALLY DONE
                    If Settingsx.Accounting.Tax_Everything = True Or oLocation.Tax_Style = TAX.Tax_Types.Tax_Everything Then
                        ' Under either tax-everything setting, labour is rolled only when no tax
                        ' has been computed yet, so a call that already has tax isn't changed.
                        If oDCall.Tax = 0 Then Accounting.Payroll.Roll_Labor(oDCall, oLocation, Nothing, False)
                    End If

                    ' Adjustments are auto-applied only to calls that are still unconfirmed. Each
                    ' one is skipped if its title is already on the call, so confirming again
                    ' doesn't add it twice.
                    If oDCall.Process_Flag = Accounting.Process_Flags.UnConfirmed Then
                        For Each Auth_Adj In Auth_Adjustments
                            If Auth_Adj.AutoApply AndAlso oDCall.contains_Auth_Adj(Auth_Adj.Title) = False Then
                                ' An adjustment flagged for all tasks is appended no matter what
                                ' the task text says, and the task checks are skipped.
                                If Auth_Adj.Task__All Then
                                    oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    Continue For
                                End If

                                If oDCall.Is_LS() Then
                                    ' These three LS checks are case-sensitive and independent. A
                                    ' task text matching more than one of them appends the
                                    ' adjustment once per match.
                                    If oDCall.Task.IndexOf("Auto.LS") > -1 AndAlso Auth_Adj.Task__LS_Auto = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                    If oDCall.Task.IndexOf("Bus.LS") > -1 AndAlso Auth_Adj.Task__LS_Bus = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                    If oDCall.Task.IndexOf("Res.LS") > -1 AndAlso Auth_Adj.Task__LS_Res = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                ElseIf oDCall.Task.IndexOf("CDU") > -1 Then
                                    If Auth_Adj.Task__CDU = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                ElseIf oDCall.Task.ToUpper.IndexOf("TIRE") > -1 Then
                                    If Auth_Adj.Task__Tire = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                ElseIf oDCall.Task.ToUpper.IndexOf("JS") > -1 Then
                                    If Auth_Adj.Task__JS = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                ElseIf oDCall.Task.ToUpper.IndexOf("JUMP") > -1 Then
                                    If Auth_Adj.Task__JS = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                ElseIf oDCall.Task.ToUpper.IndexOf("GAS") > -1 Then
                                    If Auth_Adj.Task__Gas = True Then
                                        oDCall.Auth_Adj &= Auth_Adj.Compile_Call
                                    End If
                                End If
                            End If
                        Next
                    End If

                    ' An unconfirmed call whose payment equals its invoiced amount is completed
                    ' without a dialog when the no-prompt option is checked. Otherwise the edit
                    ' dialog opens, once per call in turn.
                    If oDCall.Process_Flag = Accounting.Process_Flags.UnConfirmed AndAlso NoPromptOnBalancedConfirmToolStripMenuItem.Checked AndAlso oDCall.Payment = oDCall.Invoiced Then
                        Accounting.Payroll.Calculate_Pay_Pro(oDCall)
                        oDCall.Process_Flag = Accounting.Process_Flags.Completed
                        oDCall.Processed_By = My_Settings.ID
                        ' Pay is calculated first, and then the adjustments are re-checked before
                        ' Change_This_Call saves the Process_Flag change.
                        oDCall.recheck_Auth_Adj(Auth_Adjustments)
                        Change_This_Call(oDCall, Accounting.Call_Items.Process_Flag)
                    Else
                        Dim formout As New frm_Digital_Accounting__Edit_Item(oDCall, oLocation, 0)
                        AddHandler formout.New_Input, AddressOf frm_Digital_Accounting__Edit_Item__New_Input
                        ' Only OK completes the call. The edited Selected_Call is sent to the
                        ' accounting service together with the copy's Source and Call_UID. Cancel
                        ' leaves the call as it was.
                        If formout.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            formout.Selected_Call.Process_Flag = Accounting.Process_Flags.Completed
                            formout.Selected_Call.Processed_By = My_Settings.ID
                            WCF_Engine.SendData(WCF_Msg_Types.Accounting__Save_Call, WCF_Engine.Sections.Accounting, oDCall.Loc_ID, My_Page_ID, {formout.Selected_Call.Compile_v2, oDCall.Source}, New Long() {1}, New Guid() {oDCall.Call_UID})
                        End If
                        ' The handler is detached before disposal, so the form being discarded
                        ' keeps no subscription.
                        RemoveHandler formout.New_Input, AddressOf frm_Digital_Accounting__Edit_Item__New_Input
                        formout.Dispose()
                    End If
                End If
            Else
                oDCall = New Accounting.ACall__Detail
                oDCall.DeCompile_v2(Call_Selected.Compile_v2, True)
                oDCall.Source = Call_Selected.Source
                ' The flag from the menu is written as is. Even with flag value 1 this branch
                ' isn't used, so no re-rating or dialog happens here.
                oDCall.Process_Flag = i
                oDCall.Processed_By = My_Settings.ID

                Change_This_Call(oDCall, Accounting.Call_Items.Process_Flag)
            End If
        Next
    End Sub

#End Region

End Class
