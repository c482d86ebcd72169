' A searchable pick list of locations. On load it builds a grid with State, Location and a hidden
' ID column, sorted by state then name, and fills it from the shared location list. Each edit of
' the filter box rebuilds the grid, keeping only enabled locations that pass the MA filter and
' whose full name contains the text. A mouse-up on a selected row raises Location_Selected with
' that row's ID, sets the result to OK and closes the form.
Partial Public Class frm_Location__Search
    Public Event Location_Selected(ByVal loc_id As Long)
    ''' <summary>
    ''' Zero means no MA restriction; any other value keeps only locations whose MA_ID equals it.
    ''' </summary>
    Private MA_ID_Filter As Long
    Public Sub New()
        Me.InitializeComponent()
        Me.MA_ID_Filter = 0
    End Sub
    Public Sub New(MA_Filter As Long)
        Me.InitializeComponent()
        Me.MA_ID_Filter = MA_Filter
    End Sub

    Private Sub frm_Location__Search_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.mglass
        '--------------------------------------------------------------------------
        Me.gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Me.gx.RootTable.Columns.Add("State")
        Me.gx.RootTable.Columns.Add("Location")
        Me.gx.RootTable.Columns.Add("ID").Visible = False
        '--------------------------------------------------------------------------
        Me.gx.RootTable.SortKeys.Add("State")
        Me.gx.RootTable.SortKeys.Add("Location")
        '--------------------------------------------------------------------------
        Call Me.Refresh_List()
        Me.txtFilter.Select()
    End Sub
    Private Sub Refresh_List()
        ' The grid is rebuilt from scratch on each call, so earlier rows never linger.
        Me.gx.ClearItems()
        '----------------------------------------------------------------------------------
        Dim sFilter As String = txtFilter.Text.Trim.ToUpper
        Dim bFilter As Boolean = Not String.IsNullOrEmpty(sFilter)
        For Each loc As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            If Not loc.Disabled Then
                If Me.MA_ID_Filter = 0 OrElse loc.MA_ID = Me.MA_ID_Filter Then
                    If Not bFilter OrElse loc.Loc_Name__Full.ToUpper.Contains(sFilter) Then
                        With Me.gx.AddItem
                            .BeginEdit()
                            .Cells("State").Value = loc.State_Initial.ToUpper
                            .Cells("Location").Value = loc.Loc_Name__Short
                            .Cells("ID").Value = loc.Loc_ID
                            .EndEdit()
                        End With
                    End If
                End If
            End If
        Next
        '----------------------------
        ' Resize cols
        Call Me.gx.AutoSizeColumns()
    End Sub
    Private Sub frm_Location__Search_LostFocus(sender As Object, e As System.EventArgs) Handles MyBase.LostFocus

    End Sub
    Private Sub txtFilter_TextChanged(sender As Object, e As System.EventArgs) Handles txtFilter.TextChanged
        Call Me.Refresh_List()
    End Sub
    Private Sub gx_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
    Private Sub gx_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDoubleClick

    End Sub
    Private Sub gx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        If Me.gx.SelectedItems.Count = 0 Then
        Else
            Try
                ' An ID that won't convert to Long throws into the Catch below; an ID of 0 or less
                ' is ignored and the form stays open.
                Dim loc_ID As Long = Me.gx.SelectedItems(0).GetRow.Cells("ID").Value
                If loc_ID > 0 Then
                    ' The event fires before the form closes, so handlers run while it is still
                    ' open.
                    RaiseEvent Location_Selected(loc_ID)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()

                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End Try

        End If
    End Sub
End Class
