' Keeps a running log of fetch events in a grid, with each Insert stamping the current time so the
' newest rows sort to the top. On close, it clears Digital.RSO.Floater_Active and the
' Fetch_Floater reference, so that other code no longer treats this window as open.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Public Class frm_Fetch_Floater
    Private Sub frm_Fetch_Floater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("Fetched")
        gx.RootTable.Columns.Add("Job")
        gx.RootTable.Columns.Add("At")
        gx.RootTable.Columns.Add("Account")
        gx.RootTable.Columns.Add("Location")
        gx.RowFormatStyle.BackColor = Color.PaleGreen
        ' Because Insert stamps each row with Now, this descending sort puts the newest fetch
        ' first.
        gx.RootTable.SortKeys.Add("At", Janus.Windows.GridEX.SortOrder.Descending)
    End Sub
    Public Sub Insert(sWho As String, sFor As String, Account As String, Location As String)
        Dim r As GridEXRow = gx.AddItem
        r.BeginEdit()
        r.Cells("Fetched").Value = sWho
        r.Cells("Job").Value = sFor
        r.Cells("At").Value = Now
        r.Cells("Account").Value = Account
        r.Cells("Location").Value = Location
        r.EndEdit()
        gx.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' This delegate matches Insert's signature, so calls can be marshalled onto this form's
    ''' thread.
    ''' </summary>
    Public Delegate Sub InsertDel(sWho As String, sFor As String, Account As String, Location As String)
    Private Sub frm_Fetch_Floater_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Digital.RSO.Floater_Active = False
        Digital.RSO.Fetch_Floater = Nothing
    End Sub
End Class
