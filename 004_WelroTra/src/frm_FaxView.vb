' Shows the faxes received in a chosen date range. A background thread pulls them from a web
' service one hour window at a time into Fax_List, and after each window the UI thread turns the
' new entries into list rows. Selecting a row shows that fax in the picture box, from which it can
' be printed, copied to the clipboard or saved as a JPEG. Slot 0 of Fax_List stays empty, and each
' row stores its slot number. iSpot_Last and iSpot_New mark the slots not yet shown, and oStop
' lets the Stop button end the pull after the current window.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Public Class frm_FaxView
    'to allow me to take a snap shot of the form
    <DllImport("GDI32.DLL", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Int32, _
    ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal _
    hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, ByVal dwRop As _
    Int32) As Boolean
    End Function

#Region " Structures "
    ''' <summary>
    ''' One fax as held in memory; Auto_ID is the key used to drop duplicates.
    ''' </summary>
    Private Structure strucFax_List
        Dim Auto_ID As Int64
        Dim Arrived As Date
        Dim Confirmed_PO As String
        Dim Fax_Img As Image
        Dim Name As String
    End Structure
#End Region

    ''' <summary>
    ''' Filled from index 1, since ReDim Fax_List(0) leaves slot 0 empty, so a row's slot number is
    ''' at least 1.
    ''' </summary>
    Private Fax_List() As strucFax_List
    Private oStart As Date
    Private oEnd As Date
    Private sLocs As String
    Private iSpot_Last As Integer   'always holds what index was on last refresh which should be list count + 1
    ''' <summary>
    ''' Highest filled slot, set by the worker thread before each UI update.
    ''' </summary>
    Private iSpot_New As Integer
    ''' <summary>
    ''' Set by the Stop button on the UI thread and read by the worker at the end of each hour
    ''' window.
    ''' </summary>
    Private oStop As Boolean = False
    Private Print_Image As Image 'holds what to print


    Private Sub lvFaxes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFaxes.SelectedIndexChanged
        If lvFaxes.SelectedItems.Count = 0 Then Return
        ' Column 2 holds the Fax_List slot; 0 or a non-number would point at the empty slot 0, so
        ' nothing is shown.
        If Val(lvFaxes.SelectedItems.Item(0).SubItems(2).Text) <= 0 Then Exit Sub
        pbFaxes.Image = Fax_List(CInt(Val(lvFaxes.SelectedItems.Item(0).SubItems(2).Text))).Fax_Img
    End Sub

    Private Sub buttRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttRefresh.Click
        Pull_Faxes()
    End Sub

    Private Sub Pull_Faxes()
        ' An end before the start aborts without clearing the list or starting a thread.
        If DateDiff(DateInterval.Minute, dtpStart.Value, dtpEnd.Value) < 0 Then Exit Sub
        lvFaxes.Items.Clear()  'clear out list
        oStop = False
        buttStop.Visible = True
        buttRefresh.Enabled = False

        'setup progress bar (time in hours)
        ProgressBar1.Value = 0
        ' One step per hour window. For the default range of 00:00 to 23:59 this is 23, matching
        ' the 23 updates made before the last of the 24 windows.
        ProgressBar1.Maximum = CInt(DateDiff(DateInterval.Hour, dtpStart.Value, dtpEnd.Value))
        ' The worker thread reads these fields rather than the pickers.
        oStart = dtpStart.Value
        oEnd = dtpEnd.Value

        sLocs = ""
        Dim i As Integer
        For i = 1 To Locs.Location.GetUpperBound(0) - 1
            sLocs &= "(Loc_ID = " & Locs.Location(i).ID_Num & ") OR "
        Next
        sLocs &= "(Loc_ID = " & Locs.Location(i).ID_Num & ")"

        'lets get started
        Dim t As New Threading.Thread(AddressOf Pull_Faxes__Thread)
        ' Refresh stays disabled until Pull_Faxes__Finished runs.
        t.Start()
    End Sub
    Private Sub Pull_Faxes__Thread()
        Dim svc As New Dormetix.Service1 'web service reference
        ' If the first address can't be reached, a fresh proxy tries the second. A second failure
        ' is swallowed here and surfaces when the first Grab_Faxes__Range call fails, which shows
        ' the connection message.
        Try
            svc.Url = "http://fax.example/services/misc/Service1.asmx" 'web site reference  
            svc.Discover()
        Catch xe As Exception
            Try
                svc = New Dormetix.Service1
                svc.Url = "http://192.168.16.40/services/misc/Service1.asmx"
                svc.Discover()
            Catch e As Exception
            End Try
        End Try
        iSpot_Last = 1
        iSpot_New = 0 'find what we got, starts at zero
        Dim ArrSpot As Integer = 0 'actual spot in list
        ReDim Fax_List(0)
        Dim oStart As Date = Me.oStart
        ' Each window runs one hour and one second, so windows overlap by a second, e.g. 09:00 to
        ' 10:00:01 and then 10:00 to 11:00:01; Fax_Listed drops any fax returned by both.
        Dim oEnd As Date = Me.oStart.AddHours(1).AddSeconds(1)
        If oEnd > Me.oEnd Then oEnd = Me.oEnd
        Try
            Do 'go by the hour
                Dim FaxLogs() As Dormetix.strucFax = svc.Grab_Faxes__Range("555", oStart, oEnd)
                ' Entry 0 of the returned array is skipped.
                For i As Integer = 1 To FaxLogs.GetUpperBound(0) 'go through these entriees
                    ' Linear scan of the slots filled so far.
                    If Fax_Listed(FaxLogs(i).Auto_ID, ArrSpot) Then Continue For
                    ArrSpot += 1 'increment array
                    ReDim Preserve Fax_List(ArrSpot) 'get room
                    Fax_List(ArrSpot).Fax_Img = ConvertByteArrayToImage(FaxLogs(i).bPic)
                    Fax_List(ArrSpot).Arrived = FaxLogs(i).Arrived
                    Fax_List(ArrSpot).Name = FaxLogs(i).Account_Name
                    Fax_List(ArrSpot).Auto_ID = FaxLogs(i).Auto_ID
                    Fax_List(ArrSpot).Confirmed_PO = FaxLogs(i).Confirmed_ID 'set confim id
                Next

                oStart = oStart.AddHours(1)
                oEnd = oStart.AddHours(1).AddSeconds(1)
                If oEnd > Me.oEnd Then oEnd = Me.oEnd
                ' Exits once the next window would start at or past the end, so the final window's
                ' rows are added by Pull_Faxes__Finished rather than by an update.
                If oStart >= Me.oEnd Then
                    iSpot_New = ArrSpot
                    Exit Do
                End If
                iSpot_New = ArrSpot
                ' Invoke waits until the UI thread has added the rows, so Fax_List is not resized
                ' while they are read.
                Me.Invoke(New MethodInvoker(AddressOf Pull_Faxes__Update_PB))
            Loop Until oStop
        Catch
            MessageBox.Show("You could not connect to the Fax Server.", "Failed Connection", MessageBoxButtons.OK)
        End Try
        Try
            ' Reached after a normal end, a Stop or a connection failure, so the buttons get
            ' restored; an exception from the Invoke itself is ignored.
            Me.Invoke(New MethodInvoker(AddressOf Pull_Faxes__Finished))
        Catch e As Exception

        End Try
    End Sub
    Private Sub Pull_Faxes__Update_PB()
        If ProgressBar1.Value < ProgressBar1.Maximum Then ProgressBar1.Value += 1

        ' When a window added nothing, iSpot_New is iSpot_Last - 1 and the loop does not run.
        For i As Integer = iSpot_Last To iSpot_New 'do one from last to top (top is first run after progress bar is updates)
            Dim lvItem As New ListViewItem(Fax_List(i).Arrived.Month & "/" & Fax_List(i).Arrived.Day & " " & Fax_List(i).Arrived.ToShortTimeString)
            lvItem.SubItems.Add(CStr(i))
            ' Inserting the name at index 1 pushes the slot number to column 2, giving the same
            ' column order as Pull_Faxes__Finished.
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(lvItem, Fax_List(i).Name))
            lvItem.SubItems.Add(Fax_List(i).Confirmed_PO)
            lvFaxes.Items.Add(lvItem)
        Next
        ' The next update starts after the last slot shown.
        iSpot_Last = iSpot_New + 1
    End Sub
    Private Sub Pull_Faxes__Finished()

        ' Adds the rows for the final window, or for whatever was pulled before a Stop or failure.
        For i As Integer = iSpot_Last To iSpot_New 'do one from last to top (top is first run after progress bar is updates)
            Dim lvItem As New ListViewItem(Fax_List(i).Arrived.Month & "/" & Fax_List(i).Arrived.Day & " " & Fax_List(i).Arrived.ToShortTimeString)
            lvItem.SubItems.Add(Fax_List(i).Name)
            lvItem.SubItems.Add(CStr(i))
            lvItem.SubItems.Add(Fax_List(i).Confirmed_PO)
            lvFaxes.Items.Add(lvItem)
        Next
        iSpot_Last = iSpot_New + 1
        buttRefresh.Enabled = True
        buttStop.Visible = False
    End Sub

    Private Function ConvertByteArrayToImage(ByVal myByteArray As Byte()) As Image
        ' The stream is left open, which Image.FromStream needs for as long as the image is used.
        Return Image.FromStream(New IO.MemoryStream(myByteArray, 0, myByteArray.Length), True)
    End Function

    ''' <summary>
    ''' True if Auto_ID already sits in slots 1 to Upto.
    ''' </summary>
    Private Function Fax_Listed(ByVal Auto_ID As Int64, ByVal Upto As Integer) As Boolean
        For j As Integer = 1 To Upto
            If Fax_List(j).Auto_ID = Auto_ID Then Return True
        Next
        Return False
    End Function

    Private Sub frm_FaxView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range is today from midnight to 23:59.
        dtpStart.Value = Date.Now.Date
        dtpEnd.Value = Date.Now.Date.AddHours(23).AddMinutes(59)
        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
    End Sub

    Private Sub buttPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttPrint.Click
        Application.DoEvents()
        Me.Refresh()
        Application.DoEvents()
        If pbFaxes.Image Is Nothing Then Exit Sub
        ' A clone, so printing uses a copy that does not depend on what the picture box shows
        ' later.
        Print_Image = CType(pbFaxes.Image.Clone, Image) 'take snap shot of form to print, strips out dialogs
        PrintDialog1 = New PrintDialog
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws at the top-left corner at native size; HasMorePages is left false, so one page
        ' prints.
        e.Graphics.DrawImage(Print_Image, 0, 0)
    End Sub

    Private Sub buttCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttCopy.Click
        If pbFaxes.Image Is Nothing Then Exit Sub
        Clipboard.SetImage(pbFaxes.Image)
        MessageBox.Show("The picture is now on your clipboard, you can paste it down to anything.  (ie outlook, paint, word, etc..)", "Copy Picture", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub buttExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttExport.Click
        'key in a file
        Dim FileBrowser As SaveFileDialog = New SaveFileDialog
        FileBrowser.AddExtension = True
        FileBrowser.DefaultExt = "jpg"
        FileBrowser.Filter = "JPEG Images (*.jpg)|*.jpg||"
        ' Cancel leaves without saving.
        If FileBrowser.ShowDialog = DialogResult.Cancel Then Exit Sub
        If pbFaxes.Image Is Nothing Then Exit Sub
        pbFaxes.Image.Save(FileBrowser.FileName, ImageFormat.Jpeg)
        If MessageBox.Show("Picture Saved, Open containing folder?", "Save Picture", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The /n switch opens a new Explorer window on the folder of the saved file.
        Process.Start("explorer.exe", "/n," & IO.Path.GetDirectoryName(FileBrowser.FileName))
    End Sub

    Private Sub buttStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttStop.Click
        ' The worker stops after finishing its current window, and Pull_Faxes__Finished then adds
        ' the remaining rows.
        oStop = True
        buttStop.Visible = False
    End Sub
End Class
