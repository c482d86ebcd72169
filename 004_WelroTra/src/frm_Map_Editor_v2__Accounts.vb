''' <summary>
''' Lets the user mark, per account and per service, whether that service is excluded for a zone,
''' using a Janus GridEX grid. On load the grid gets one row per qualifying account at the given
''' location, with each service cell set to "Excluded" or blank from the zone's existing account
''' rules. A context menu opened on mouse down toggles cells of the selected row, and FormattingRow
''' colours excluded cells orange. Accept rebuilds the zone's rule list from the grid and returns
''' OK, while Cancel leaves the zone as it was. The literal "Excluded" is the only marker that load,
''' formatting, menus and Accept all compare against.
''' </summary>
Public Class frm_Map_Editor_v2__Accounts

    ''' <summary>
    ''' Stores the location used to pick which accounts appear and the zone whose rules are read on
    ''' load and replaced on Accept.
    ''' </summary>
    Sub New(ByRef Loc As IDSS.Location.Location__Detail, ByRef Zone As IDSS.Mapping.Zone__Detail)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_Location = Loc
        Me.Selected_Zone = Zone
    End Sub

    Private Selected_Location As IDSS.Location.Location__Detail
    ''' <summary>
    ''' Read in Load through get_Rule and rewritten in buttAccept_Click; menu edits touch only the
    ''' grid until Accept.
    ''' </summary>
    Private Selected_Zone As IDSS.Mapping.Zone__Detail
 
    Private Sub frm_Map_Editor_v2__Accounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '/// Create Table Structure
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        With gx.RootTable.Columns
            ' Hidden, but Accept reads it to set each rule's ID, so it must stay in the table.
            .Add("ID").Visible = False
            .Add("Account")
            .Add("Roadside")
            .Add("Locksmith")
            .Add("CDU")
            .Add("Tire/Air")
            .Add("Jump")
            .Add("Gas")
            .Add("Battery")
        End With

        '/// Set Sort/Order
        gx.RootTable.SortKeys.Add("Account")

        '/// Put Accounts Into Grid
        Dim ar As IDSS.Mapping.Account_Rule__Detail
        ' Only accounts that are at the selected location, active and flagged is_Account get a
        ' row. Other accounts never appear.
        For Each a As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If a.is_In_Loc(Me.Selected_Location.Loc_ID) AndAlso a.Account_Active AndAlso a.is_Account Then

                With gx.AddItem()
                    .BeginEdit()
                    .Cells("ID").Value = a.UID
                    .Cells("Account").Value = a.Account_Name

                    ' A missing rule shows as all blank cells, the same display as a rule whose
                    ' Block flags are all False.
                    ar = Selected_Zone.get_Rule(a.UID)
                    If IsNothing(ar) Then
                        .Cells("Roadside").Value = ""
                        .Cells("Locksmith").Value = ""
                        .Cells("CDU").Value = ""
                        .Cells("Tire/Air").Value = ""
                        .Cells("Jump").Value = ""
                        .Cells("Gas").Value = ""
                        .Cells("Battery").Value = ""

                    Else
                        .Cells("Roadside").Value = get_EValue(ar.Block_Roadside)
                        .Cells("Locksmith").Value = get_EValue(ar.Block_Locksmith)
                        .Cells("CDU").Value = get_EValue(ar.Block_CDU)
                        .Cells("Tire/Air").Value = get_EValue(ar.Block_Tire_Air)
                        .Cells("Jump").Value = get_EValue(ar.Block_Jump)
                        .Cells("Gas").Value = get_EValue(ar.Block_Gas)
                        .Cells("Battery").Value = get_EValue(ar.Block_Battery)

                    End If

                    .EndEdit()
                End With

            End If
        Next

        '/// Automatic Resizing
        gx.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' Converts a Block flag to the grid's cell text: True gives "Excluded", False gives a blank.
    ''' </summary>
    Private Function get_EValue(ByVal o As Boolean) As String
        If o Then
            Return "Excluded"
        Else
            Return ""
        End If
    End Function

    Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click

        ' The list is cleared before rebuilding, so any rule not re-added from a grid row is
        ' dropped. This includes rules for accounts that Load left out of the grid.
        Me.Selected_Zone.Acc_Rule_List.Clear()
        Dim ar As IDSS.Mapping.Account_Rule__Detail

        For Each Row As Janus.Windows.GridEX.GridEXRow In Me.gx.GetRows

            '/// Add Ignore To List If Any Action Not Equal To Nothing
            '/// Nothing Is The Default Value
            If Row.Cells("Roadside").Value = "Excluded" Or Row.Cells("Locksmith").Value = "Excluded" Or _
                Row.Cells("CDU").Value = "Excluded" Or Row.Cells("Tire/Air").Value = "Excluded" Or _
                Row.Cells("Jump").Value = "Excluded" Or Row.Cells("Gas").Value = "Excluded" Or _
                Row.Cells("Battery").Value = "Excluded" Then

                ' A rule is only created when at least one cell is "Excluded". For example, a row
                ' with only Gas excluded gives Block_Gas True and the other six False, while an
                ' all-blank row adds no rule.
                ar = New IDSS.Mapping.Account_Rule__Detail
                ' The hidden ID cell holds the account UID, which is the key Load passed to
                ' get_Rule, so saved rules are found again next time.
                ar.ID = Row.Cells("ID").Value
                ar.Block_Locksmith = (Row.Cells("Locksmith").Value = "Excluded")
                ar.Block_Roadside = (Row.Cells("Roadside").Value = "Excluded")
                ar.Block_CDU = (Row.Cells("CDU").Value = "Excluded")
                ar.Block_Tire_Air = (Row.Cells("Tire/Air").Value = "Excluded")
                ar.Block_Jump = (Row.Cells("Jump").Value = "Excluded")
                ar.Block_Gas = (Row.Cells("Gas").Value = "Excluded")
                ar.Block_Battery = (Row.Cells("Battery").Value = "Excluded")
                Selected_Zone.Acc_Rule_List.Add(ar)

            End If
        Next

        ' Setting DialogResult on a form shown with ShowDialog closes it and reports OK to the
        ' caller, who then sees the rebuilt Acc_Rule_List.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region "Grid Specific"

    ''' <summary>
    ''' Cells whose value is "Excluded" get an orange back colour, and blank cells get no style
    ''' here. Any exception is swallowed so that formatting never stops row loading.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
        Try
            If e.Row.Cells("Roadside").Value = "Excluded" Then e.Row.Cells("Roadside").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}
            If e.Row.Cells("Locksmith").Value = "Excluded" Then e.Row.Cells("Locksmith").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}

            If e.Row.Cells("CDU").Value = "Excluded" Then e.Row.Cells("CDU").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}
            If e.Row.Cells("Tire/Air").Value = "Excluded" Then e.Row.Cells("Tire/Air").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}
            If e.Row.Cells("Jump").Value = "Excluded" Then e.Row.Cells("Jump").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}
            If e.Row.Cells("Gas").Value = "Excluded" Then e.Row.Cells("Gas").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}
            If e.Row.Cells("Battery").Value = "Excluded" Then e.Row.Cells("Battery").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Orange}

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh menu from whichever row is already selected when any mouse button goes down.
    ''' Each item offers the opposite of that cell's current state.
    ''' </summary>
    Private Sub gx_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDown
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Dim cm As New ContextMenu()

        ' The first item is the account name with no handler, acting as a title.
        cm.MenuItems.Add(CStr(Row.Cells("Account").Value))
        cm.MenuItems.Add("-")
        ' "Allow All" appears only when both Roadside and Locksmith are excluded, and the All
        ' handlers change just those two columns.
        If (Row.Cells("Roadside").Value = "Excluded") And (Row.Cells("Locksmith").Value = "Excluded") Then
            cm.MenuItems.Add("Allow All", AddressOf menu__Allow_All)
        Else
            cm.MenuItems.Add("Exclude All", AddressOf menu__Deny_All)
        End If

        If Row.Cells("Roadside").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Roadside", AddressOf menu__Allow_Roadside)
        Else
            cm.MenuItems.Add("Exclude Roadside", AddressOf menu__Deny_Roadside)
        End If
        If Row.Cells("Locksmith").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Locksmith", AddressOf menu__Allow_Locksmith)
        Else
            cm.MenuItems.Add("Exclude Locksmith", AddressOf menu__Deny_Locksmith)
        End If


        ' The five remaining services share the generic handlers. The menu item's Tag carries the
        ' column key that the handler writes to.
        If Row.Cells("CDU").Value = "Excluded" Then
            cm.MenuItems.Add("Allow CDU", AddressOf menu__Allow_Task).Tag = "CDU"
        Else
            cm.MenuItems.Add("Exclude CDU", AddressOf menu__Deny_Task).Tag = "CDU"
        End If
        If Row.Cells("Tire/Air").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Tire/Air", AddressOf menu__Allow_Task).Tag = "Tire/Air"
        Else
            cm.MenuItems.Add("Exclude Tire/Air", AddressOf menu__Deny_Task).Tag = "Tire/Air"
        End If
        If Row.Cells("Jump").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Jump", AddressOf menu__Allow_Task).Tag = "Jump"
        Else
            cm.MenuItems.Add("Exclude Jump", AddressOf menu__Deny_Task).Tag = "Jump"
        End If
        If Row.Cells("Gas").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Gas", AddressOf menu__Allow_Task).Tag = "Gas"
        Else
            cm.MenuItems.Add("Exclude Gas", AddressOf menu__Deny_Task).Tag = "Gas"
        End If
        If Row.Cells("Battery").Value = "Excluded" Then
            cm.MenuItems.Add("Allow Battery", AddressOf menu__Allow_Task).Tag = "Battery"
        Else
            cm.MenuItems.Add("Exclude Battery", AddressOf menu__Deny_Task).Tag = "Battery"
        End If

        ' The menu is placed at the click point, relative to the grid that raised the event.
        cm.Show(sender, e.Location)
    End Sub

#End Region

#Region "Menu Specific"

    ''' <summary>
    ''' Writes "Excluded" into the column named by the clicked item's Tag. Columns are resized
    ''' afterwards because the text can be wider than a blank cell.
    ''' </summary>
    Private Sub menu__Deny_Task(sender As MenuItem, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells.Item(sender.Tag).Value = "Excluded"
        Row.EndEdit()
        gx.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Clears the column named by the clicked item's Tag back to blank, which Accept treats as not
    ''' blocked.
    ''' </summary>
    Private Sub menu__Allow_Task(sender As MenuItem, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells.Item(sender.Tag).Value = ""
        Row.EndEdit()
    End Sub

    ''' <summary>
    ''' Locksmith and Roadside use dedicated handlers with fixed column keys instead of the
    ''' Tag-based ones.
    ''' </summary>
    Private Sub menu__Deny_Locksmith(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Locksmith").Value = "Excluded"
        Row.EndEdit()
    End Sub

    Private Sub menu__Allow_Locksmith(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Locksmith").Value = ""
        Row.EndEdit()
    End Sub

    Private Sub menu__Deny_Roadside(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Roadside").Value = "Excluded"
        Row.EndEdit()
    End Sub

    Private Sub menu__Allow_Roadside(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Roadside").Value = ""
        Row.EndEdit()
    End Sub

    ''' <summary>
    ''' Despite the name, only Roadside and Locksmith are set. CDU, Tire/Air, Jump, Gas and Battery
    ''' keep their current values.
    ''' </summary>
    Private Sub menu__Deny_All(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Roadside").Value = "Excluded"
        Row.Cells("Locksmith").Value = "Excluded"
        Row.EndEdit()
    End Sub

    ''' <summary>
    ''' Like Deny_All, this clears only Roadside and Locksmith, leaving the other five service cells
    ''' unchanged.
    ''' </summary>
    Private Sub menu__Allow_All(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As Janus.Windows.GridEX.GridEXRow = gx.SelectedItems(0).GetRow
        Row.BeginEdit()
        Row.Cells("Roadside").Value = ""
        Row.Cells("Locksmith").Value = ""
        Row.EndEdit()
    End Sub

#End Region

End Class
