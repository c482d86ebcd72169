' Lets the user find an area by typed text, pick it from a grid, enter a PO and open a call
' screen, preloaded with a job fetched by PO when the chosen account's name matches. Typing
' updates Search_Term_New, and Search__Start launches a background thread that loops until the
' term stops changing. The thread uses Invoke to clear the grid and add each match on the UI
' thread. Selecting a row maps its hidden LocID back to an account whose is_Swoop matches the
' form's flag. Refresh_Pull_Button then enables the fetch button only when both an account and a
' PO are present.
Imports Janus.Windows.GridEX

Public Class frm_RSO__Account_Search
    Private Digital_Accounts As List(Of IDSS.Digital.Account__Detail)
    ''' <summary>
    ''' Loc_IDs of the passed accounts, used to filter search results. It can hold duplicates when
    ''' several accounts share a location, which Contains tolerates.
    ''' </summary>
    Private Approved_Locations As New List(Of Int64)

    ''' <summary>
    ''' Written by the UI thread on each keystroke and polled by the search thread to spot a newer
    ''' term. Empty means clear the grid without searching.
    ''' </summary>
    Private Search_Term_New As String = ""
    ''' <summary>
    ''' Set while a search thread runs, so typing during a search does not start another thread; the
    ''' running one picks up the new term instead.
    ''' </summary>
    Private Search_Running As Boolean = False

    Private Selected_Area As String = ""
    Private Selected_Account As IDSS.Digital.Account__Detail = Nothing
    Private Selected_Location As String = ""

    Private is_Swoop As Boolean = False

    ''' <summary>
    ''' Lets Search__Insert be marshalled onto the UI thread through Invoke with the matched area.
    ''' </summary>
    Private Delegate Sub Search__Delegate(ByRef a As strucArea)

    ''' <summary>
    ''' The accounts are copied into a new list, so later adding or removing items in the caller's
    ''' list does not change what this form searches.
    ''' </summary>
    Public Sub New(ByRef DigitalAccounts As List(Of IDSS.Digital.Account__Detail), ByVal isSwoop As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Digital_Accounts = New List(Of IDSS.Digital.Account__Detail)

        For Each DA In DigitalAccounts
            Digital_Accounts.Add(DA)
            Approved_Locations.Add(DA.Loc_ID)
        Next

        is_Swoop = isSwoop
    End Sub

    Private Sub frm_RSO__Account_Search_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.icon_dispatcher
        Call Setup()
    End Sub

    Private Sub Setup()
        ' Column keys defined here are the same keys Search__Insert writes and gx_SelectionChanged
        ' reads.
        gx.RootTable = New GridEXTable

        If is_Swoop Then
            Me.Text = "Swoop Lookup"
        End If

        Dim GridCol As Janus.Windows.GridEX.GridEXColumn

        ' Hidden, but it carries the location id that selection uses to find the account.
        GridCol = New Janus.Windows.GridEX.GridEXColumn("LocID")
        GridCol.Visible = False
        gx.RootTable.Columns.Add(GridCol)

        GridCol = New Janus.Windows.GridEX.GridEXColumn("Area")
        gx.RootTable.Columns.Add(GridCol)

        GridCol = New Janus.Windows.GridEX.GridEXColumn("State")
        gx.RootTable.Columns.Add(GridCol)

        GridCol = New Janus.Windows.GridEX.GridEXColumn("Cover")
        gx.RootTable.Columns.Add(GridCol)

        GridCol = New Janus.Windows.GridEX.GridEXColumn("Location")
        gx.RootTable.Columns.Add(GridCol)

        gx.RootTable.SortKeys.Add("Area")
    End Sub

    Private Sub txtTerms_TextChanged(sender As Object, e As EventArgs) Handles txtTerms.TextChanged
        ' Terms under two characters clear the grid only. For example, " a " becomes "", while
        ' "ab" becomes "AB". Upper-casing matches the upper-cased area names below.
        If txtTerms.Text.Trim.Length < 2 Then
            Search_Term_New = ""
        Else
            Search_Term_New = txtTerms.Text.Trim.ToUpper
        End If
        Call Search__Start()
    End Sub

    Private Sub Search__Start()
        If Search_Running = False Then
            Search_Running = True

            Dim Searcher As New Threading.Thread(AddressOf Search__Thread)
            Searcher.Start()
        End If
    End Sub

    Private Sub Search__Thread()
        Try
            Dim Search_Term As String = ""
            Dim A As strucArea

            Do
                Search_Term = Me.Search_Term_New

                ' EndInvoke waits until the grid is cleared, so no rows from the previous term
                ' remain.
                Me.EndInvoke(Me.BeginInvoke(New MethodInvoker(AddressOf Me.Search__Reset)))

                If String.IsNullOrEmpty(Search_Term) = False Then
                    For Each A In Locs.Area
                        ' Areas without a location pointer, or whose location belongs to none of
                        ' the passed accounts, are skipped. The rest are matched by
                        ' case-insensitive substring.
                        If A.Location_Pointer = 0 Then
                            'Nothing
                        ElseIf Approved_Locations.Contains(Locs.Location(A.Location_Pointer).Loc_ID) = False Then
                            'Nothing
                        ElseIf A.Area_Name.ToUpper.Contains(Search_Term) Then
                            Me.Invoke(New Search__Delegate(AddressOf Me.Search__Insert), A)

                            ' If the user typed after this row was added, the outer loop restarts
                            ' with the new term. For example, while "AB" results are arriving,
                            ' typing "ABC" clears the grid and searches "ABC".
                            If Search_Term <> Search_Term_New Then Continue Do
                        End If
                    Next
                End If

                ' A full pass for the current term has finished, so leave the loop unless a newer
                ' term arrived meanwhile.
                If Search_Term = Search_Term_New Then Exit Do
            Loop
        Catch ex As Exception

        End Try

        ' Reached even when an exception ends the loop, so a later keystroke can start a new
        ' search.
        Search_Running = False
    End Sub

    Private Sub Search__Insert(ByRef a As strucArea)
        Dim GRow As Janus.Windows.GridEX.GridEXRow

        GRow = gx.AddItem
        GRow.BeginEdit()
        GRow.Cells("Area").Value = a.Area_Name
        GRow.Cells("State").Value = a.State_Initial
        GRow.Cells("Cover").Value = a.Cover_Type__toString
        ' Both location fields come from the area's Location_Pointer lookup.
        GRow.Cells("LocID").Value = Locs.Location(a.Location_Pointer).Loc_ID
        GRow.Cells("Location").Value = Locs.Location(a.Location_Pointer).Loc_Name
        GRow.EndEdit()
    End Sub

    Private Sub Search__Reset()
        gx.ClearItems()

        Me.buttFetchJob.Enabled = False
        ' Recomputes the button text and enabled state from the current PO and selection.
        Call Refresh_Pull_Button()
    End Sub

    Private Sub buttFetchJob_Click(sender As Object, e As EventArgs) Handles buttFetchJob.Click
        Try
            Dim callX As New Call_old__Detail
            Dim blankString As String = ""
            callX.DeCompile_4(blankString)

            Dim POX As String = ""

            ' Only Sybevia-Swoop accounts are imported. Other accounts open the screen with the
            ' empty callX and an empty PO.
            If Selected_Account.Account = "Sybevia-Swoop" Then
                Dim json As String = IDSS.Digital.Swoop.get_Job_From_PO(Selected_Account.Option1, Selected_Account.Option2, txtPO.Text.Trim,
                                                                        Selected_Account.is_Swoop_Test)

                ' An empty reply, or one whose job field is null, counts as not found, and no call
                ' screen opens.
                If String.IsNullOrEmpty(json) OrElse json.Contains("job"":null") Then
                    System.Windows.Forms.MessageBox.Show("Job not found")

                    Exit Sub
                Else
                    ' POX stays empty unless a job was found, so the call screen gets a PO only
                    ' for an imported job.
                    POX = txtPO.Text.Trim

                    Dim JSUN_Z As IDSS.JSUN.jsun = IDSS.JSUN.Parcer.Parce_This(json)

                    callX.Import_Swoop(JSUN_Z)
                    ' The location comes from the selected grid row, not from the job reply.
                    callX.Loc = Selected_Location
                    callX.RCName = "Sybevia-Swoop"
                End If
            End If

            Dim CI As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital_Dispatch_Pulsar, callX, "", "", 157, "", POX, "Standard", "", callX.RCName, False, "", False, 0L)

            CI.cmbAccount.Text = "Sybevia"
            CI.cmbAccount.SelectedText = "Sybevia"
            CI.Pulsar_Digital = True
            CI.Let_This_Close = True
            CI.Visible = True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then
            Selected_Area = ""
            Selected_Account = Nothing
            Selected_Location = ""
        Else
            ' Only the first selected row is used.
            Selected_Area = gx.SelectedItems(0).GetRow.Cells("Area").Value
            Selected_Location = gx.SelectedItems(0).GetRow.Cells("Location").Value

            Dim Selected_LocID As Int64 = gx.SelectedItems(0).GetRow.Cells("LocID").Value
            Selected_Account = Nothing

            ' Takes the first account at that location whose is_Swoop equals the form's flag. If
            ' no account qualifies, Selected_Account stays Nothing and the fetch button stays
            ' disabled.
            For Each A In Digital_Accounts
                If A.Loc_ID = Selected_LocID Then
                    If is_Swoop Then
                        If A.is_Swoop Then
                            Selected_Account = A
                            Exit For
                        Else
                            'nothing
                        End If
                    Else
                        If A.is_Swoop = False Then
                            Selected_Account = A
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

        Call Refresh_Pull_Button()
    End Sub

    Private Sub Refresh_Pull_Button()
        If String.IsNullOrEmpty(txtPO.Text) Then
            If IsNothing(Selected_Account) Then
                ' The doubled ampersand shows a literal "&" on the button rather than a mnemonic.
                buttFetchJob.Text = "Select Area && Enter PO"
            Else
                buttFetchJob.Text = "Enter PO"
            End If

            buttFetchJob.Enabled = False
        Else
            If IsNothing(Selected_Account) Then
                buttFetchJob.Text = "Select Area"

                buttFetchJob.Enabled = False
            Else
                ' For example, with area "North" and PO "123", the button shows three lines:
                ' "Fetch Job", "North" and "123".
                buttFetchJob.Text = "Fetch Job" & vbNewLine & Selected_Area & vbNewLine & txtPO.Text.Trim

                buttFetchJob.Enabled = True
            End If
        End If
    End Sub

    Private Sub txtPO_TextChanged(sender As Object, e As EventArgs) Handles txtPO.TextChanged
        ' The button state depends on the PO text as well as on the selection.
        Call Refresh_Pull_Button()
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
End Class
