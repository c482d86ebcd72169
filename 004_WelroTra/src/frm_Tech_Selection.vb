''' <summary>
''' A dialog that lists personnel in a grid grouped by location and lets the user pick one, narrowed
''' by a location combo, a free-text filter, and the access level, MA_ID and operations rules fixed
''' by the constructor. Load fills the combo with locations that pass the access and MA checks and
''' restores the saved sort keys, location and column order. It then starts a background refresh.
''' The worker thread walks the personnel list and inserts rows on the UI thread; a new request
''' while it runs sets a reset flag so the worker restarts with the latest inputs. The chosen person
''' ends up in Selected_Tech.
''' </summary>
Public Class frm_Tech_Selection

    ''' <summary>
    ''' Set whenever a grid row is selected, double-clicked or picked with Enter, so it can hold a
    ''' person even if the dialog was closed another way.
    ''' </summary>
    Public Selected_Tech As IDSS.Personnel.Personnel__Detail = Nothing


#Region "Vars"
    ''' <summary>
    ''' Loc_IDs of the locations put in the combo at load; the refresh lists only personnel whose
    ''' master location is in here, which carries the load-time access and MA checks into every
    ''' refresh.
    ''' </summary>
    Private Approved_Locs As New List(Of Long)
    Private Target_Access As Per.mod_Per.Access_Levels
    ''' <summary>
    ''' Zero means no MA restriction in normal mode; in All_But_Target mode, locations with this
    ''' MA_ID are excluded instead.
    ''' </summary>
    Private Target_MA_ID As Long = 0
    ''' <summary>
    ''' When true, only personnel with Opt_Operations set are listed.
    ''' </summary>
    Private Opt_Operations_Required As Boolean = False
    Private All_But_Target As Boolean = False
#End Region

    ''' <summary>
    ''' Default picker: Accounting access check, no MA restriction, operations flag not required.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Access = Per.mod_Per.Access_Levels.Accounting
    End Sub

    Public Sub New(MA_ID As Long, Optional AllButTarget As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_MA_ID = MA_ID
        ' Nothing gives the enum its zero value, which the "Target_Access > 0" tests in Load treat
        ' as no access check.
        Target_Access = Nothing
        Opt_Operations_Required = True
        Me.All_But_Target = AllButTarget
    End Sub

    Public Sub New(TargetAccses As Per.mod_Per.Access_Levels, MA_ID As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Access = TargetAccses
        Target_MA_ID = MA_ID
        Opt_Operations_Required = False
    End Sub


    Private Sub frm_Tech_Selection_Load(sender As Object, e As EventArgs) Handles Me.Load
        IDSS.Core.setDefault_Font(Me)

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        gx.RootTable.Columns.Add("Per_ID").Visible = False
        gx.RootTable.Columns.Add("ID")
        gx.RootTable.Columns.Add("Name")
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Stored Under")

        gx.RootTable.Groups.Add("Stored Under")


        Dim Tech_Counter As Integer = 0
        ' Both branches apply the same access test and differ only in the MA test: exclude the
        ' target MA here, keep only it below.
        If All_But_Target Then
            For Each Loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                If Target_Access > 0 AndAlso Not Per.mod_Per.Check_My_Access(Target_Access, Loc) Then
                    Continue For
                End If

                If Loc.MA_ID = Target_MA_ID Then Continue For

                cmbLocation.Items.Add(Loc.Loc_Name__Full)
                Approved_Locs.Add(Loc.Loc_ID)
                Tech_Counter += 1
            Next
        Else

            For Each Loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                If Target_Access > 0 AndAlso Not Per.mod_Per.Check_My_Access(Target_Access, Loc) Then
                    Continue For
                End If

                ' With Target_MA_ID = 0 every location passes this test.
                If Target_MA_ID > 0 AndAlso Not Loc.MA_ID = Target_MA_ID Then Continue For

                cmbLocation.Items.Add(Loc.Loc_Name__Full)
                Approved_Locs.Add(Loc.Loc_ID)
                Tech_Counter += 1
            Next
        End If

        ' Turning Sorted on then off sorts the existing names once, so "All Locations" inserted
        ' next stays at index 0.
        cmbLocation.Sorted = True
        cmbLocation.Sorted = False
        cmbLocation.Items.Insert(0, "All Locations")


        Dim Sort_Keys As String = ""
        Dim Preferred_Location As String = ""
        Dim Column_Order As String = ""
        ' The setting holds sort keys, preferred location and column order, each followed by "!X",
        ' as written by Save_Settings; successive Cut calls take the pieces in that order.
        If Not String.IsNullOrEmpty(My.Settings.Tech_Selection__SortKeys) Then
            Dim s As String = My.Settings.Tech_Selection__SortKeys
            Sort_Keys = Cut(s, "!X")
            Preferred_Location = Cut(s, "!X")
            Column_Order = Cut(s, "!X")
        End If

        If String.IsNullOrEmpty(Preferred_Location) Then

            ' Tech_Counter counts approved locations, not people: with, say, 12 locations the
            ' first real location (index 1) is preselected instead of listing everyone.
            If Tech_Counter > 10 Then
                cmbLocation.Text = CStr(cmbLocation.Items(1))
            Else
                cmbLocation.Text = "All Locations"
            End If

        Else
            cmbLocation.Text = Preferred_Location
        End If

        If Not String.IsNullOrEmpty(Column_Order) Then
            Dim Position As Integer = 0
            Do While Not String.IsNullOrEmpty(Column_Order)
                ' Each entry is a column Index, placed at the next position: "2,0,1," puts column
                ' 2 first, then column 0, then column 1.
                Dim Column_Index As Integer = CInt(Cut(Column_Order, ","))
                For Each c As Janus.Windows.GridEX.GridEXColumn In gx.RootTable.Columns
                    If c.Index = Column_Index Then
                        c.Position = Position
                        Exit For
                    End If
                Next
                Position += 1
            Loop
        End If

        If String.IsNullOrEmpty(Sort_Keys) Then
            gx.RootTable.SortKeys.Add("ID")
        Else
            Do While Not String.IsNullOrEmpty(Sort_Keys)
                ' Keys are separated by "*" with a trailing "*", so empty pieces are skipped.
                Dim ColumnName As String = Cut(Sort_Keys, "*")
                If String.IsNullOrEmpty(ColumnName) = False Then
                    gx.RootTable.SortKeys.Add(ColumnName)
                End If
            Loop
        End If

        Refresh_Personnel()

        txtFilter.Focus()
    End Sub

#Region "Refresh"
    Private Delegate Sub Refresh__Insert_Del(ByVal p As IDSS.Personnel.Personnel__Detail, LocName As String)

    ''' <summary>
    ''' Flags and inputs shared between the UI thread and the worker; Refresh_Personnel writes them
    ''' and the worker reads them.
    ''' </summary>
    Private refresh__is_Running As Boolean = False
    Private refresh__Reset As Boolean = False
    Private refresh__Location As String
    Private refresh__Filter As String = ""
    ''' <summary>
    ''' Runs off the UI thread; each grid change goes through BeginInvoke then EndInvoke, so the
    ''' worker waits for every UI call to finish before going on.
    ''' </summary>
    Private Sub Refresh__Thread()
        Try

            Dim async As IAsyncResult

            async = Me.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf Refrseh__Reset))
            Me.EndInvoke(async)

            ' The filter was already trimmed and upper-cased in Refresh_Personnel, so matching is
            ' a plain substring test on upper-cased name, title and displayed ID joined.
            Dim Filter_All As Boolean = String.IsNullOrEmpty(refresh__Filter)
            Dim Filter As String = refresh__Filter

            Dim Loc_Specified As Boolean = False
            Dim Target_Loc_ID As Long = 0

            Dim Loc As IDSS.Location.Location__Detail
            ' A saved name that no longer matches a location leaves Loc_Specified false, so all
            ' approved locations are listed.
            If refresh__Location <> "All Locations" Then
                Loc = IDSS.Location.Locations.Get_Location__By_FullName(refresh__Location)
                If Not IsNothing(Loc) Then
                    Loc_Specified = True
                    Target_Loc_ID = Loc.Loc_ID
                End If
            End If

            For Each p In IDSS.Personnel.Mgr.Personnel_List
                ' Checked for each person so a newer request stops this pass early; the recursive
                ' call clears the grid and restarts with the current filter and location.
                If refresh__Reset Then
                    refresh__Reset = False
                    Refresh__Thread()
                    Exit Sub
                End If


                ' A person is listed only if every test passes in turn: operations flag, known
                ' master location, MA rule, chosen location, approved list, and at least one of
                ' AccReports or Operations.
                If Opt_Operations_Required Then
                    If Not p.Opt_Operations Then Continue For
                End If


                Loc = IDSS.Location.Locations.Get_Location(p.Master_Location_New)
                If IsNothing(Loc) Then Continue For


                If Me.All_But_Target Then
                    If Loc.MA_ID = Target_MA_ID Then Continue For
                Else
                    If Target_MA_ID > 0 AndAlso Loc.MA_ID <> Target_MA_ID Then Continue For
                End If


                If Loc_Specified Then
                    If Not Loc.Loc_ID = Target_Loc_ID Then Continue For
                End If

                If Not Approved_Locs.Contains(Loc.Loc_ID) Then Continue For

                If Not (p.Opt_AccReports OrElse p.Opt_Operations) Then
                    Continue For
                End If

                If Filter_All OrElse (p.Get_Name & p.Job_Title__To_String & p.Displayed_ID).ToUpper.Contains(Filter) Then
                    async = Me.BeginInvoke(New Refresh__Insert_Del(AddressOf Refresh__Insert), p, Loc.Loc_Name__Full)
                    Me.EndInvoke(async)
                End If
            Next

            async = Me.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf Refresh__Finished))
            Me.EndInvoke(async)

            ' Catches a request that arrived after the last person was checked, so it still gets
            ' its own pass.
            If refresh__Reset Then
                refresh__Reset = False
                Refresh__Thread()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
        ' Reached once, at the bottom of the restart chain, since the outer calls leave through
        ' Exit Sub; swallowed exceptions also end here, so a later refresh can still start.
        refresh__is_Running = False
    End Sub
    Private Sub Refresh__Insert(ByVal p As IDSS.Personnel.Personnel__Detail, LocName As String)
        ' Per_ID is the hidden key later passed to Get_Per; the visible ID column shows
        ' Displayed_ID instead.
        Dim gxr As Janus.Windows.GridEX.GridEXRow = gx.AddItem
        gxr.BeginEdit()
        gxr.Cells("Per_ID").Value = p.ID
        gxr.Cells("Name").Value = p.Display_Name
        gxr.Cells("Title").Value = p.Job_Title__To_String
        gxr.Cells("ID").Value = p.Displayed_ID
        gxr.Cells("Stored Under").Value = LocName
        gxr.EndEdit()
    End Sub
    Private Sub Refrseh__Reset()
        gx.ClearItems()
    End Sub
    Private Sub Refresh__Finished()
        gx.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Inputs are copied here on the UI thread before the worker reads them; while a run is active
    ''' only the reset flag is set and no second thread starts.
    ''' </summary>
    Private Sub Refresh_Personnel()
        refresh__Filter = txtFilter.Text.Trim.ToUpper
        refresh__Location = cmbLocation.Text.Trim

        If refresh__is_Running Then
            refresh__Reset = True
            Exit Sub
        End If
        refresh__is_Running = True

        Dim thread As New System.Threading.Thread(AddressOf Refresh__Thread)
        thread.Start()
    End Sub
#End Region

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_SortKeysChanged(sender As Object, e As EventArgs) Handles gx.SortKeysChanged
        Save_Settings()
    End Sub

    ''' <summary>
    ''' Column_Order lists, for positions 0, 1, 2 and so on, the Index of the column at that
    ''' position, matching what Load reads back.
    ''' </summary>
    Private Sub Save_Settings()
        Dim Sort_Keys As String = ""
        For Each sk As Janus.Windows.GridEX.GridEXSortKey In gx.RootTable.SortKeys
            Sort_Keys &= sk.Column.Key & "*"
        Next

        Dim Column_Order As String = ""
        For i As Integer = 0 To gx.RootTable.Columns.Count - 1
            For Each c As Janus.Windows.GridEX.GridEXColumn In gx.RootTable.Columns
                If c.Position = i Then
                    Column_Order &= CStr(c.Index) & ","
                    Exit For
                End If
            Next
        Next

        My.Settings.Tech_Selection__SortKeys = Sort_Keys & "!X" & cmbLocation.Text & "!X" & Column_Order & "!X"

        My.Settings.Save()
    End Sub

    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        Try
            If gx.SelectedItems.Count = 0 Then Exit Sub

            Selected_Tech = IDSS.Personnel.Mgr.Get_Per(CStr(gx.SelectedItems(0).GetRow.Cells("Per_ID").Value))
            If IsNothing(Selected_Tech) Then Exit Sub

            buttAccept.Text = "Select " & Selected_Tech.Get_Name
            buttAccept.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDoubleClick
        Try
            If gx.SelectedItems.Count = 0 Then Exit Sub

            Selected_Tech = IDSS.Personnel.Mgr.Get_Per(CStr(gx.SelectedItems(0).GetRow.Cells("Per_ID").Value))
            If IsNothing(Selected_Tech) Then Exit Sub

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Personnel()
    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Only user-driven changes refresh and save, so setting the combo's Text during Load does
        ' neither.
        If cmbLocation.Focused Then
            Refresh_Personnel()
            Save_Settings()
        End If
    End Sub

    Private Sub gx_ColumnMoved(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gx.ColumnMoved
        Save_Settings()
    End Sub

    Private Sub txtFilter_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFilter.KeyDown
        If e.KeyCode = Keys.Return Then
            Try
                ' Rows are grouped by location, so this needs exactly one group; the first person
                ' in it is chosen, and the dialog closes with Yes rather than the OK used by
                ' double-click.
                If gx.GetRows.Length <> 1 Then Exit Sub
                Dim r() As Janus.Windows.GridEX.GridEXRow = gx.GetRows(0).GetChildRows

                Selected_Tech = IDSS.Personnel.Mgr.Get_Per(CStr(r(0).Cells("Per_ID").Value))
                If IsNothing(Selected_Tech) Then Exit Sub

                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
