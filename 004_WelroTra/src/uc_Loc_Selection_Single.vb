''' <summary>
''' List for picking one location (or, with isMASearch, one master account or location), shown by
''' frm_Location_Selection_Single and frm_Location_MA_Selection_Single. Setup lists what the signed-in
''' user holds the target access level for; a click raises Selected, a double-click raises it with
''' DoubleClicked True.
''' </summary>
Public Class uc_Loc_Selection_Single
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Loc_ID is the master account's AutoNum when Selected_Type_isMA is True.
    ''' </summary>
    Public Event Selected(Loc_ID As Long, DoubleClicked As Boolean, Selected_Type_isMA As Boolean, Title As String)

    Friend WithEvents txtFilter As New TextBox
    Friend WithEvents lvLocations As New ListView

    ''' <summary>
    ''' Also lists the master accounts, each above its locations.
    ''' </summary>
    Public Property isMASearch As Boolean = False

    ''' <summary>
    ''' The value 0 turns off the access test in Refresh_List, and every location is listed. The
    ''' field stays 0 until Setup is called.
    ''' </summary>
    Private TargetAccess As Per.mod_Per.Access_Levels = 0

    Public Sub New()
        txtFilter.Dock = DockStyle.Top
        lvLocations.Dock = DockStyle.Fill
        lvLocations.View = View.Details
        lvLocations.FullRowSelect = True
        lvLocations.HideSelection = False
        lvLocations.MultiSelect = False
        lvLocations.Columns.Add("Location", 320)
        ' The list is added before the filter box. WinForms docks from the end of the Controls
        ' collection, so the Top box takes its strip first and the Fill list takes the rest.
        ' Swapping the two Adds would put the list underneath the box.
        Controls.Add(lvLocations)
        Controls.Add(txtFilter)
    End Sub

    ''' <summary>
    ''' Set isMASearch before calling Setup. Refresh_List reads it, so a later change only shows
    ''' after the next rebuild, which typing in the filter box triggers.
    ''' </summary>
    Public Sub Setup(target_access As Per.mod_Per.Access_Levels)
        TargetAccess = target_access
        Refresh_List()
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_List()
    End Sub

    Private Class Entry
        Public ID As Long
        Public isMA As Boolean
        Public Title As String
    End Class

    ''' <summary>
    ''' The list is rebuilt from scratch on each call: access-checked locations, then entries, then
    ''' list items. Each item's Tag holds its Entry, and Raise_Selected reads it back from there.
    ''' </summary>
    Private Sub Refresh_List()
        Dim sFilter As String = txtFilter.Text.Trim.ToUpper
        Dim L As New List(Of IDSS.Location.Location__Detail)
        ' Only the copy out of the shared list runs inside the lock. Sorting and filtering work on
        ' the private copy L.
        SyncLock IDSS.Location.Locations.Loc_List
            For Each oLoc In IDSS.Location.Locations.Loc_List
                If TargetAccess > 0 AndAlso Not Per.mod_Per.Check_My_Access(TargetAccess, oLoc) Then Continue For
                L.Add(oLoc)
            Next
        End SyncLock
        L.Sort(Function(x, y) x.Loc_Name__Full.CompareTo(y.Loc_Name__Full))

        Dim Entries As New List(Of Entry)
        If isMASearch Then
            Dim MAs As New List(Of IDSS.Master_Account.Master_Account__Detail)
            For Each oLoc In L
                ' Only master accounts that own at least one listed location appear. Contains
                ' keeps each account once. A location whose account lookup returns Nothing is left
                ' out in this mode.
                Dim m = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(oLoc.MA_ID)
                If Not IsNothing(m) AndAlso Not MAs.Contains(m) Then MAs.Add(m)
            Next
            MAs.Sort(Function(x, y) x.Title.CompareTo(y.Title))
            For Each m In MAs
                Dim MA_Shown As Boolean = False
                If sFilter = "" OrElse m.Title.ToUpper.Contains(sFilter) Then
                    Entries.Add(New Entry With {.ID = m.AutoNum, .isMA = True, .Title = m.Title})
                    MA_Shown = True
                End If
                For Each oLoc In L
                    If oLoc.MA_ID <> m.AutoNum Then Continue For
                    ' If the account title matches the filter, or the filter is empty, all its
                    ' locations are listed. Otherwise only matching locations are listed, with no
                    ' account row above them. Example: with filter "NORTH" and account "Acme", the
                    ' location "Acme North" appears indented on its own.
                    If Not MA_Shown AndAlso Not oLoc.Loc_Name__Full.ToUpper.Contains(sFilter) Then Continue For
                    Entries.Add(New Entry With {.ID = oLoc.Loc_ID, .isMA = False, .Title = oLoc.Loc_Name__Full})
                Next
            Next
        Else
            For Each oLoc In L
                If sFilter <> "" AndAlso Not oLoc.Loc_Name__Full.ToUpper.Contains(sFilter) Then Continue For
                Entries.Add(New Entry With {.ID = oLoc.Loc_ID, .isMA = False, .Title = oLoc.Loc_Name__Full})
            Next
        End If

        lvLocations.BeginUpdate()
        lvLocations.Items.Clear()
        For Each en In Entries
            ' In account mode, location titles are indented by six spaces under their bold account
            ' row.
            Dim li As ListViewItem = lvLocations.Items.Add(If(en.isMA, en.Title, If(isMASearch, "      ", "") & en.Title))
            li.Tag = en
            If en.isMA Then li.Font = New Font(lvLocations.Font, FontStyle.Bold)
        Next
        lvLocations.EndUpdate()
    End Sub

    ''' <summary>
    ''' A double-click also reaches this handler first, so subscribers get Selected with False and
    ''' then again with True.
    ''' </summary>
    Private Sub lvLocations_MouseClick(sender As Object, e As MouseEventArgs) Handles lvLocations.MouseClick
        Raise_Selected(False)
    End Sub
    Private Sub lvLocations_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvLocations.MouseDoubleClick
        Raise_Selected(True)
    End Sub
    Private Sub Raise_Selected(DoubleClicked As Boolean)
        ' A click on empty space leaves no selection, and no event is raised.
        If lvLocations.SelectedItems.Count = 0 Then Exit Sub
        Dim en As Entry = CType(lvLocations.SelectedItems(0).Tag, Entry)
        RaiseEvent Selected(en.ID, DoubleClicked, en.isMA, en.Title)
    End Sub
End Class
