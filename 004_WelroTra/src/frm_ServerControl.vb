''' <summary>
''' A server administration form that sends text commands over TCP_Con.Send_Data and shows the
''' replies it receives. Each command is a five-digit code with any argument appended directly after
''' it. Who's-online data and error-log text come back through the public methods Admin_Whos_Online
''' and Admin_Error_Log. Load must run first, because it builds the grid columns and filter lists
''' that Admin_Whos_Online reads and writes. The refresh button stays disabled from its request
''' until Admin_Whos_Online runs, and disposing the form clears its slot in form_shell_ID at the
''' index given to the constructor.
''' </summary>
Public Class frm_ServerControl
    ''' <summary>
    ''' Index passed to New; the Disposed handler writes 0 into form_shell_ID at this index.
    ''' </summary>
    Dim my_ID As Byte
    ''' <summary>
    ''' Rebuilt on each Admin_Whos_Online call, holding every record whose location field contains
    ''' txtLocID, including records the house or title filters later skip.
    ''' </summary>
    Dim Per_List As New List(Of Per_Details)
    Public Sub New(ByVal bID As Byte)

        ' This call is required by the Windows Form Designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID

    End Sub


    Private Sub buttChangeVersion_Click(sender As Object, e As EventArgs) Handles buttChangeVersion.Click
        Dim sVersion As String
        ' The prompt is prefilled with the current version; after Trim, a cancelled or blank entry
        ' becomes "" and nothing is sent.
        sVersion = InputBox("Enter Version", "New Version", WelroTra.PRIRELOR.Versioning.Current_Version).Trim
        If sVersion = "" Then Exit Sub
        TCP_Con.Send_Data("20000" & sVersion)
    End Sub

    Private Sub buttClose_Click(sender As Object, e As EventArgs) Handles buttClose.Click
        ' Disposing raises the Disposed event, whose handler frees this form's slot.
        Me.Dispose(True)
    End Sub

    Private Sub buttSendShutdown_Click(sender As Object, e As EventArgs) Handles buttSendShutdown.Click
        If MsgBox("Are you sure you want to Send Shutdown message out?", MsgBoxStyle.YesNo, "Shutdown") = MsgBoxResult.Yes Then
            TCP_Con.Send_Data("20001" & "SHUTDOWN")
        End If
    End Sub

    Private Sub frm_ServerControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        form_shell_ID(my_ID) = 0
    End Sub

    Private Sub frm_ServerControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim col As Janus.Windows.GridEX.GridEXColumn
        ' The column keys created here must match the keys Admin_Whos_Online uses in row.Cells, or
        ' those cell writes will not find their columns.
        gxOnline.RootTable = New Janus.Windows.GridEX.GridEXTable
        col = New Janus.Windows.GridEX.GridEXColumn("Name")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Title")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Index")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Login")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("IP")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("House")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Status")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Locations")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Version")
        gxOnline.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Dispatch Center")
        gxOnline.RootTable.Columns.Add(col)


        cmbFTitle.Items.Add("*ALL*")
        Dim i As Integer
        ' For undefined values, Places.ToString gives digits, so Val is nonzero. A defined member
        ' gives its name, which starts with letters, so Val is 0 and only named job titles are
        ' listed.
        For Places As Pulsar_Call_Screen.Per.mod_Per.Job_Titles = 1 To 100
            If Val(Places.ToString) = 0 Then
                cmbFTitle.Items.Add(Places.ToString)
            End If
        Next
        cmbFTitle.Text = "*ALL*"

        ' Starts at 1, so entry 0 of Locs.Location is never listed.
        For i = 1 To Locs.Location.GetUpperBound(0)
            cmbLocation.Items.Add(Locs.Location(i).Loc_Name)
        Next
        Dim dt As DateTime
        Dim dCheck As DateTime
        dCheck = Now.AddYears(-1)
        ' Starts from January of the previous year.
        dt = CDate("1/1/" & dCheck.Year)
        ' Each month adds two entries, the year, the two-digit month, then "1" or "2", so March
        ' adds "<year>031" and "<year>032". The loop runs while dt is not after Now, so the
        ' current month is included.
        Do While Now >= dt
            cmbMonth.Items.Add(Year(dt) & Format(dt.Month, "00") & "1")
            cmbMonth.Items.Add(Year(dt) & Format(dt.Month, "00") & "2")
            dt = dt.AddMonths(1)
        Loop
    End Sub

    Private Sub buttForceReconnect_Click(sender As Object, e As EventArgs) Handles buttForceReconnect.Click
        If MsgBox("Are you sure you want to Send Reconnect message out?", MsgBoxStyle.YesNo, "Shutdown") = MsgBoxResult.Yes Then
            TCP_Con.Send_Data("20003" & "RECONNECT")
        End If
    End Sub

    Private Sub buttSaveMonth_Click(sender As Object, e As EventArgs) Handles buttSaveMonth.Click
        If MsgBox("Are you sure?" & vbNewLine & cmbMonth.Text, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Location and month are each closed with "<", the same field separator used in
            ' replies.
            TCP_Con.Send_Data("07010" & cmbLocation.Text & "<" & cmbMonth.Text & "<")
        End If
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        buttRefresh.Enabled = False
        ' The button is re-enabled only when Admin_Whos_Online runs.
        TCP_Con.Send_Data("20007")

    End Sub

    ''' <summary>
    ''' The loop relies on Cut removing one record per pass from Data. Within a record, CutIt takes
    ''' "&lt;"-separated fields in this order: status, ID, name, index, login, IP, locations,
    ''' dispatch center, version.
    ''' </summary>
    Public Sub Admin_Whos_Online(ByVal Data As String)
        buttRefresh.Enabled = True
        lvOnline.Items.Clear()
        Dim AddPer As ListViewItem, j As Integer
        Dim sStatus As Integer
        Dim iCount As Integer = 0
        gxOnline.ClearItems()
        Per_List.Clear()
        While Data <> ""
            Dim row As Janus.Windows.GridEX.GridEXRow
            Dim Per As String = Cut(Data, "FJa23")
            Dim Per_D As New Per_Details
            sStatus = sInt(CutIt(Per, "<"))
            Per_D.Status = ""
            Per_D.ID = CutIt(Per, "<").Trim
            Per_D.Name = CutIt(Per, "<")
            Per_D.Index = CutIt(Per, "<")
            Per_D.Login = CutIt(Per, "<")
            Per_D.IP = CutIt(Per, "<")
            Per_D.Locs = CutIt(Per, "<")
            Per_D.Dispatch_Center = CutIt(Per, "<")
            Per_D.Version = CutIt(Per, "<")

            ' An empty txtLocID is contained in any string, so every record passes this check.
            If Per_D.Locs.Contains(txtLocID.Text) = True Then
                Per_List.Add(Per_D)

                j = 0
                If Per_D.ID <> "" Then
                    ' Linear search by employee ID. If nothing matches, the For loop leaves j one
                    ' past the upper bound, so it is reset to 0.
                    For j = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(j).Emp_ID = Per_D.ID Then Exit For
                    Next
                    If j > Personnel_OLD_LIST.GetUpperBound(0) Then j = 0
                End If

                If j > 0 Then
                    ' Continue While skips the row before iCount changes, so filtered rows are
                    ' neither shown nor counted.
                    If txtFHouse.Text <> "" AndAlso Personnel_OLD_LIST(j).House <> txtFHouse.Text Then Continue While
                    If cmbFTitle.Text = "*ALL*" OrElse Gen.Gen.Get_Title(CType(Personnel_OLD_LIST(j).JobTitle, Byte)) = cmbFTitle.Text Then
                    Else
                        Continue While
                    End If

                Else
                    ' This is offset by the increment further down, so a row with no personnel
                    ' match is shown but not counted. For example, three shown rows with one
                    ' unknown ID give a count of 2.
                    iCount -= 1
                End If
                ' The item text is the personnel index, which is 0 for unknown IDs. Entry 0 of
                ' Personnel_OLD_LIST then supplies the title and house below.
                AddPer = New ListViewItem(CStr(j))
                row = gxOnline.AddItem
                row.BeginEdit()
                ' A status of 0 shows "(Empty)" and a name of "()" shows "(At Login)"; otherwise
                ' the real name is shown.
                If sStatus = 0 Then
                    Per_D.Status = "(Empty)"
                    AddPer.SubItems.Add(Per_D.Status)

                    row.Cells("Name").Value = Per_D.Status
                ElseIf Per_D.Name.Trim = "()" Then
                    Per_D.Status = "(At Login)"
                    AddPer.SubItems.Add(Per_D.Status)
                    row.Cells("Name").Value = Per_D.Status

                Else
                    Per_D.Status = ""
                    AddPer.SubItems.Add(Per_D.Name)
                    row.Cells("Name").Value = Per_D.Name

                End If


                row.Cells("Title").Value = Gen.Gen.Get_Title(CByte(Personnel_OLD_LIST(j).JobTitle))
                row.Cells("Index").Value = Per_D.Index
                row.Cells("Login").Value = Per_D.Login
                row.Cells("IP").Value = Per_D.IP
                row.Cells("House").Value = Personnel_OLD_LIST(j).House
                row.Cells("Status").Value = sStatus
                row.Cells("Locations").Value = Per_D.Locs
                row.Cells("Version").Value = Per_D.Version
                row.Cells("Dispatch Center").Value = Per_D.Dispatch_Center
                row.EndEdit()

                ' List view sub-item order: 0 is the index j, then name, title, Index, login, IP,
                ' house, status and locations. buttKickoff_Click relies on position 3 being Index.
                AddPer.SubItems.Add(Gen.Gen.Get_Title(CByte(Personnel_OLD_LIST(j).JobTitle)))
                AddPer.SubItems.Add(Per_D.Index)
                AddPer.SubItems.Add(Per_D.Login)
                AddPer.SubItems.Add(Per_D.IP)
                AddPer.SubItems.Add(Personnel_OLD_LIST(j).House)
                AddPer.SubItems.Add(CStr(sStatus))
                AddPer.SubItems.Add(Per_D.Locs)
                ' The Administrator colour takes precedence over the empty and at-login colours.
                If Personnel_OLD_LIST(j).JobTitle = Pulsar_Call_Screen.Per.mod_Per.Job_Titles.Administrator Then
                    AddPer.BackColor = Color.LightCoral
                ElseIf sStatus = 0 Then
                    AddPer.BackColor = Color.MintCream
                ElseIf Per_D.Name.Trim = "()" Then
                    AddPer.BackColor = Color.Yellow
                End If
                iCount += 1
                lvOnline.Items.Add(AddPer)
            End If


        End While
        lblCount.Text = CStr(iCount)
    End Sub

    Private Sub cmbFTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFTitle.SelectedIndexChanged

    End Sub

    Private Sub txtFHouse_TextChanged(sender As Object, e As EventArgs) Handles txtFHouse.TextChanged

    End Sub

    Private Sub buttKickoff_Click(sender As Object, e As EventArgs) Handles buttKickoff.Click
        ' Only the first selected item is used.
        If lvOnline.SelectedItems.Count = 0 Then Exit Sub

        If MessageBox.Show("Are you sure you want to kick " & lvOnline.SelectedItems(0).SubItems(3).Text & "?", "Kick", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The code is followed by the Index field of the selected row.
            TCP_Con.Send_Data("99998" & lvOnline.SelectedItems(0).SubItems(3).Text)
        End If
    End Sub

    Private Sub buttAddNewLoc_Click(sender As Object, e As EventArgs) Handles buttAddNewLoc.Click

    End Sub

    Private Sub buttErrorLog_Click(sender As Object, e As EventArgs) Handles buttErrorLog.Click

        TCP_Con.Send_Data("99996")

    End Sub
    Public Sub Admin_Error_Log(ByVal Data As String)
        ' Replaces the whole output text with the reply.
        txtOutput.Text = Data
    End Sub

    Private Sub buttForceMapUpdates_Click(sender As Object, e As EventArgs) Handles buttForceMapUpdates.Click

    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged

    End Sub

    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        Dim g As Janus.Windows.GridEX.GridEX
        g = gxOnline
        ' Passes the online grid to the export routine with the "Server" label and fixed empty and
        ' False options.
        IDSS.Export_PHASEOUT.v2(g, "Server", "", "", False, False, False, False)
        gxOnline = g
    End Sub
    ''' <summary>
    ''' Plain holder for one parsed who's-online record. Status is set to "(Empty)", "(At Login)" or
    ''' "".
    ''' </summary>
    Public Class Per_Details
        Public Status As String
        Public ID As String
        Public Name As String
        Public Index As String
        Public Login As String
        Public IP As String
        Public Locs As String
        Public Dispatch_Center As String
        Public Version As String
        Public Sub New()
        End Sub
    End Class
End Class
