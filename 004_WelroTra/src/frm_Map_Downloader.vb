' Shows one grid row per location, marking a location "Need Download" when its ID_Num is in the
' list passed to the constructor and "No Update Needed" otherwise. It downloads the marked maps
' one at a time. Download_Start starts a worker thread for the first pending row. The worker
' marshals its result back through Invoke to Download_Thread__Finished or
' Download_Thread__Errored, and each of these updates the row and calls Download_Start again. When
' no pending row remains, the ID and map date of each row without an error are saved to settings
' and the form closes.
Imports Janus.Windows.GridEX

Public Class frm_Map_Downloader
    ''' <summary>
    ''' Location IDs that need a new map; each entry is read as a Single and compared with ID_Num
    ''' while rows are built.
    ''' </summary>
    Private oLocation As ArrayList

    ''' <summary>
    ''' Set when the form closes so a worker whose download then fails exits without trying to
    ''' Invoke onto the closing form.
    ''' </summary>
    Private Shut_Down As Boolean = False

    Private Delegate Sub Download_Thread__Errored__Delegate(ByVal s As String, ByVal i As Integer)

    Private Delegate Sub Download_Thread__Finished__Delegate(ByVal i As Integer)

    Private Sub frm_Map_Downloader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Shut_Down = True

    End Sub

    Private Sub frm_Map_Downloader_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.icon_settings


        gxLocs.RootTable = New GridEXTable
        Dim gc As New GridEXColumn("Location")
        gc.Width = 120
        gxLocs.RootTable.Columns.Add(gc)
        gc = New GridEXColumn("Status")
        gc.Width = 120
        gxLocs.RootTable.Columns.Add(gc)
        gc = New GridEXColumn("Map Name")
        gc.Width = 120
        gxLocs.RootTable.Columns.Add(gc)
        gc = New GridEXColumn("Map Date")
        gc.Visible = False
        gxLocs.RootTable.Columns.Add(gc)
        gc = New GridEXColumn("LocID")
        gc.Visible = False
        gxLocs.RootTable.Columns.Add(gc)

        ' Grouping by Status makes every data row a child of a group row, which is why the other
        ' methods walk GetRows and then GetChildRows.
        gxLocs.RootTable.Groups.Add("Status")

        Dim MyStyle As GridEXFormatStyle
        MyStyle = New GridEXFormatStyle()
        MyStyle.BackColor = Color.LightGray
        MyStyle.Key = "Gray"
        gxLocs.FormatStyles.Add(MyStyle)
        Dim MyError As GridEXFormatStyle
        MyError = New GridEXFormatStyle()
        MyError.BackColor = Color.LightSalmon
        MyError.Key = "Red"
        gxLocs.FormatStyles.Add(MyError)
        Dim MyGreen As GridEXFormatStyle
        MyGreen = New GridEXFormatStyle()
        MyGreen.BackColor = Color.LightGreen
        MyGreen.Key = "Green"
        gxLocs.FormatStyles.Add(MyGreen)

        pb.Visible = False
        Dim ii As Integer = 0
        ' ii is incremented before use, so indexes 1 through the upper bound are listed and index
        ' 0 never is; an upper bound of 0 lists nothing.
        Do Until ii = Locs.Location.GetUpperBound(0)
            ii = ii + 1
            For Each i As Single In oLocation
                If Locs.Location(ii).ID_Num = i Then
                    Dim gri As GridEXRow = gxLocs.AddItem
                    gri.BeginEdit()
                    gri.Cells("Location").Value = Locs.Location(ii).Loc_Name
                    gri.Cells("Status").Value = "Need Download"
                    gri.Cells("Map Name").Value = Locs.Location(ii).Map_Name
                    gri.Cells("Map Date").Value = Locs.Location(ii).Map_Date
                    ' LocID holds the array index, not ID_Num, so later code can index
                    ' Locs.Location directly.
                    gri.Cells("LocID").Value = ii
                    gri.EndEdit()
                    ' Jumps past the "No Update Needed" row so a matched location gets exactly one
                    ' row.
                    GoTo Next_ii
                End If
            Next
            Dim griZip As GridEXRow = gxLocs.AddItem
            griZip.BeginEdit()
            griZip.Cells("Location").Value = Locs.Location(ii).Loc_Name
            griZip.Cells("Status").Value = "No Update Needed"
            griZip.Cells("Map Name").Value = Locs.Location(ii).Map_Name
            griZip.Cells("Map Date").Value = Locs.Location(ii).Map_Date
            griZip.Cells("LocID").Value = ii
            griZip.EndEdit()
Next_ii:
        Loop

        ' For this dispatch center, downloading starts at once without waiting for the button.
        If My_Settings.MeMe.Dispatch_Center = "Harbor Relay Dispatch" Then
            buttDownload.Visible = False
            Download_Start()
        End If

    End Sub

    Public Sub New(ByVal oLocs As ArrayList)

        ' This call is required by the designer.
        InitializeComponent()

        oLocation = oLocs
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub buttDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDownload.Click

        buttDownload.Visible = False
        Download_Start()

    End Sub

    ''' <summary>
    ''' Each call starts at most one thread and returns, so downloads run one after another and are
    ''' chained through the completion callbacks.
    ''' </summary>
    Private Sub Download_Start()
        pb.Value = 0

        Dim grTemp As GridEXRow
        For Each digi As GridEXRow In gxLocs.GetRows
            For Each digr As GridEXRow In digi.GetChildRows
                grTemp = digr
                ' Only a row whose status is none of empty, Complete, an error or "No Update
                ' Needed" is started, which in practice is "Need Download".
                If grTemp.Cells("Status").Text <> "" Then
                    If grTemp.Cells("Status").Text <> "Complete" Then
                        If grTemp.Cells("Status").Text.Contains("Error") = False Then
                            If grTemp.Cells("Status").Text <> "No Update Needed" Then
                                grTemp.BeginEdit()
                                grTemp.Cells("Status").Value = "Downloading..."
                                grTemp.EndEdit()
                                Dim thread As New Threading.Thread(AddressOf Download_Thread)
                                ' Exit Sub leaves the remaining rows for the next call, made once
                                ' this download finishes or fails.
                                thread.Start(sInt(grTemp.Cells("LocID").Text))
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            Next
        Next

        ' Reached only when nothing is pending; each kept row adds its ID_Num and Map Date, each
        ' followed by the separator, so two rows give four separated fields.
        Dim s_Update As String = ""
        For Each digi As GridEXRow In gxLocs.GetRows
            For Each digr As GridEXRow In digi.GetChildRows
                grTemp = digr
                ' Failed rows are left out so they are not recorded as up to date.
                If grTemp.Cells("Status").Text.Contains("Error") = False Then
                    s_Update &= Locs.Location(sInt(grTemp.Cells("LocID").Text)).ID_Num & "hg95ks"
                    s_Update &= grTemp.Cells("Map Date").Text & "hg95ks"
                End If
            Next
        Next

        My.Settings.Map_Updates = s_Update
        My.Settings.Save()


        MsgBox("Downloading Complete")
        Me.Close()


    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so grid updates must go through Invoke.
    ''' </summary>
    Private Sub Download_Thread(ByVal i As Integer)

        Try

            Dim sMap_File As String = Map_File_Path(Locs.Location(i).Map_Name)

            ' The old map file is removed before the new one is downloaded.
            If System.IO.File.Exists(sMap_File) Then _
              System.IO.File.Delete(sMap_File)

            My.Computer.Network.DownloadFile("http://www.maps-harborrelay.example/dispatch/" & Locs.Location(i).Map_Name, sMap_File)

            Me.Invoke(New Download_Thread__Finished__Delegate(AddressOf Download_Thread__Finished), i)
        Catch ex As Exception
            ' An exception raised because the form is shutting down is dropped rather than
            ' reported.
            If Shut_Down = True Then Exit Sub

            Try
                ' Invoke can still fail if the form closes between the check and this call, so
                ' that failure is swallowed.
                Me.Invoke(New Download_Thread__Errored__Delegate(AddressOf Download_Thread__Errored), ex.Message, i)
            Catch

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the map file inside the Map_Path folder. For example, with Map_Path "C:\Maps\" and the
    ''' name "..\x.map", sFull becomes "C:\x.map", which does not start with "C:\Maps\", so the
    ''' method throws. Download_Thread reports that as an error row.
    ''' </summary>
    Private Function Map_File_Path(ByVal Map_Name As String) As String

        Dim sFull As String = System.IO.Path.GetFullPath(My.Settings.Map_Path & Map_Name)
        ' Appending "_" before taking the directory name gives the folder Map_Path denotes,
        ' whether or not Map_Path ends in a separator.
        Dim sBase As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(My.Settings.Map_Path & "_"))
        ' The trailing separator stops a sibling such as "C:\MapsOld" from passing the prefix test
        ' against "C:\Maps".
        If Not sBase.EndsWith(System.IO.Path.DirectorySeparatorChar) Then sBase &= System.IO.Path.DirectorySeparatorChar
        If Not sFull.StartsWith(sBase, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("Invalid map file name: " & Map_Name)
        End If
        Return sFull

    End Function

    Private Sub Download_Thread__Finished(ByVal i As Integer)

        Dim grTemp As GridEXRow
        For Each digi As GridEXRow In gxLocs.GetRows
            For Each digr As GridEXRow In digi.GetChildRows
                grTemp = digr
                ' Rows are matched on LocID, the array index passed to the thread.
                If grTemp.Cells("LocID").Text = i Then
                    grTemp.BeginEdit()
                    grTemp.Cells("Status").Value = "Complete"
                    grTemp.EndEdit()
                    ' Continues the chain with the next pending row.
                    Download_Start()
                    Exit Sub
                End If
            Next
        Next

    End Sub

    Private Sub Download_Thread__Errored(ByVal s As String, ByVal i As Integer)

        Dim grTemp As GridEXRow
        For Each digi As GridEXRow In gxLocs.GetRows
            For Each digr As GridEXRow In digi.GetChildRows
                grTemp = digr
                If grTemp.Cells("LocID").Text = i Then
                    grTemp.BeginEdit()
                    ' The "Errored: " prefix contains "Error", so Download_Start skips this row,
                    ' the save leaves it out and the row is shaded red.
                    grTemp.Cells("Status").Value = "Errored: " & s
                    grTemp.EndEdit()
                    Download_Start()
                    Exit Sub
                End If
            Next
        Next

    End Sub

    Private Sub gxLocs_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocs.FormattingRow

        Dim key_Lvl As String = ""
        If e.Row.Cells("Status").Text = "No Update Needed" Then
            key_Lvl = "Gray"
        ElseIf e.Row.Cells("Status").Text.Contains("Error") Then
            key_Lvl = "Red"
        ElseIf e.Row.Cells("Status").Text = "Complete" Then
            key_Lvl = "Green"
        End If

        If key_Lvl <> "" Then
            ' Only the first three columns are shaded, which are the visible ones.
            e.Row.Cells(0).FormatStyle = Me.gxLocs.FormatStyles(key_Lvl)
            e.Row.Cells(1).FormatStyle = Me.gxLocs.FormatStyles(key_Lvl)
            e.Row.Cells(2).FormatStyle = Me.gxLocs.FormatStyles(key_Lvl)
        End If

    End Sub

End Class
