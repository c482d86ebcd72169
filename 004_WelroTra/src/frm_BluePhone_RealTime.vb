' Lists recent incoming calls for this phone station from the Phone_Realtime table and lets the
' user set a status on them. Refresh_List fills lvBP with rows from the last eight hours for the
' station number in settings, leaving out rows handled by the current user. A double-click or a
' context-menu choice writes the status back through Update_This and edits the row's status column
' in place, without a refresh. A double-click and the New Call button also open a call screen on
' its own thread, which reads sCall_Type as it was set just before the thread starts.
Imports System.Data.SqlClient

Public Class frm_BluePhone_RealTime
    Dim Auto_Load__Fail As Boolean = False
    Public AutoNum_Arry As New ArrayList
    Public sCallerID As String = ""
    ''' <summary>
    ''' Written on the UI thread before a call-screen thread starts, and read by Load__Call_Screen
    ''' on that thread.
    ''' </summary>
    Public sCall_Type As String = ""

    Private Sub buttRefresh_Click(sender As System.Object, e As System.EventArgs) Handles buttRefresh.Click
        Refresh_List()
    End Sub

    Private Sub Refresh_List()
        lvBP.Items.Clear()

        ' NOLOCK reads without taking shared locks. The explicit IS NULL test is needed because a
        ' NULL Handled_By never satisfies <> in SQL.
        Dim tSQL As String = "SELECT AutoNum,Caller_Name,Caller_ID,Caller_City,UT_Stamp,Target_Line,Status FROM Phone_Realtime WITH (NOLOCK) " & _
                            " WHERE (UT_Stamp > DATEADD(Hour,-8,GETUTCDATE())) AND (Target_Station = @Station) AND " & _
                            "(Handled_By <> @HandledBy OR Handled_By IS NULL) ORDER BY UT_Stamp DESC"
        Dim tItem As ListViewItem
        Dim tConnect As SqlConnection = Nothing
        Try
            tConnect = New SqlConnection("Data Source=192.168.16.23,1433;Network Library=DBMSSOCN;Initial Catalog=phonesystem;User ID=officeclient;Password=<password>;")
            tConnect.Open()
            Dim tComm = New SqlCommand(tSQL, tConnect)
            tComm.Parameters.AddWithValue("@Station", CStr(My.Settings.BluePhone_ID))
            tComm.Parameters.AddWithValue("@HandledBy", My_Settings.MeMe.ID & "")
            Dim tReader As SqlDataReader = tComm.ExecuteReader()
            ' A failure partway through reading keeps the rows already added, and the reader and
            ' connection are still closed below.
            Try
                While (tReader.Read())
                    tItem = New ListViewItem
                    tItem.Text = tReader.Item("AutoNum") & ""
                    tItem.SubItems.Add(tReader.Item("Target_Line") & "")
                    ' UT_Stamp is stored in UTC. For example, 15:00 UTC is shown as 10:00 on a
                    ' machine set to UTC-5.
                    tItem.SubItems.Add(CDate(tReader.Item("UT_Stamp")).ToLocalTime)
                    tItem.SubItems.Add(tReader.Item("Caller_Name") & "")
                    tItem.SubItems.Add(tReader.Item("Caller_ID") & "")
                    tItem.SubItems.Add(tReader.Item("Caller_City") & "")
                    tItem.SubItems.Add(tReader.Item("Status") & "")
                    ' Any non-empty status, whatever its text, tints the row.
                    If (tReader.Item("Status") & "") <> "" Then
                        tItem.BackColor = Color.LightBlue
                    End If
                    lvBP.Items.Add(tItem)
                End While

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Refresh")
            End Try

            tReader.Close()
            tConnect.Close()
            ' Clearing the reference stops Finally from closing the connection a second time.
            ' Finally closes it only when an exception skipped these lines.
            tConnect = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refresh2")
        Finally
            If tConnect IsNot Nothing Then tConnect.Close()
        End Try

        tSQL = "" : tSQL = Nothing
    End Sub
    Private Sub frm_BluePhone_RealTime_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmBluePhone = Nothing
    End Sub

    Private Sub frm_BluePhone_RealTime_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Zero means no station has been set. Val returns 0 for cancelled or non-numeric input, so
        ' in that case 0 is saved and the prompt comes back on the next load.
        If My.Settings.BluePhone_ID = 0 Then
            Auto_Load__Fail = True

            Dim iExtension As Integer = CInt(Val(InputBox("Enter your phone's extension number", "Extension").Trim))

            My.Settings.BluePhone_ID = iExtension
            My.Settings.Save()
        End If

        Refresh_List()
    End Sub
    Private Sub lvBP_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvBP.MouseDoubleClick
        If lvBP.SelectedItems.Count = 0 Then Exit Sub

        lvBP.SelectedItems(0).BackColor = Color.SteelBlue
        ' Index 6 is the Status column, the sixth subitem after the AutoNum text.
        lvBP.SelectedItems(0).SubItems(6).Text = "Handled"

        sCall_Type = "T" & lvBP.SelectedItems(0).SubItems(1).Text
        buttRefresh.Focus() : Me.WindowState = FormWindowState.Minimized

        ' The call screen needs an STA thread for WinForms. Running its modal dialog off the UI
        ' thread keeps this list usable while it is open.
        Dim tThread = New Threading.Thread(AddressOf Load__Call_Screen)
        tThread.SetApartmentState(Threading.ApartmentState.STA)
        tThread.Start()

        ' The row's AutoNum text is parsed with Val, so non-numeric text gives 0.
        Update_This(CLng(Val(lvBP.SelectedItems(0).Text)), "Handled")
    End Sub

#Region " Call Pop "
    Private Sub Pop_Call()
    End Sub
#End Region

#Region " Menu Control "
    Private menu__SelectedID As Long = 0
    Private Sub lvBP_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvBP.MouseUp
        If lvBP.SelectedItems.Count = 0 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The ID is captured at right-click time, and every menu handler below writes to this
            ' ID.
            menu__SelectedID = Val(lvBP.SelectedItems(0).Text)
            Dim tMenu As New ContextMenu

            tMenu.MenuItems.Add("ETA Request", AddressOf menu__ETAReq)
            tMenu.MenuItems.Add("Soliciting Call", AddressOf menu__Soliciting)
            tMenu.MenuItems.Add("Cancellation Request", AddressOf menu__CancellationRequest)
            tMenu.MenuItems.Add("Other -Input", AddressOf menu__Other)
            tMenu.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__ETAReq()
        Update_This(menu__SelectedID, "ETA Req")
        lvBP.SelectedItems(0).SubItems(6).Text = "ETA Req"
    End Sub
    Private Sub menu__Soliciting()
        Update_This(menu__SelectedID, "Solicitation")
        lvBP.SelectedItems(0).SubItems(6).Text = "Solicitation"
    End Sub
    Private Sub menu__CancellationRequest()
        Update_This(menu__SelectedID, "Cancel Req")
        lvBP.SelectedItems(0).SubItems(6).Text = "Cancel Req"
    End Sub
    Private Sub menu__Other()
        Dim tStr As String = InputBox("Enter other", "Other", "Other").Trim
        Clean_This(tStr)
        ' An empty result exits without any database write or list change.
        If tStr = "" Then Exit Sub

        Update_This(menu__SelectedID, tStr)
        lvBP.SelectedItems(0).SubItems(6).Text = tStr
    End Sub

    Private Sub lvBP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvBP.SelectedIndexChanged

    End Sub
#End Region

    ''' <summary>
    ''' ShowDialog blocks this worker thread until the screen closes. The form is then disposed and
    ''' the thread ends.
    ''' </summary>
    Private Sub Load__Call_Screen()
        Dim tfrm As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Phone, Nothing, sCallerID, "", 157, "", "", sCall_Type, "", "", False, "", False, 0)
        tfrm.BringToFront()
        tfrm.ShowDialog()
        tfrm.Dispose()

    End Sub


    ''' <summary>
    ''' Sets Status and Handled_By on the single row whose AutoNum matches. Any exception from
    ''' connecting or executing is caught and dropped, so the caller gets no signal that the write
    ''' failed.
    ''' </summary>
    Private Sub Update_This(ByVal lID As Long, Optional ByVal sStatus As String = "Handled")
        Dim tSQL As String = "Update Phone_Realtime "
        tSQL &= "SET Status=@Status,"
        tSQL &= "Handled_By=@HandledBy"
        tSQL &= " Where AutoNum = @ID"

        Try
            Dim tConnect = New SqlConnection("Data Source=192.168.16.23,1433;Network Library=DBMSSOCN;Initial Catalog=phonesystem;User ID=officeclient;Password=<password>;")
            tConnect.Open()
            Dim tComm = New SqlCommand(tSQL, tConnect)
            tComm.Parameters.AddWithValue("@Status", sStatus & "")
            tComm.Parameters.AddWithValue("@HandledBy", CStr(My_Settings.ID) & "")
            tComm.Parameters.AddWithValue("@ID", lID)

            Try
                tComm.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            tConnect.Close()
            tComm = Nothing
            tConnect = Nothing
        Catch ex As Exception

        End Try

        tSQL = "" : tSQL = Nothing
    End Sub

    Private Sub buttNewCall_Click(sender As System.Object, e As System.EventArgs) Handles buttNewCall.Click
        ' Opens a call screen with the fixed type "NO SHOW" and does not update any row.
        sCall_Type = "NO SHOW"
        Dim tThread = New Threading.Thread(AddressOf Load__Call_Screen)
        tThread.SetApartmentState(Threading.ApartmentState.STA)
        tThread.Start()
    End Sub
End Class
