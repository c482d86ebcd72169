' Shows parsed log entries in a grid and filters them by search text. display_Device_Log builds
' the four columns, parses the incoming string into entries, keeps each in Value_List and adds a
' row through Insert. Each search change clears the grid and re-inserts rows from Value_List, so
' the list, not the grid, holds the full set.
Imports Janus.Windows.GridEX

Public Class frm_SimpleList

    Dim Value_List As New List(Of PRIRELOR.Loggingx.App_Log__Detail)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        gx.RootTable = New GridEXTable

    End Sub

    Private Sub Frm_SimpleList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler txtSearch.TextBox.TextChanged, AddressOf Me.txtSearch__TextChanged

    End Sub

    Private Sub txtSearch__TextChanged(sender As Object, e As EventArgs)

        gx.ClearItems()

        If String.IsNullOrEmpty(txtSearch.Text) Then

            'Search for all Entries

            For Each l In Value_List
                Insert(l)
            Next

        Else
            'Search for Values containing the Value

            Dim Value As String = txtSearch.Text.ToUpper

            For Each l In Value_List

                ' The typed text is upper-cased first, so typing "err" looks for "ERR" inside
                ' Indexed.
                If l.Indexed.Contains(Value) Then
                    Insert(l)
                End If

            Next


        End If

    End Sub

    Private Sub Insert(al As PRIRELOR.Loggingx.App_Log__Detail)

        ' Cell keys must match the columns added in display_Device_Log, so that method has to run
        ' before any row is inserted.
        Dim gxr As GridEXRow = gx.AddItem

        gxr.BeginEdit()
        ' The stamp is held in GMT and converted here to match the "DT (Local)" caption.
        gxr.Cells("DT").Value = al.GMT_Stamp.ToLocalTime
        gxr.Cells("Data").Value = al.Data
        gxr.Cells("Section").Value = al.Section
        gxr.Cells("Action").Value = al.Action
        gxr.EndEdit()

    End Sub

    Public Sub display_Device_Log(data As String)

        gx.RootTable.Columns.Add("DT").Caption = "DT (Local)"
        gx.RootTable.Columns.Add("Data")
        gx.RootTable.Columns.Add("Section")
        gx.RootTable.Columns.Add("Action")
        ' Descending sort puts the newest entries first.
        gx.RootTable.SortKeys.Add("DT", Janus.Windows.GridEX.SortOrder.Descending)

        Do While Not String.IsNullOrEmpty(data)

            Dim l As New PRIRELOR.Loggingx.App_Log__Detail
            l.DeCompile(data)

            Value_List.Add(l)
            Insert(l)

        Loop

        gx.AutoSizeColumns()

    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click

        PRIRELOR.Export_PHASEOUT.v2(gx, "Mobile Log", "", "", False, False, False, False)

    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub
End Class
