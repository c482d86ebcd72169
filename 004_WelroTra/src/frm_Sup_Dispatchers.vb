''' <summary>
''' Lets a user pick a staff member, optionally filtered by job title, and a date range, then asks
''' the server through TCP_Con for that person's connection activity. Sending the request disables
''' the fetch button. The reply comes back through the public Show_Data, which parses it into the
''' Activity array, sorts it by time and re-enables the button. It then calls Refresh_Output, which
''' walks the records in order, folds quick disconnect/connect pairs into one row and keeps a
''' running total of connected time. Activity leaves index 0 empty, and its loops start at 1.
''' </summary>
Public Class frm_Sup_Dispatchers
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub frm_Sup_Dispatchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.icon_dispatcher
        Refresh_List()

        ' The default range covers the whole of today, from midnight to 23:59.
        dtpStart.Value = Now.Date
        dtpEnd.Value = Now.Date.AddHours(23).AddMinutes(59)
        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

    End Sub
#End Region

    ''' <summary>
    ''' bShowOnly is a job-title code, and at its default of zero everyone is listed. Index 0 of
    ''' Personnel_OLD_LIST is never read, and entries with an empty Login_Name are skipped. Each
    ''' item is the ID, a semicolon and the name, and the fetch button later splits these apart.
    ''' With Sorted on, items order as text, so ID 10 comes before ID 9.
    ''' </summary>
    Private Sub Refresh_List(Optional ByVal bShowOnly As Byte = Nothing)
        Dim intCount As Integer

        cmbWho.Sorted = True
        cmbWho.Items.Clear()

        For intCount = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(intCount).Login_Name <> "" Then
                If Not (bShowOnly > 0 And Personnel_OLD_LIST(intCount).JobTitle <> bShowOnly) Then
                    cmbWho.Items.Add(Personnel_OLD_LIST(intCount).ID & " ;     " & Personnel_OLD_LIST(intCount).Per_Name)
                End If
            End If
        Next
    End Sub

    Private Sub buttGet_Dispatchers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttGet_Dispatchers.Click
        Dim MyLocalsID As String

        If cmbWho.Text <> "" Then
            ' The ID is the text before the first semicolon, trimmed. The request is 09025
            ' followed by the ID and both dates, each ending in '<'.
            MyLocalsID = cmbWho.Text.Remove(cmbWho.Text.IndexOf(";")).Trim
            TCP_Con.Send_Data("09025" & MyLocalsID & "<" & dtpStart.Value & "<" & dtpEnd.Value & "<")
            buttGet_Dispatchers.Enabled = False
        End If
    End Sub

    Private Structure strucActivity
        Dim DateTime As Date
        Dim Action As Byte
        Dim Remote_IP As String
    End Structure
    Private Activity() As strucActivity
    ''' <summary>
    ''' The reply is read as '&lt;'-separated fields taken in turn by CutIt: a record count, then a
    ''' date, action code and remote IP for each record. ReDim makes slots 0 to Total, and slot 0
    ''' stays unused. The sort starts at index 1 with a length equal to the upper bound, so with
    ''' Total = 3 it orders slots 1 to 3, and with zero records it sorts nothing.
    ''' </summary>
    Public Sub Show_Data(ByVal Data As String)
        Dim Total As Integer
        Dim intCount As Integer

        lvOutput.Items.Clear()

        Total = CutIt(Data, "<")
        ReDim Activity(Total)

        For intCount = 1 To Total
            Activity(intCount).DateTime = CutIt(Data, "<")
            Activity(intCount).Action = Val(CutIt(Data, "<"))
            Activity(intCount).Remote_IP = CutIt(Data, "<")
        Next

        ' Intiate the custom sort
        Dim intActivity_Sort As Activity_Sort = New Activity_Sort
        ' Sort array, pass object that implements IComparer interface
        Array.Sort(Activity, 1, Activity.GetUpperBound(0), intActivity_Sort)

        buttGet_Dispatchers.Enabled = True

        Refresh_Output()
    End Sub

    ''' <summary>
    ''' Timer holds connected seconds accumulated across records and is shown as a running total on
    ''' each row. blnConnected records whether a connect is still open.
    ''' </summary>
    Private Sub Refresh_Output()
        Dim intCount As Integer
        Dim blnConnected As Boolean
        Dim Temp As ListViewItem
        Dim Timer As Long
        Dim Timer_Start As Date

        Dim TimeSpan As Date

        For intCount = 1 To Activity.GetUpperBound(0)

            'If a disconnect and a connect are 1 min. or less apart, show a single reconnect in place of both entries.
            If Activity.GetUpperBound(0) >= intCount + 1 Then
                If Activity(intCount).Action = 0 And Activity(intCount + 1).Action = 1 Then
                    ' Both times are cut to the minute. So a disconnect at 10:15:50 with a connect
                    ' at 10:16:20 merges, and so does 10:15:05 with 10:16:55. A merged pair leaves
                    ' Timer and blnConnected unchanged.
                    If Minute_Of(Activity(intCount + 1).DateTime) = Minute_Of(Activity(intCount).DateTime) Or _
                            Minute_Of(Activity(intCount + 1).DateTime) = Minute_Of(Activity(intCount).DateTime.AddMinutes(1)) Then
                        Temp = New ListViewItem(Activity(intCount).DateTime)
                        Temp.SubItems.Add("M Reconnect")
                        Temp.SubItems.Add(Activity(intCount).Remote_IP)
                        Temp.SubItems.Add("")
                        lvOutput.Items.Add(Temp)
                        ' Raising the counter here, plus the increment from Next, skips the
                        ' connect record that was folded in.
                        intCount += 1
                        Continue For
                    End If
                End If
            End If

            'IF currently disconnected and received a connect ( Or a connect recieved when recieved another connect)
            If Not blnConnected And Activity(intCount).Action > 0 Then
                Timer_Start = Activity(intCount).DateTime
                blnConnected = True

            ElseIf blnConnected And Activity(intCount).Action = 0 Then
                blnConnected = False
                Timer += Get_Seconds(Activity(intCount).DateTime, Timer_Start)

            ElseIf blnConnected And Activity(intCount).Action = 2 Then
                Timer += Get_Seconds(Activity(intCount).DateTime, Timer_Start)
                Timer_Start = Activity(intCount).DateTime

            End If

            Temp = New ListViewItem(Activity(intCount).DateTime)
            Select Case Activity(intCount).Action
                Case 0 : Temp.SubItems.Add("Disconnected")
                Case 1 : Temp.SubItems.Add("Connected")
                Case 2 : Temp.SubItems.Add("Reconnected")
            End Select
            Temp.SubItems.Add(Activity(intCount).Remote_IP)
            If Timer = 0 Then
                Temp.SubItems.Add("") 'Hasnt deconnected yet.
            Else
                ' The seconds are added to a fixed midnight and read back as day, hour and minute,
                ' and since Day counts from 1 it is reduced by one. For example, 90061 seconds
                ' gives 2 January 01:01:01, shown as 1Days 1Hours 1Minutes, and leftover seconds
                ' are not shown.
                TimeSpan = "1/1/2000 00:00:00"
                If Timer < 0 Then
                    Timer = Timer * -1
                End If

                TimeSpan = TimeSpan.AddSeconds(Timer)
                If TimeSpan.Day > 1 Then
                    Temp.SubItems.Add(TimeSpan.Day - 1 & "Days " & TimeSpan.Hour & "Hours " & TimeSpan.Minute & "Minutes")
                ElseIf TimeSpan.Hour >= 1 Then
                    Temp.SubItems.Add(TimeSpan.Hour & "Hours " & TimeSpan.Minute & "Minutes")
                Else
                    Temp.SubItems.Add(TimeSpan.Minute & "Minutes")
                End If
            End If
            lvOutput.Items.Add(Temp)
        Next
    End Sub

    Private Function Minute_Of(ByVal Value As Date) As Date
        ' Subtracting the ticks past the last whole minute drops seconds and fractions, so
        ' 10:15:42.3 becomes 10:15:00.
        Return Value.AddTicks(-(Value.Ticks Mod TimeSpan.TicksPerMinute))
    End Function

    Private Sub cmbWho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWho.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each title maps to the job-title code that Refresh_List filters on. A blank title lists
    ''' everyone, and any other text leaves the list unchanged.
    ''' </summary>
    Private Sub cmbJobTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJobTitle.SelectedIndexChanged
        Select Case cmbJobTitle.Text.Trim()
            Case ""
                Refresh_List()

            Case "Dispatcher"
                Refresh_List(10)

            Case "Field Manager"
                Refresh_List(30)

            Case "Supervisor"
                Refresh_List(31)

            Case "Owner"
                Refresh_List(90)

        End Select
    End Sub

    ' Class that implements the IComparer interface
    ' for use when sorting an array of Objects.
    Public Class Activity_Sort
        Implements IComparer
        ''' <summary>
        ''' Orders records by ascending DateTime, unboxing each object as strucActivity. Equal times
        ''' return 0, and Array.Sort does not keep the incoming order of ties, so records with the
        ''' same timestamp may end up in either order.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements IComparer.Compare
            ' Sort based on the activity time
            If (CType(x, strucActivity).DateTime > CType(y, strucActivity).DateTime) Then
                Return 1
            ElseIf CType(x, strucActivity).DateTime = CType(y, strucActivity).DateTime Then
                Return 0
            Else
                Return -1
            End If

        End Function
    End Class

    Private Sub buttExport_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport_Excel.Click
        ' Passes the list view and two empty strings to cls_Excel.Export_This_Excel, so the export
        ' gets the rows as Refresh_Output last drew them.
        Dim Excel_X As New cls_Excel : cls_Excel.Export_This_Excel(lvOutput, "", "")
    End Sub

End Class
