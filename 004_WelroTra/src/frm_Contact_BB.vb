''' <summary>
''' The board's "Contact Messages" window (Core.Open__Contact_BB): the bulletin boards of the
''' user's locations (PRIRELOR.BB, synced at sign-in and by push 1002), read before contacting a
''' location's techs: the roadside board, the locksmith board and the import info.
''' </summary>
Public Class frm_Contact_BB
    Inherits System.Windows.Forms.Form

    Private WithEvents lbLocs As New ListBox With {.Dock = DockStyle.Left, .Width = 220, .IntegralHeight = False}
    Private txtBoard As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .BackColor = Color.White}
    Private lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font("Segoe UI", 11.0F, FontStyle.Bold)}
    ''' <summary>
    ''' Holds the listed locations in the same order as lbLocs.Items, so a list index picks its
    ''' location in lbLocs_SelectedIndexChanged.
    ''' </summary>
    Private Board_Locs As New List(Of IDSS.Location.Location__Detail)

    Public Sub New()
        Text = "Contact Messages"
        Size = New Size(760, 480)
        StartPosition = FormStartPosition.CenterScreen
        ' Docking is laid out from the last added control back, so lbLocs takes the left edge,
        ' lblTitle spans only the area to its right, and txtBoard fills the rest.
        Controls.Add(txtBoard)
        Controls.Add(lblTitle)
        Controls.Add(lbLocs)
        For Each L As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            ' Locations without a board appear in neither list.
            If IsNothing(IDSS.BB.Get_BB(L.Loc_ID)) Then Continue For
            Board_Locs.Add(L)
            lbLocs.Items.Add(L.Loc_Name__Full)
        Next
        If lbLocs.Items.Count = 0 Then
            txtBoard.Text = If(IDSS.BB.Location_BB__Loaded, "No location has a bulletin board.", "The bulletin boards are still loading.")
        Else
            ' This raises SelectedIndexChanged, so the first board shows at once.
            lbLocs.SelectedIndex = 0
        End If
    End Sub

    Private Sub lbLocs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbLocs.SelectedIndexChanged
        If lbLocs.SelectedIndex < 0 Then Exit Sub
        Dim L As IDSS.Location.Location__Detail = Board_Locs(lbLocs.SelectedIndex)
        ' The board is fetched again, so a sync since the window opened is shown.
        Dim B As IDSS.BB.BB__Detail = IDSS.BB.Get_BB(L.Loc_ID)
        lblTitle.Text = L.Loc_Name__Full
        lblTitle.BackColor = L.Color_Back
        lblTitle.ForeColor = L.Color_Fore
        ' On a single-line If, both the clearing and Exit Sub run only when no board is found.
        If IsNothing(B) Then txtBoard.Text = "" : Exit Sub
        txtBoard.Text = "ROADSIDE" & vbCrLf & B.RS__Board & vbCrLf & vbCrLf &
                        "LOCKSMITH" & vbCrLf & B.LS__Board & vbCrLf & vbCrLf &
                        "IMPORT INFO" & vbCrLf & B.II__Board & vbCrLf & vbCrLf &
                        "Changed " & B.DT_Changed.ToLocalTime.ToString
    End Sub
End Class
