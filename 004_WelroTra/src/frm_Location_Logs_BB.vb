Public Class frm_Location_Logs_BB
    ''' <summary>
    ''' This is the form's slot in form_shell_ID, which is cleared on dispose.
    ''' </summary>
    Private my_ID As Byte

    'Structure to hold BB updates
    Private Structure strucBB_Updates
        Dim Author As String
        Dim Text As String
        Dim Date_Time As Date
        Dim Location As String
    End Structure

    Private BBs() As strucBB_Updates

    'When form is disposed...
    Private Sub frm_Location_Logs_BB_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'Unset form id
        form_shell_ID(my_ID) = 0
    End Sub

    'When form first loads...
    Private Sub frm_Location_Logs_BB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set dates
        dtpStart.Value = Now.Date
        dtpEnd.Value = Now.Date.AddHours(23).AddMinutes(59)

        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

        Dim x As Integer

        'Populate locations
        cmbLocation.Items.Clear()

        For x = 1 To Locs.Location.GetUpperBound(0)
            cmbLocation.Items.Add(Locs.Location(x).Loc_Name)
        Next x
    End Sub

    'Form class
    Public Sub New(ByVal bID As Byte)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID
    End Sub

    'Button to pull BB updates
    Private Sub buttPull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPull.Click
        'Tell server to send log
        If cmbLocation.Text <> "" Then
            'Disable button
            buttPull.Enabled = False

            ' The location, start and end are each terminated by "<". The button stays disabled
            ' until Pull_Arrived runs.
            TCP_Con.Send_Data("10023" & cmbLocation.Text & "<" & dtpStart.Value & "<" & dtpEnd.Value & "<")
        End If
    End Sub

    'Handles when data arrives with updates
    Public Sub Pull_Arrived(ByVal Data As String)
        'Declare variables
        Dim hits As Integer
        Dim x As Integer
        Dim hitValue As Double
        Dim maxHits As Integer

        'Get number of hits
        hitValue = Val(CutIt(Data, "<"))

        'Each entry carries four delimited fields, so the rest of the message bounds the count
        maxHits = (Len(Data) - Len(Replace(Data, "<", "")) + 1) \ 4

        ' Clamp the claimed count to 0..maxHits so the loop never reads more entries than the
        ' message holds. For example, 8 remaining "<" give (8 + 1) \ 4 = 2 entries at most.
        If hitValue < 0 Then
            hits = 0
        ElseIf hitValue > maxHits Then
            hits = maxHits
        Else
            hits = CInt(hitValue)
        End If

        'Setup bb updates array
        ReDim BBs(hits)

        'Iterate to populate variables
        For x = 1 To hits
            With BBs(x)
                ' Fields arrive in the order date, author, location, text.
                .Date_Time = CutIt(Data, "<")
                .Author = CutIt(Data, "<")
                .Location = CutIt(Data, "<")
                .Text = CutIt(Data, "<")
            End With
        Next x

        'Refresh list
        Refresh_List()

        'Enable button
        buttPull.Enabled = True
    End Sub

    'Refreshes list of BBs
    Private Sub Refresh_List()
        'Declare variables
        Dim x As Integer
        Dim lvItem As ListViewItem

        'Nothing pulled yet
        If BBs Is Nothing Then Exit Sub

        ' Batch the item changes so the list repaints once.
        lvList.BeginUpdate()

        'Clear list
        lvList.Items.Clear()

        'Iterate through updates
        For x = 1 To BBs.GetUpperBound(0)
            ' This is a case-insensitive substring match, and an empty filter shows every entry.
            If txtFAuthor.Text = "" OrElse BBs(x).Author.ToUpper.IndexOf(txtFAuthor.Text.ToUpper) <> -1 Then
                'Create item
                lvItem = New ListViewItem(BBs(x).Date_Time)

                'Add stuff
                lvItem.SubItems.Add(BBs(x).Author)
                lvItem.SubItems.Add(BBs(x).Location)
                lvItem.SubItems.Add(BBs(x).Text)

                'Add item
                lvList.Items.Add(lvItem)
            End If
        Next x

        lvList.EndUpdate()
    End Sub

    'Author changed
    Private Sub txtFAuthor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFAuthor.TextChanged
        'Refresh list
        Refresh_List()
    End Sub
End Class
