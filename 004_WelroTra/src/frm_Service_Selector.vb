' Shows a checklist of services and returns the ones the user ticks. A constructor copies the
' offered services and fills the starting selection as both objects and UIDs. Load builds one grid
' row per offered service and ticks a row when its UID is in the starting selection. Clicks on
' grid cells flip the ticks. Accept rebuilds both selection lists from the ticked rows and closes
' with OK, so the caller reads Selected_Services afterwards; Cancel leaves the starting selection
' untouched.
Imports WelroTra.PRIRELOR.Services
Imports WelroTra.PRIRELOR.DST
Imports System.ServiceModel
Imports Janus.Windows.GridEX

''' <summary>
''' Used As a service selector for Publishers To apply certain services to Selected Subscribers
''' </summary>
''' <remarks></remarks>
Public Class frm_Service_Selector
    ''' <summary>
    ''' The offered services; each lookup by UID scans this list in order.
    ''' </summary>
    Private svrList As New List(Of WelroTra.PRIRELOR.Services.Service__Detail)
    ''' <summary>
    ''' Friend so the calling code can read the result after the dialog returns OK.
    ''' </summary>
    Friend Selected_Services As New List(Of WelroTra.PRIRELOR.Services.Service__Detail)
    ''' <summary>
    ''' Kept in step with Selected_Services; Load checks it with Contains to set the starting ticks.
    ''' </summary>
    Private Selected_Services_ID As New List(Of System.Guid)
    Private isExcluded As Boolean
    ''' <summary>
    ''' Select From a set of services, apply to subscriber
    ''' </summary>
    ''' <param name="Svr_List">List of Services to select from</param>
    ''' <param name="SelectedServices">Already-Selected Services</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal Svr_List As List(Of WelroTra.PRIRELOR.Services.Service__Detail), ByVal SelectedServices As List(Of Guid))
        Me.InitializeComponent()
        Me.svrList.AddRange(Svr_List.ToArray)

        ' A GUID with no matching offered service is skipped, and a repeated GUID adds its service
        ' twice.
        For Each g In SelectedServices
            For Each svr In Me.svrList
                If svr.UID = g Then
                    Me.Selected_Services.Add(svr)
                    Selected_Services_ID.Add(svr.UID)
                    Exit For
                End If
            Next
        Next

    End Sub
    Public Sub New(ByVal Svr_List As List(Of WelroTra.PRIRELOR.Services.Service__Detail), ByVal SelectedServices As List(Of WelroTra.PRIRELOR.Services.Service__Detail))
        Me.InitializeComponent()
        Me.svrList.AddRange(Svr_List.ToArray)
        ' These are taken as given, so a selected service missing from Svr_List gets no grid row,
        ' and Accept then drops it.
        Me.Selected_Services.AddRange(SelectedServices.ToArray)
        For Each svr In Me.Selected_Services
            Me.Selected_Services_ID.Add(svr.UID)
        Next
    End Sub

    Private Sub frm_Service_Selector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load runs after a constructor has filled Selected_Services_ID, which it relies on for
        ' the ticks.
        Me.gx.RootTable = New GridEXTable
        With Me.gx.RootTable.Columns
            ' The hidden ID column carries each row's UID so that Accept can map a ticked row back
            ' to its service.
            .Add("ID").Visible = False
            .Add("Service", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)

            .Add("Title")
        End With
        Me.gx.RootTable.SortKeys.Add("Title")

        For Each svr In Me.svrList

            Dim r As GridEXRow = Me.gx.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = svr.UID
            r.Cells("Title").Value = svr.Title
            If Me.Selected_Services_ID.Contains(svr.UID) Then
                r.Cells("Service").Value = True
            Else
                r.Cells("Service").Value = False
            End If
            r.EndEdit()
        Next

        Me.gx.AutoSizeColumns()
    End Sub

    Private Function get_Service(ByVal g As System.Guid) As WelroTra.PRIRELOR.Services.Service__Detail
        For Each sd In Me.svrList
            If g = sd.UID Then
                Return sd
            End If
        Next
        ' Returns Nothing when no offered service has this UID.
        Return Nothing
    End Function

    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        ' Both lists are cleared first, so the result holds only the rows ticked now; if nothing
        ' is ticked, both lists end up empty.
        Selected_Services.Clear()
        Selected_Services_ID.Clear()
        Dim sid As Guid
        ' Rows come in grid order, sorted by Title, so Selected_Services follows that order.
        For Each r As Janus.Windows.GridEX.GridEXRow In gx.GetRows()
            If r.Cells("Service").Value = True Then
                sid = CType(r.Cells("ID").Value, System.Guid)
                For Each svr In Me.svrList
                    If svr.UID = sid Then
                        Me.Selected_Services.Add(svr)
                        Me.Selected_Services_ID.Add(svr.UID)
                        Exit For
                    End If
                Next
            End If
        Next

        ' Setting DialogResult on a modal form also closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub gx_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
    End Sub

    ''' <summary>
    ''' Grid editing is switched off, so this handler is what flips a row's tick, acting on the
    ''' row under the pointer.
    ''' </summary>
    Private Sub gx_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDown
        ' A point on no row gives a negative position, and the HitTest check limits toggling to
        ' cells rather than headers.
        Dim hitPos As Integer = Me.gx.RowPositionFromPoint(e.X, e.Y)
        If hitPos >= 0 AndAlso Me.gx.HitTest(e.X, e.Y) = GridArea.Cell Then
            With Me.gx.GetRow(hitPos)
                .BeginEdit()
                ' Comparing with False inverts the tick: False gives True and True gives False.
                .Cells("Service").Value = (.Cells("Service").Value = False)
                .EndEdit()
            End With
        End If
    End Sub
End Class
