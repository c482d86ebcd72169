''' <summary>
''' Lets the user pick one of three verification sections in a grid and shows a docked panel for it
''' in pMain. Square and ScanPay share a single ucCC_Lookup slot that is rebuilt whenever the card
''' section changes. The Swoop panel is built once and then shown again. The master account, pay
''' period, technician ID and working job list given to the constructor are passed to each panel's
''' Setup. The card panel's Push_To_Pending and Highlight_Job events are re-raised to the form's own
''' subscribers, and the chosen section is saved to settings and selected again on the next load.
''' </summary>
Public Class frm_Verify

    Private Section_List As New List(Of String)
    Private CC_Charges As ucCC_Lookup = Nothing
    Private CC_Section As String = Nothing
    Private Swoop_Settings As ucSwoopAPSettings = Nothing

    Private Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail
    Private Selected_Tech_ID As String
    Private Selected_PP As PRIRELOR.Accounting.Pay_Period__Detail
    Private DT_End As Date

    Private WorkingJobs As List(Of PRIRELOR.Accounting.ACall__Detail)

    Public Sub New(ByVal MA As PRIRELOR.Master_Account.Master_Account__Detail, ByVal PP As PRIRELOR.Accounting.Pay_Period__Detail,
                   ByVal Target_Tech_ID As String, ByVal working_Jobs As List(Of PRIRELOR.Accounting.ACall__Detail))


        InitializeComponent()

        Selected_MA = MA
        Selected_Tech_ID = Target_Tech_ID

        ' Moves the pay period end to the last millisecond of its day, so an end of 3 May 00:00
        ' becomes 3 May 23:59:59.998.
        PP.DT_End = New Date(PP.DT_End.Year, PP.DT_End.Month, PP.DT_End.Day, 23, 59, 59, 998)
        Selected_PP = PP

        WorkingJobs = working_Jobs

    End Sub

    ''' <summary>
    ''' Only the card panel is refreshed; the Swoop panel is left as it is. This does nothing until
    ''' Square or ScanPay has been opened.
    ''' </summary>
    Public Async Function Call_Moved() As Task
        If Not IsNothing(CC_Charges) Then
            Await CC_Charges.Refresh__All()
        End If
    End Function

    Private Sub frm_Verify_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        gxSection.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxSection.RootTable.Columns.Add("Section")

        ' These names must match the strings tested in gxSection_SelectionChanged, or selecting
        ' the row only hides the card panel.
        Section_List.AddRange(New String() {"ScanPay",
                                            "Square",
                                            "Swoop"})


        refresh_Sections()


        ' Reselects the section saved by the last selection change; if the saved name matches no
        ' row, nothing is selected.
        If Not String.IsNullOrEmpty(PRIRELOR.Settingsx.Accounting.Verify__Last_Section) Then

            For Each row As Janus.Windows.GridEX.GridEXRow In gxSection.GetRows
                If row.Cells("Section").Value = PRIRELOR.Settingsx.Accounting.Verify__Last_Section Then
                    gxSection.SelectedItems.Add(row.Position)
                    Exit For
                End If
            Next

        End If


    End Sub

    Private Sub refresh_Sections()



        For Each item As String In Section_List
            Dim RW As Janus.Windows.GridEX.GridEXRow = gxSection.AddItem

            RW.BeginEdit()
            RW.Cells("Section").Value = item
            RW.EndEdit()

        Next

    End Sub
    Private Sub gxSection_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSection.FormattingRow


    End Sub
    Private Sub gxSection_SelectionChanged(sender As Object, e As EventArgs) Handles gxSection.SelectionChanged


        ' Clearing the selection leaves the current panel and the saved section untouched.
        If gxSection.SelectedItems.Count = 0 Then Exit Sub

        ' Saved on each change so the next load of this form reopens the same section.
        PRIRELOR.Settingsx.Accounting.Verify__Last_Section = CStr(gxSection.SelectedItems(0).GetRow.Cells("Section").Value)
        PRIRELOR.Settingsx.Mgr.Save()

        If gxSection.SelectedItems(0).GetRow.Cells("Section").Value = "Square" Then

            ' The panel is rebuilt when it was set up for the other card section. Otherwise later
            ' selections just show it again with the arguments from its first Setup.
            If CC_Section <> "Square" Then Release_CC_Charges()
            If IsNothing(CC_Charges) Then

                Me.Text = "Square"

                CC_Charges = New ucCC_Lookup

                pMain.Controls.Add(CC_Charges)
                CC_Charges.Dock = DockStyle.Fill

                ' Square is set up with False as the fifth argument and ScanPay with True;
                ' otherwise both use the same lookup control.
                CC_Charges.Setup(Selected_MA, "Square", Selected_PP, Selected_Tech_ID, False, WorkingJobs)
                CC_Section = "Square"

                ' Handlers are attached only when the panel is created, so a panel that is shown
                ' again is not subscribed twice.
                AddHandler CC_Charges.Push_To_Pending, AddressOf CC_Charges__Push_To_Pending
                AddHandler CC_Charges.Highlight_Job, AddressOf CC_Charges__Highlight_Job
            Else
                CC_Charges.Visible = True
            End If

            ' Brought to front because the Swoop panel may still be docked in pMain above it.
            CC_Charges.BringToFront()

        ElseIf gxSection.SelectedItems(0).GetRow.Cells("Section").Value = "ScanPay" Then

            If CC_Section <> "ScanPay" Then Release_CC_Charges()
            If IsNothing(CC_Charges) Then

                Me.Text = "ScanPay"

                CC_Charges = New ucCC_Lookup

                pMain.Controls.Add(CC_Charges)
                CC_Charges.Dock = DockStyle.Fill

                CC_Charges.Setup(Selected_MA, "ScanPay", Selected_PP, Selected_Tech_ID, True, WorkingJobs)
                CC_Section = "ScanPay"

                AddHandler CC_Charges.Push_To_Pending, AddressOf CC_Charges__Push_To_Pending
                AddHandler CC_Charges.Highlight_Job, AddressOf CC_Charges__Highlight_Job
            Else
                CC_Charges.Visible = True
            End If

            CC_Charges.BringToFront()

        ElseIf gxSection.SelectedItems(0).GetRow.Cells("Section").Value = "Swoop" Then

            ' Unlike the card panel, the Swoop panel is never rebuilt, and one instance keeps its
            ' first Setup for the life of the form.
            If IsNothing(Swoop_Settings) Then

                Me.Text = "Swoop"

                Swoop_Settings = New ucSwoopAPSettings

                pMain.Controls.Add(Swoop_Settings)
                Swoop_Settings.Dock = DockStyle.Fill

                Swoop_Settings.Setup(Selected_MA, "Swoop", Selected_PP, Selected_Tech_ID)

            Else
                Swoop_Settings.Visible = True
            End If

            Swoop_Settings.BringToFront()

        Else
            ' Any other section value only hides the card panel, and a visible Swoop panel stays
            ' shown.
            If Not IsNothing(CC_Charges) Then
                CC_Charges.Visible = False
            End If
        End If


    End Sub

    Public Event Push_To_Pending(ByVal CCLst As List(Of PRIRELOR.Accounting.CC.CC__Detail), ByVal sender As ucCC_Lookup)
    ''' <summary>
    ''' Relays the child's event unchanged, passing on the ucCC_Lookup that raised it.
    ''' </summary>
    Private Sub CC_Charges__Push_To_Pending(CCLst As List(Of PRIRELOR.Accounting.CC.CC__Detail), ByVal Sender As ucCC_Lookup)
        RaiseEvent Push_To_Pending(CCLst, Sender)
    End Sub

    Public Event Highlight_Job(ByVal Call_UID As System.Guid)
    Private Sub CC_Charges__Highlight_Job(Call_UID As Guid)
        RaiseEvent Highlight_Job(Call_UID)
    End Sub

    ''' <summary>
    ''' Handlers are removed before Dispose so the discarded panel no longer reaches the form's
    ''' events. Clearing CC_Section makes the next card selection build a new panel.
    ''' </summary>
    Private Sub Release_CC_Charges()
        If IsNothing(CC_Charges) Then Exit Sub
        RemoveHandler CC_Charges.Push_To_Pending, AddressOf CC_Charges__Push_To_Pending
        RemoveHandler CC_Charges.Highlight_Job, AddressOf CC_Charges__Highlight_Job
        CC_Charges.Cleanup()
        pMain.Controls.Remove(CC_Charges)
        CC_Charges.Dispose()
        CC_Charges = Nothing
        CC_Section = Nothing
    End Sub

    ''' <summary>
    ''' Cleanup runs before each panel is removed and disposed, the same order Release_CC_Charges
    ''' uses.
    ''' </summary>
    Private Sub frm_Verify_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If Not IsNothing(CC_Charges) Then
            CC_Charges.Cleanup()
            pMain.Controls.Remove(CC_Charges)
            CC_Charges.Dispose()
        End If

        If Not IsNothing(Swoop_Settings) Then
            Swoop_Settings.Cleanup()
            pMain.Controls.Remove(Swoop_Settings)
            Swoop_Settings.Dispose()
        End If

    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
