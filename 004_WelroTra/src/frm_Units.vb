''' <summary>
''' Maintains a per-location list of units (ID, contact, two email fields) over the TCP link.
''' Refresh sends a request for the chosen location and disables itself. Pull_Arrived fills the grid
''' from a "&lt;"-delimited reply and re-enables the controls. The user edits rows through context
''' menus. Save sends every row back and stays disabled until Saved_Reply runs. Selected_Location
''' links a refresh to the later save, and my_ID names this form's slot in form_shell_ID.
''' </summary>
Public Class frm_Units
    Private my_ID As Byte
    ''' <summary>
    ''' Index into Locs.Location of the last refreshed location; 0 means no refresh has happened
    ''' yet, so saving is blocked.
    ''' </summary>
    Private Selected_Location As Integer

    Private Sub frm_Units_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Frees this form's slot by resetting its entry to 0 when the form is disposed.
        form_shell_ID(my_ID) = 0
    End Sub

    Private Sub frm_Units_Load(sender As Object, e As EventArgs) Handles Me.Load
        cmbLocation.Items.Clear()
        ' Location entries start at index 1, and the first one is preselected below.
        For i = 1 To Locs.Location.GetUpperBound(0)
            cmbLocation.Items.Add(Locs.Location(i).Loc_Name)
        Next
        cmbLocation.Text = Locs.Location(1).Loc_Name
    End Sub

    Public Sub Pull_Arrived(ByVal Data As String)
        lvUnits.Items.Clear()

        ' The loop ends only once CutIt has consumed Data, taking four fields per row: ID,
        ' contact, email A and email B.
        Do Until Data = ""
            Dim lvi As New ListViewItem(CutIt(Data, "<"))
            lvi.SubItems.Add(CutIt(Data, "<"))
            lvi.SubItems.Add(CutIt(Data, "<"))
            lvi.SubItems.Add(CutIt(Data, "<"))
            lvUnits.Items.Add(lvi)
        Loop

        buttSaveChanges.Enabled = True
        lblLoading.Visible = False
        lvUnits.Enabled = True
        buttRefresh.Enabled = True
    End Sub

    Public Sub New(ByVal bID As Byte)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID
    End Sub

    Private Sub lvUnits_MouseUp(sender As Object, e As MouseEventArgs) Handles lvUnits.MouseUp
        Dim cm As ContextMenu
        ' With no row selected, only "Add New Unit" is offered, because the edit handlers act on
        ' SelectedItems(0).
        If lvUnits.SelectedItems.Count = 0 Then
            cm = New ContextMenu
            cm.MenuItems.Add("Add New Unit", AddressOf AddNew_Unit)
            lvUnits.ContextMenu = cm
            Return
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim Breaker As Integer = 0
            ' Finds the clicked column by adding up the column widths until they pass the cursor.
            ' With widths 100 and 150, a click at X=120 passes the first total of 100 and stops at
            ' 250, so i=1 (contact).
            For i = 0 To lvUnits.Columns.Count - 1
                Breaker += lvUnits.Columns(i).Width
                If e.X >= Breaker Then
                    'Do Nothing

                Else
                    Select Case i
                        Case 0
                            cm = New ContextMenu
                            cm.MenuItems.Add("Change Unit ID", AddressOf Change_ID)
                            cm.MenuItems.Add("Add New Unit", AddressOf AddNew_Unit)
                            lvUnits.ContextMenu = cm

                        Case 1
                            cm = New ContextMenu
                            cm.MenuItems.Add("Change Contact", AddressOf Change_Contact)
                            cm.MenuItems.Add("Add New Unit", AddressOf AddNew_Unit)
                            lvUnits.ContextMenu = cm

                        Case 2
                            cm = New ContextMenu
                            cm.MenuItems.Add("Change Email A", AddressOf Change_EmailA)
                            cm.MenuItems.Add("Add New Unit", AddressOf AddNew_Unit)
                            lvUnits.ContextMenu = cm

                        Case 3
                            cm = New ContextMenu
                            cm.MenuItems.Add("Change Email B", AddressOf Change_EmailB)
                            cm.MenuItems.Add("Add New Unit", AddressOf AddNew_Unit)
                            lvUnits.ContextMenu = cm


                    End Select
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub AddNew_Unit(sender As Object, e As EventArgs)
        ' Trim stops whitespace-only input from counting as an ID, and empty input adds nothing.
        Dim Unit As String = InputBox("Enter Unit ID", "New Unit", , , ).Trim
        If Unit <> "" Then
            Dim lvi As New ListViewItem(Unit)
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvUnits.Items.Add(lvi)
        End If
    End Sub

    Private Sub Change_ID(sender As Object, e As EventArgs)
        Dim Unit As String = InputBox("Enter new Unit ID", "Change Unit ID", , , ).Trim
        If Unit <> "" Then
            ' Changes the first selected row; an empty or blank answer leaves the cell as it was.
            lvUnits.SelectedItems(0).SubItems(0).Text = Unit
        End If
    End Sub

    Private Sub Change_Contact(sender As Object, e As EventArgs)
        Dim Unit As String = InputBox("Enter new Contact Number", "Change Contact Number", , , ).Trim
        If Unit <> "" Then
            lvUnits.SelectedItems(0).SubItems(1).Text = Unit
        End If
    End Sub

    Private Sub Change_EmailA(sender As Object, e As EventArgs)
        Dim Unit As String = InputBox("Enter new Email A", "Change Email A", , , ).Trim
        If Unit <> "" Then
            lvUnits.SelectedItems(0).SubItems(2).Text = Unit
        End If
    End Sub

    Private Sub Change_EmailB(sender As Object, e As EventArgs)
        Dim Unit As String = InputBox("Enter new Email B", "Change Email B", , , ).Trim
        If Unit <> "" Then
            lvUnits.SelectedItems(0).SubItems(3).Text = Unit
        End If
    End Sub

    Private Sub lvUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvUnits.SelectedIndexChanged

    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        If cmbLocation.Text <> "" Then
            buttRefresh.Enabled = True
        End If
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        ' Matches the combo text against the location names to find the location's ID_Num and
        ' index.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).Loc_Name = cmbLocation.Text Then
                lblLoading.Visible = True
                buttRefresh.Enabled = False
                ' Request code 03200 plus the location ID; the grid stays hidden behind the
                ' loading label until Pull_Arrived runs.
                TCP_Con.Send_Data("03200" & Locs.Location(i).ID_Num)
                Selected_Location = i
                Exit For
            End If
        Next
    End Sub

    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        If Selected_Location = 0 Then
            Return
        End If
        Dim Change As String = ""
        For i = 0 To lvUnits.Items.Count - 1

            ' Each row adds four "<"-terminated fields, so two rows give eight fields in the same
            ' order Pull_Arrived reads them.
            Change &= lvUnits.Items(i).SubItems(0).Text & "<"
            Change &= lvUnits.Items(i).SubItems(1).Text & "<"
            Change &= lvUnits.Items(i).SubItems(2).Text & "<"
            Change &= lvUnits.Items(i).SubItems(3).Text & "<"


        Next
        ' Save code 03201, then the location ID, then the rows, all joined by "<"; the button
        ' stays disabled until Saved_Reply.
        TCP_Con.Send_Data("03201" & Locs.Location(Selected_Location).ID_Num & "<" & Change)
        buttSaveChanges.Enabled = False
    End Sub

    Public Sub Saved_Reply(ByVal Data As String)
        buttSaveChanges.Enabled = True
        ' An empty reply re-enables Save without a message, and any other text is shown to the
        ' user.
        If Data <> "" Then
            MsgBox(Data, MsgBoxStyle.OkOnly, "")
        End If
    End Sub
End Class
