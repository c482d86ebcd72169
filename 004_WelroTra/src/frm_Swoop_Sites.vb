' Lists one account's sites or rate agreements in a grid and lets the user view a site or create a
' new one. The constructor's flag picks the mode, the Load handler builds grid columns for that
' mode, and Refresh_List fetches JSON through the Swoop calls, parses it and fills the rows.
' Clicking a row fills the edit panel in site mode, New Site clears that panel, and Create sends
' the typed fields and appends the returned site as a row. Column names are shared as string keys
' across Load, Refresh_List, show_Site and ButtCreate_Click, so renaming one means changing it in
' all of them.
Imports Janus.Windows.GridEX

Public Class frm_Swoop_Sites
    Private Selected_Account As PRIRELOR.Digital.Account__Detail
    Private Selected_Site_ID As String = ""
    ''' <summary>
    ''' Set only by the constructors and never changed afterwards; True means the grid has no Title
    ''' or Google Place ID columns, which every method that touches those cells depends on.
    ''' </summary>
    Private isAgreements As Boolean
    Public Sub New(SelectedAccount As PRIRELOR.Digital.Account__Detail)
        InitializeComponent()
        Selected_Account = SelectedAccount
        isAgreements = False

    End Sub
    Public Sub New(SelectedAccount As PRIRELOR.Digital.Account__Detail, isRateAgreements As Boolean)
        InitializeComponent()
        Selected_Account = SelectedAccount
        isAgreements = isRateAgreements
    End Sub
    Private Sub Frm_Swoop_Sites_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Replacing the root table drops any designer columns, and these columns must exist before
        ' Refresh_List writes cells by name.
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("ID").Visible = False
        If isAgreements = False Then
            gx.RootTable.Columns.Add("Title")
        End If

        gx.RootTable.Columns.Add("Address")
        If isAgreements = False Then
            gx.RootTable.Columns.Add("Google Place ID")
        End If

        gx.RootTable.Columns.Add("Lat")
        gx.RootTable.Columns.Add("Lon")

        If isAgreements = True Then
            Me.Text = "Rate Agreements"
            ' New Site is hidden because the create path writes Title and Google Place ID cells,
            ' and this mode does not add those columns.
            Me.NewSiteToolStripMenuItem.Visible = False

            gx.RootTable.Columns.Add("State")
            gx.RootTable.Columns.Add("Street")
            gx.RootTable.Columns.Add("Street_name").Caption = "Street Name"
            gx.RootTable.Columns.Add("Zipcode")
        End If

        ' The edit panel stays hidden until a row is clicked or New Site is chosen.
        SplitContainer1.Panel2Collapsed = True

        Refresh_List()
    End Sub

    Private Sub Refresh_List()
        ' Refresh is disabled while the list reloads and is turned back on only after the grid is
        ' filled.
        RefreshToolStripMenuItem.Enabled = False

        Dim SWOOP_JSON As String
        If isAgreements = True Then
            SWOOP_JSON = PRIRELOR.Digital.Swoop.get_RateAgreements(Selected_Account)
        Else
            SWOOP_JSON = PRIRELOR.Digital.Swoop.get_Sites(Selected_Account)
        End If

        ' Each object found under a "node" key becomes a candidate row, and the old rows are
        ' cleared just before the new ones are added.
        Dim SWOOP_JSUN As List(Of PRIRELOR.JSUN.jsun) = PRIRELOR.JSUN.Parcer.Parce_This(SWOOP_JSON).Search__Return_List("node")
        Dim _name As String = ""

        gx.ClearItems()
        If isAgreements = True Then
            For Each S_Site As PRIRELOR.JSUN.jsun In SWOOP_JSUN
                ' In agreement mode the address is the key field, and entries whose address is
                ' missing or empty are skipped.
                _name = S_Site.Search__Return_Value("address")

                If String.IsNullOrEmpty(_name) = False Then
                    Dim Item As GridEXRow = gx.AddItem
                    Item.BeginEdit()

                    Item.Cells("ID").Value = S_Site.Search__Return_Value("id")

                    Item.Cells("Address").Value = _name
                    ' cleanNull blanks cells whose text is the literal null.
                    Item.Cells("Lat").Value = cleanNull(S_Site.Search__Return_Value("lat"))
                    Item.Cells("Lon").Value = cleanNull(S_Site.Search__Return_Value("lng"))

                    Item.Cells("State").Value = cleanNull(S_Site.Search__Return_Value("state"))
                    Item.Cells("Street").Value = cleanNull(S_Site.Search__Return_Value("street"))
                    Item.Cells("Street_name").Value = cleanNull(S_Site.Search__Return_Value("streetName"))
                    Item.Cells("Zipcode").Value = cleanNull(S_Site.Search__Return_Value("postalCode"))

                    Item.EndEdit()
                End If
            Next
        Else
            For Each S_Site As PRIRELOR.JSUN.jsun In SWOOP_JSUN
                ' In site mode the name is the key field, and entries with no name are skipped.
                _name = S_Site.Search__Return_Value("name")

                If String.IsNullOrEmpty(_name) = False Then
                    Dim Item As GridEXRow = gx.AddItem
                    Item.BeginEdit()

                    Item.Cells("ID").Value = S_Site.Search__Return_Value("id")

                    Item.Cells("Title").Value = _name
                    Item.Cells("Address").Value = cleanNull(S_Site.Search__Return_Value("address"))
                    Item.Cells("Google Place ID").Value = cleanNull(S_Site.Search__Return_Value("googlePlaceId"))
                    Item.Cells("Lat").Value = cleanNull(S_Site.Search__Return_Value("lat"))
                    Item.Cells("Lon").Value = cleanNull(S_Site.Search__Return_Value("lng"))

                    Item.EndEdit()
                End If
            Next
        End If


        gx.AutoSizeColumns()

        RefreshToolStripMenuItem.Enabled = True
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Refresh_List()
    End Sub

    Private Sub Gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        ' MouseUp fires on any click, and only the first selected row is shown.
        If gx.SelectedItems.Count <> 0 Then
            Dim CRow As GridEXRow
            CRow = gx.SelectedItems(0).GetRow()
            show_Site(CRow)
        End If
    End Sub
    Private Sub show_Site(oRow As GridEXRow)
        ' Agreement rows lack the Title and Google Place ID cells, so the panel opens only in site
        ' mode.
        If isAgreements = False Then
            Selected_Site_ID = CType(oRow.Cells("ID").Value, String)

            txtSite_Address.Text = CType(oRow.Cells("Address").Value, String)
            txtSite_Title.Text = CType(oRow.Cells("Title").Value, String)
            txtSite_GoogleID.Text = CType(oRow.Cells("Google Place ID").Value, String)
            txtSite_lat.Text = CType(oRow.Cells("Lat").Value, String)
            txtSite_Lon.Text = CType(oRow.Cells("Lon").Value, String)
            ' Update is shown instead of Create, and Selected_Site_ID keeps the clicked row's ID.
            buttUpdate.Visible = True
            buttCreate.Visible = False
            SplitContainer1.Panel2Collapsed = False
        End If

    End Sub

    Private Sub ButtCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        SplitContainer1.Panel2Collapsed = True
    End Sub

    Private Sub NewSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSiteToolStripMenuItem.Click
        ' An empty Selected_Site_ID marks that no existing site is being edited.
        Selected_Site_ID = ""
        txtSite_Address.Text = ""
        txtSite_Title.Text = ""
        txtSite_GoogleID.Text = ""
        txtSite_lat.Text = ""
        txtSite_Lon.Text = ""
        buttUpdate.Visible = False
        buttCreate.Visible = True
        SplitContainer1.Panel2Collapsed = False
    End Sub

    ''' <summary>
    ''' A value of " null " trims to "null", so Replace and Trim return "". A value like "nullable"
    ''' is returned unchanged.
    ''' </summary>
    Private Function cleanNull(v As String) As String
        If v.Trim = "null" Then
            Return v.Replace("null", "").Trim
        Else
            Return v
        End If
    End Function

    Private Sub ButtCreate_Click(sender As Object, e As EventArgs) Handles buttCreate.Click
        Dim resulte As String = PRIRELOR.Digital.Swoop.create_Site(Selected_Account, txtSite_Title.Text.Trim, txtSite_Address.Text.Trim, txtSite_GoogleID.Text.Trim, txtSite_lat.Text.Trim, txtSite_Lon.Text.Trim)

        ' The only failure test is the text "unknown error". The response is copied to the
        ' clipboard and no row is added.
        If resulte.Contains("unknown error") Then
            Clipboard.SetText(resulte & " ")
            MessageBox.Show("Failed to Create Site")
            Exit Sub
        End If

        Dim SJsun As PRIRELOR.JSUN.jsun
        SJsun = PRIRELOR.JSUN.Parcer.Parce_This(resulte)

        Dim _name As String = SJsun.Search__Return_Value("name")
        'create row
        Dim Item As GridEXRow = gx.AddItem
        Item.BeginEdit()

        ' The new row is appended at the end from the values the response returns, not the typed
        ' ones, without reloading the list. Only the name is not passed through cleanNull.
        Item.Cells("ID").Value = SJsun.Search__Return_Value("id")
        Item.Cells("Title").Value = _name
        Item.Cells("Address").Value = cleanNull(SJsun.Search__Return_Value("address"))
        Item.Cells("Google Place ID").Value = cleanNull(SJsun.Search__Return_Value("googlePlaceId"))
        Item.Cells("Lat").Value = cleanNull(SJsun.Search__Return_Value("lat"))
        Item.Cells("Lon").Value = cleanNull(SJsun.Search__Return_Value("lng"))

        Item.EndEdit()
    End Sub
End Class
