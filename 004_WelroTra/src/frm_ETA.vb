''' <summary>
''' Builds a grid with one row per location and one column per account name, and fills each account
''' cell with an ETA value. Load defines the columns and the sort key, then calls Refresh_Screen.
''' Refresh_Screen seeds every account cell with the location's ETA_RC value, then overwrites cells
''' from matching account records. Columns are addressed by their name strings, so the headers
''' created in Load and the keys used in Refresh_Screen must match exactly.
''' </summary>
Public Class frm_ETA

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call PRIRELOR.Core.setDefault_Font(Me)
    End Sub
    ''' <summary>
    ''' Columns are created by name with no bound data source. These names double as the cell keys
    ''' in Refresh_Screen, so renaming a column here means renaming it there too.
    ''' </summary>
    Private Sub frm_ETA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim col As Janus.Windows.GridEX.GridEXColumn
        col = New Janus.Windows.GridEX.GridEXColumn("Location")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("DORDAVIO")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Allied")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Sybevia")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Torsarix")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Obnolio")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Nation Safe Drivers")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Quest")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Road America")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("USAC")
        gx.RootTable.Columns.Add(col)


        ' Sorting on Location orders the rows by the full location name, whatever order Loc_List
        ' returns them in.
        gx.RootTable.SortKeys.Add("Location")



        Call Refresh_Screen()
    End Sub

    ''' <summary>
    ''' Rows are added without clearing the grid first, so a second call would add every location
    ''' again.
    ''' </summary>
    Private Sub Refresh_Screen()

        For Each Loc As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List()
            ' Entries whose ID_Num is 0 get no row.
            If Loc.ID_Num = 0 Then Continue For

            Dim row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            ' Cell values set between BeginEdit and EndEdit are committed together by the EndEdit
            ' below.
            row.BeginEdit()
            row.Cells.Item("Location").Value = Loc.Loc_Name__Full()
            ' Each account column starts from the location-wide ETA_RC with percent signs removed
            ' and whitespace trimmed, so " 45% " becomes "45". This default stays unless an
            ' account below supplies a value.
            row.Cells.Item("DORDAVIO").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Allied").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Torsarix").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Sybevia").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Obnolio").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Nation Safe Drivers").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Quest").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("Road America").Value = Loc.ETA_RC.Replace("%", "").Trim
            row.Cells.Item("USAC").Value = Loc.ETA_RC.Replace("%", "").Trim

            ' The whole account list is scanned for every location, and accounts are linked to it
            ' through Loc_ID__Old. An account overrides its column only when its name equals a
            ' column name and its ETA_TC1 is non-empty. If two matching accounts share a name, the
            ' later one in Acc_List wins. ETA_TC1 is written as it is, without the percent
            ' stripping applied to the default.
            For Each Acc As PRIRELOR.Accountsx.Account__Detail In PRIRELOR.Accounts.Acc_List
                If Acc.Loc_ID__Old = Loc.ID_Num Then
                    If Acc.Account_Name = "DORDAVIO" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("DORDAVIO").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Sybevia" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Sybevia").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Torsarix" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Torsarix").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Obnolio" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Obnolio").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Nation Safe Drivers" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Nation Safe Drivers").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Quest" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Quest").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Road America" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Road America").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "USAC" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("USAC").Value = Acc.ETA_TC1
                    End If
                    If Acc.Account_Name = "Allied" AndAlso Acc.ETA_TC1 <> "" Then
                        row.Cells.Item("Allied").Value = Acc.ETA_TC1
                    End If
                End If
            Next

            row.EndEdit()
        Next


        ' Sizing runs after all rows exist, so the column widths fit the filled cell text.
        gx.AutoSizeColumns()

    End Sub

End Class
