''' <summary>
''' Grid dialog for marking services with a checkbox. The constructor copies the given services and
''' the set of marked Guids. Load builds ID, checkbox and Title columns and adds one row per
''' service. Accept rebuilds svrExcluded from the checked rows, and callers read that Friend field
''' after OK. Clicking any non-checkbox cell of a row also flips that row's checkbox. When
''' is_Excluded is False, the checkbox caption becomes "Service" and the window title becomes
''' "Services".
''' </summary>
Public Class frm_Map_Editor_v2__Services

    Private svrList As New List(Of IDSS.Services.Service__Detail)
    Friend svrExcluded As New List(Of Guid)
    Dim isExcluded As Boolean

    Public Sub New(Svr_List As List(Of IDSS.Services.Service__Detail), Svr_Excluded As List(Of Guid), Optional is_Excluded As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        svrList.AddRange(Svr_List.ToArray)
        ' The lists are copied, so the caller's own list is not touched by Accept.
        svrExcluded.AddRange(Svr_Excluded.ToArray)
        isExcluded = is_Excluded
    End Sub

    Private Sub frm_Map_Editor_v2__Services_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DADECLARATION DE LA TABLE
        If isExcluded = False Then  ' POUR UNE UTILISATION PROTOCOLAIRE AUTRE QUE LES EVENT SERVICES
            Me.Text = "Services"
        End If


        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        With gx.RootTable.Columns
            .Add("ID").Visible = False
            ' The column caption follows the mode: "Excluded" or "Service".
            .Add("Excluded", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox).Caption = IIf(isExcluded = True, "Excluded", "Service")

            .Add("Title")
            'https://www.janusboards.net/tag/gridex/page/5/
        End With

        ' Rows are shown sorted by Title.
        gx.RootTable.SortKeys.Add("Title")

        ' DONNEE
        For Each svr In svrList
            Dim r = gx.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = svr.UID
            r.Cells("Title").Value = svr.Title
            ' A row starts checked when its service UID is already in the marked list.
            If svrExcluded.Contains(svr.UID) Then r.Cells("Excluded").Value = True Else r.Cells("Excluded").Value = False
            r.EndEdit()
        Next


        gx.AutoSizeColumns()
    End Sub

    Private Function get_Service(ByVal g As Guid) As IDSS.Services.Service__Detail
        ' Linear search by UID; it returns Nothing when no service matches.
        For Each srv In svrList
            If g = srv.UID Then
                Return srv
            End If
        Next
        Return Nothing
    End Function

    Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click
        ' Cleared and rebuilt from the grid rows only, so any marked Guid that matches no listed
        ' service is dropped.
        svrExcluded.Clear()
        For Each r In gx.GetRows
            If r.Cells("Excluded").Value = True Then
                svrExcluded.Add(r.Cells("ID").Value)
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseDown(sender As Object, e As MouseEventArgs) Handles gx.MouseDown

        ' Only a click on a data cell of the clicked row toggles it; the checkbox cell toggles itself.
        Dim hitCol As Janus.Windows.GridEX.GridEXColumn = Nothing
        If Me.gx.HitTest(e.X, e.Y) = Janus.Windows.GridEX.GridArea.Cell Then hitCol = Me.gx.ColumnFromPoint(e.X, e.Y)
        Dim hitPos As Integer = Me.gx.RowPositionFromPoint(e.X, e.Y)

        ' A click on the checkbox column is skipped because that cell already toggles itself.
        If hitCol IsNot Nothing AndAlso hitCol.Key <> "Excluded" AndAlso hitPos >= 0 Then

            With Me.gx.GetRow(hitPos)

                .BeginEdit()
                ' This assigns the comparison result, so a value of False becomes True and True
                ' becomes False.
                .Cells("Excluded").Value = .Cells("Excluded").Value = False
                .EndEdit()

            End With
        End If
    End Sub
End Class
