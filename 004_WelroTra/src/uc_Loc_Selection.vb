''' <summary>
''' Ticked list of locations, shown by frm_Location_Selection. Lists every location, or only those
''' of one master account (Apply_MA_ID_Filter), or those the signed-in user holds an access level
''' for (Apply_Pre_Filter); the pre-selected IDs start ticked. Selected holds the ticked Loc_IDs.
''' </summary>
Public Class uc_Loc_Selection
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtFilter As New TextBox
    Friend WithEvents lvLocations As New ListView

    ''' <summary>
    ''' No more than this many locations can be ticked.
    ''' </summary>
    Public Property Location_Limit As Integer = 99999

    ''' <summary>
    ''' 0 means no account filter; above 0 it also switches off the access-level check in
    ''' Refresh_List.
    ''' </summary>
    Private Filter__MA_ID As Long = 0
    Private Target_Access_Level As Integer = 0
    ''' <summary>
    ''' Kept across every refill, so IDs ticked on rows hidden by the text filter stay selected.
    ''' </summary>
    Private Checked_IDs As New List(Of Long)
    ''' <summary>
    ''' Setting li.Checked while filling raises ItemCheck; this flag keeps those events from
    ''' changing Checked_IDs or tripping Location_Limit.
    ''' </summary>
    Private isFilling As Boolean = False

    Public Sub New()
        txtFilter.Dock = DockStyle.Top
        lvLocations.Dock = DockStyle.Fill
        lvLocations.View = View.Details
        lvLocations.CheckBoxes = True
        lvLocations.FullRowSelect = True
        lvLocations.HideSelection = False
        lvLocations.Columns.Add("Location", 320)
        ' Zero width keeps the ID column hidden.
        lvLocations.Columns.Add("ID", 0)
        Controls.Add(lvLocations)
        Controls.Add(txtFilter)
    End Sub

    Public ReadOnly Property Selected As List(Of Long)
        Get
            ' A copy, so callers cannot change the ticked set.
            Return New List(Of Long)(Checked_IDs)
        End Get
    End Property
    Public Function is_Selected() As Boolean
        Return Checked_IDs.Count > 0
    End Function

    Public Sub Apply_MA_ID_Filter(MA_ID As Long, Pre_Selected As List(Of Long))
        Filter__MA_ID = MA_ID
        ' Pre-selected IDs are taken as given; Location_Limit is checked only when a user ticks a
        ' row.
        Checked_IDs = New List(Of Long)(Pre_Selected)
        Refresh_List()
    End Sub
    Public Sub Apply_Pre_Filter(Pre_Selected As List(Of Long), Target_Access As Integer)
        Target_Access_Level = Target_Access
        Checked_IDs = New List(Of Long)(Pre_Selected)
        Refresh_List()
    End Sub

    Private Sub uc_Loc_Selection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Refresh_List()
    End Sub
    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_List()
    End Sub

    Private Sub Refresh_List()
        Dim sFilter As String = txtFilter.Text.Trim.ToUpper
        Dim L As New List(Of IDSS.Location.Location__Detail)
        ' The shared location list is locked only while it is read; sorting and filling the view
        ' happen after release.
        SyncLock IDSS.Location.Locations.Loc_List
            For Each oLoc In IDSS.Location.Locations.Loc_List
                If Filter__MA_ID > 0 AndAlso oLoc.MA_ID <> Filter__MA_ID Then Continue For
                If Filter__MA_ID <= 0 AndAlso Target_Access_Level > 0 AndAlso Not Per.mod_Per.Check_My_Access(Target_Access_Level, oLoc) Then Continue For
                If sFilter <> "" AndAlso Not oLoc.Loc_Name__Full.ToUpper.Contains(sFilter) Then Continue For
                L.Add(oLoc)
            Next
        End SyncLock
        L.Sort(Function(x, y) x.Loc_Name__Full.CompareTo(y.Loc_Name__Full))

        isFilling = True
        lvLocations.BeginUpdate()
        lvLocations.Items.Clear()
        For Each oLoc In L
            Dim li As ListViewItem = lvLocations.Items.Add(oLoc.Loc_Name__Full)
            li.SubItems.Add(oLoc.Loc_ID.ToString)
            li.Tag = oLoc.Loc_ID
            li.Checked = Checked_IDs.Contains(oLoc.Loc_ID)
        Next
        lvLocations.EndUpdate()
        isFilling = False
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the box changes, so resetting e.NewValue cancels the tick: with
    ''' Location_Limit 3 and three IDs held, a fourth tick stays unchecked and beeps.
    ''' </summary>
    Private Sub lvLocations_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles lvLocations.ItemCheck
        If isFilling Then Exit Sub
        Dim id As Long = CLng(lvLocations.Items(e.Index).Tag)
        If e.NewValue = CheckState.Checked Then
            ' An ID already held, such as a pre-selected one, is neither added twice nor checked
            ' against the limit.
            If Not Checked_IDs.Contains(id) Then
                If Checked_IDs.Count >= Location_Limit Then
                    e.NewValue = CheckState.Unchecked
                    Beep()
                    Exit Sub
                End If
                Checked_IDs.Add(id)
            End If
        Else
            ' Removing an ID that is not in the list does nothing.
            Checked_IDs.Remove(id)
        End If
    End Sub
End Class
