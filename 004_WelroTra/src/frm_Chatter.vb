Imports System.Web
Imports Janus.Windows.GridEX

Public Class frm_Chatter
    ''' <summary>
    ''' Every service call goes through this client, and Reconnect replaces it after any failed poll
    ''' or post.
    ''' </summary>
    Dim Connection As com.chatter.Service1Client
    ''' <summary>
    ''' This key is passed as the first argument to the collect and post calls. Leave_Chat does not
    ''' take it.
    ''' </summary>
    Const skey As String = "YOUR_CHAT_SERVICE_KEY"
    ''' <summary>
    ''' Holds the highest Auto_ID received so far, and it is sent on each poll. It starts at 0, so
    ''' the first poll passes 0.
    ''' </summary>
    Dim Msg_ID As Long = 0
    ''' <summary>
    ''' Holds the timestamp from the most recent user-list block. It is sent back in SDT form on
    ''' every poll.
    ''' </summary>
    Dim User_DT As Date = Now
    ''' <summary>
    ''' Holds the earliest time the timer may poll again. Check_Messages moves it 10 seconds ahead
    ''' each time it runs.
    ''' </summary>
    Dim Next_Check As Date = Now
    ''' <summary>
    ''' Holds messages from both channels, kept sorted newest first. Refresh_Messages filters them
    ''' by the selected channel's ID.
    ''' </summary>
    Dim Messages As New List(Of strucMessage)
    ''' <summary>
    ''' Slot 0 is the global channel, 5000. Slot 1 is the dispatch center's ID, or 0 when there is
    ''' none. Channel_Users is indexed the same way.
    ''' </summary>
    Dim Channels() As Long
    Dim Channel_Users() As List(Of String)
    ''' <summary>
    ''' Holds an index into Channels (0 or 1), not a channel ID.
    ''' </summary>
    Dim Selected_Channel As Integer = 0
    ''' <summary>
    ''' Starts at 5, so the first poll increments it to 6 and asks for user lists straight away.
    ''' </summary>
    Dim user_check As Integer = 5
    Private Saved_Window_State As FormWindowState
    Dim tmrCheck As New Timer
    Dim Min As Boolean = False
    Dim My_Handle As String

    Private Structure strucMessage
        Dim GMT_Stamp As DateTime
        Dim The_Post As String
        Dim Posted_By As String
        Dim Auto_ID As Long
        Dim Channel As Long
    End Structure
    ''' <summary>
    ''' Stops the timer before disposal so no tick can poll a form that is being torn down.
    ''' </summary>
    Private Sub frm_Chatter_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tmrCheck.Stop()
        tmrCheck.Dispose()

        MyBase.Dispose()
    End Sub
    Private Sub Chatter_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The handle is cut at "(" and trimmed. The center name is appended later in the same "
        ' (name)" form, so any existing suffix is dropped rather than doubled.
        My_Handle = My_Settings.MeMe.Call_Sign
        If My_Handle.Contains("(") Then
            My_Handle = Cut(My_Handle, "(")
        End If
        My_Handle = My_Handle.Trim

        ' Closing here, before Setup, means the timer and the connection are never started.
        If String.IsNullOrEmpty(My_Handle) Then
            MessageBox.Show("You can not log into chat until you setup a handle.", "Chat")
            Me.Close()
            MyBase.Dispose()
            Exit Sub
        End If

        ReDim Channels(1)
        Channels(0) = 5000
        Channels(1) = 0

        ReDim Channel_Users(1)
        Channel_Users(0) = New List(Of String)
        Channel_Users(1) = New List(Of String)

        ' Only an exact name match sets Channels(1). If nothing matches, it stays 0 and the
        ' channel checkboxes are hidden, but the handle still gets the center suffix.
        If My_Settings.MeMe.Dispatch_Center = "" Then
        Else
            For Each D As IDSS.Dispatch_Centers.Dispatch_Center__Detail In IDSS.Dispatch_Centers.Main_List
                If D.Center_Name = My_Settings.MeMe.Dispatch_Center Then
                    Channels(1) = sLong(D.Center_ID)
                    Exit For
                End If
            Next
            My_Handle &= " (" & My_Settings.MeMe.Dispatch_Center & ")"
        End If
        If Channels(1) = 0 Then
            cbGlobal.Visible = False
            cbCenter.Visible = False
        Else
            cbGlobal.Visible = True
            cbCenter.Visible = True
            cbCenter.Text = My_Settings.MeMe.Dispatch_Center
        End If
        Setup()

    End Sub

    Private Sub WebBrowser1_GotFocus(sender As Object, e As EventArgs) Handles WebBrowser1.GotFocus
        txtMessage.Focus()
    End Sub
    ''' <summary>
    ''' Reconnect must run before Check_Messages because Connection is Nothing until then. The first
    ''' poll happens at once rather than waiting for the timer.
    ''' </summary>
    Public Sub Setup()
        gxUsers.RootTable = New GridEXTable
        Dim C As New GridEXColumn("User")
        gxUsers.RootTable.Columns.Add(C)

        Reconnect()
        Check_Messages()
        AddHandler tmrCheck.Tick, AddressOf tmrCheck_Tick
        ' The timer ticks roughly every second, but tmrCheck_Tick only polls once Next_Check has
        ' passed. That makes the real polling interval about 10 seconds.
        tmrCheck.Interval = 950
        tmrCheck.Start()
    End Sub

    Private Sub txtMessage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMessage.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Send_Message()
        End If
    End Sub

    Private Sub tmrCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Now > Next_Check Then Check_Messages()
    End Sub

    Private Sub Check_Messages()
        Try

            ' Next_Check is set before any early exit or exception, so failed polls are also
            ' spaced 10 seconds apart.
            Next_Check = Now.AddSeconds(10)
            user_check += 1

            If My_Handle = "" Then Exit Sub


            Dim Txt() As Byte
            ' Every sixth poll uses the call that includes user lists, and the others skip them.
            ' At 10-second spacing, the user lists refresh about once a minute.
            If user_check = 6 Then
                Txt = Connection.Collect_Messages__Channels(skey, Msg_ID, IDSS.Date_TS.get_SDT(User_DT), My_Handle, Channels(0), Channels(1))
                user_check = 0
            Else
                Txt = Connection.Collect_Messages__Channels__No_Users(skey, Msg_ID, IDSS.Date_TS.get_SDT(User_DT), My_Handle, Channels(0), Channels(1))
            End If

            ' An empty or missing response leaves Messages and the display untouched.
            If IsNothing(Txt) Then Exit Sub
            Dim X As String = System.Text.Encoding.UTF8.GetString(Txt)
            If X = "" Then Exit Sub

            Dim C1, C As String
            Dim I As Integer
            Dim ChannelID As Long
            ' The response is a series of channel sections, each split off with Cut on a fixed
            ' marker. The text before the next marker is the channel ID. An optional user block
            ' follows, and the remainder holds the messages.
            Do
                C = Cut(X, "rC<cQ")
                ChannelID = sLong(Cut(C, "X0eZ"))


                If C.Contains(">PD)!") Then
                    C1 = Cut(C, ">PD)!")

                    ' The user block starts with a timestamp, stored for the next poll, followed
                    ' by comma-separated user names.
                    User_DT = IDSS.Date_TS.set_SDT(Cut(C1, "*"))

                    ' Finds the slot whose channel ID matches this section, so the user list lands
                    ' in the parallel Channel_Users entry.
                    For I = 0 To Channels.Length

                        If Channels(I) = ChannelID Then Exit For
                    Next I
                    Channel_Users(I).Clear()
                    Do Until C1 = ""
                        Dim sUser As String = Cut(C1, ",")
                        Channel_Users(I).Add(sUser)
                    Loop
                    ' The grid is redrawn only if the updated channel is the one on screen.
                    If I = Selected_Channel Then Refresh_Users()
                End If

                If C <> "" Then
                    Do
                        Dim C2 As String = Cut(C, "b{E0\")
                        Dim M As New strucMessage

                        ' Message fields arrive in this order: UTC stamp (converted to local
                        ' here), poster, post HTML, then ID.
                        M.GMT_Stamp = IDSS.Date_TS.set_SDT(Cut(C2, "n&M^")).ToLocalTime
                        M.Posted_By = Cut(C2, "n&M^")
                        M.The_Post = Cut(C2, "n&M^")
                        ' Auto_ID is assigned from a string through VB's implicit conversion. A
                        ' non-numeric value throws, which the Catch handles with a reconnect.
                        M.Auto_ID = Cut(C2, "n&M^")
                        M.Channel = ChannelID

                        Messages.Add(M)

                        ' Tracking the maximum ID lets the next poll pass the newest ID already
                        ' held.
                        If M.Auto_ID > Msg_ID Then Msg_ID = M.Auto_ID
                    Loop Until C = ""
                End If
            Loop Until String.IsNullOrEmpty(X)

            ' The comparison is reversed (p2 against p1), which sorts newest first.
            Messages.Sort(Function(p1, p2) p2.GMT_Stamp.CompareTo(p1.GMT_Stamp))

            Refresh_Messages()
        Catch ex As Exception
            ' Any exception, whether from the network or from parsing, replaces the client. The
            ' next attempt waits for Next_Check.
            Reconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the one-column grid from the cached user list of the selected channel.
    ''' </summary>
    Private Sub Refresh_Users()
        gxUsers.ClearItems()
        For Each u As String In Channel_Users(Selected_Channel)
            Dim R As GridEXRow = gxUsers.AddItem()
            R.BeginEdit()
            R.Cells("User").Value = u
            R.EndEdit()
        Next
    End Sub
    ''' <summary>
    ''' Regenerates the whole page on every call. Exceptions are swallowed so the previous page
    ''' stays visible.
    ''' </summary>
    Private Sub Refresh_Messages()
        Try
            Dim T As String = Post__Header()

            For Each m As strucMessage In Messages
                If m.Channel = Channels(Selected_Channel) Then
                    T &= Post__Entry(m)
                End If
            Next
            T &= Post__Footer()

            WebBrowser1.DocumentText = T
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The new client is assigned before the old one is aborted, so Connection is never Nothing
    ''' once Setup has run. Errors from Abort are ignored.
    ''' </summary>
    Private Sub Reconnect()
        Try
            Dim Old_Connection As com.chatter.Service1Client = Connection
            Connection = New com.chatter.Service1Client
            If Old_Connection IsNot Nothing Then Old_Connection.Abort()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The style1 and style2 widths (72px and 95px) size the time and sender columns used by
    ''' Post__Entry.
    ''' </summary>
    Private Function Post__Header() As String
        Return "" & _
            "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0 Transitional//EN"">" & _
            "<html>" & _
            "	<head>" & _
            "		<title></title>" & _
            "	    <style type=""text/css"">" & _
            "            .style1" & _
            "            {" & _
            "                width: 72px;" & _
            "            }" & _
            "            .style2" & _
            "            {" & _
            "                width: 95px;" & _
            "            }" & _
            "        </style>" & _
            "	</head>" & _
            "	<body bgcolor=""Gainsboro"">" & _
            "	" & _
            "	 " & _
            "	</body>" & _
            "</html>" & _
            "<table style=""width: 100%;"">" & _
            "    <tr>" & _
            "        <td style=""border-style: outset"" class=""style1"" >" & _
            "            Time</td>" & _
            "        <td style=""border-style: outset"" class=""style2"">" & _
            "            From</td>" & _
            "            <td  style=""border-style: outset"" >" & _
            "            Message" & _
            "        </td>" & _
            "    </tr>"
    End Function


    ''' <summary>
    ''' Messages from an earlier day show Day_Pretty of the day number, and today's messages show
    ''' the short time. The poster is HTML-encoded here, but the post is inserted as-is because the
    ''' sender already encoded it and added links.
    ''' </summary>
    Private Function Post__Entry(ByRef o As strucMessage) As String
        Return "" & _
            "    <tr>" & _
            "        <td class=""style1"" style=""border-style: none none groove none;font-size: x-small"">" & _
            IIf(o.GMT_Stamp.ToLocalTime.Date <> Now.Date, Gen.Gen.Day_Pretty(o.GMT_Stamp.ToLocalTime.Day), o.GMT_Stamp.ToLocalTime.ToShortTimeString) & "</td>" & _
            "        <td class=""style2"" style=""border-style: none none groove none;font-size: x-small"">" & HttpUtility.HtmlEncode(o.Posted_By) & "</td>" & _
            "  <td style=""border-style: none none groove none"">" & o.The_Post & _
            "        </td>" & _
            "    </tr>"
    End Function

    Private Function Post__Footer() As String
        Return "" & _
            "</table>"
    End Function
    ''' <summary>
    ''' Input is disabled and the progress indicator shown until Send_message__Finished runs back on
    ''' the UI thread.
    ''' </summary>
    Private Sub Send_Message()
        If txtMessage.Text.Trim = "" Then
            MessageBox.Show("Chat interface requires you to have a handle setup.", "Pulsar")
            Exit Sub
        End If
        If My_Handle = "" Then
            MessageBox.Show("Chat interface requires you to have a handle setup.", "Pulsar")
            Exit Sub
        End If

        txtMessage.Enabled = False
        pbSending.Visible = True
        Dim t As New System.Threading.Thread(AddressOf Send_Message__Thread)
        t.Start(txtMessage.Text.Trim)
    End Sub
    Private Sub Scan_For_WWW(ByRef sMsg As String)

        Dim Words() As String = sMsg.Split(" ")
        For i As Integer = 0 To Words.Length - 1
            Dim W As String = Words(i)
            If W.Trim = "" Then Continue For

            If W.Length > 7 AndAlso W.ToUpper.Substring(0, 7) = "HTTP://" Then
                Words(i) = (W.Replace(W.Trim, "<a href=""" & W.Trim & """ target=""_blank""> " & W.Trim & "</a>"))
            ElseIf W.Length > 4 AndAlso W.ToUpper.Substring(0, 4) = "WWW." Then
                Words(i) = (W.Replace(W.Trim, "<a href=""http://" & W.Trim & """ target=""_blank""> " & W.Trim & "</a>"))
            End If
        Next
        sMsg = String.Join(" ", Words)
    End Sub

    Private Sub Send_Message__Thread(ByVal sMsg As String)
        Try
            ' Encoding runs before link scanning, so the generated anchor tags are not themselves
            ' escaped.
            sMsg = HttpUtility.HtmlEncode(sMsg.Trim)
            Scan_For_WWW(sMsg)

            If sMsg.Contains(vbNewLine) Then
                ' Line breaks become br tags because the post is rendered as HTML.
                sMsg = sMsg.Replace(vbNewLine, "<br />")
            End If

            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(sMsg)
            Connection.Post_Msg__v2(skey, bytes, My_Handle, Channels(Selected_Channel))
        Catch ex As Exception
            ' This runs on a worker thread, so the error display goes through Invoke. It then
            ' replaces the client.
            Me.Invoke(New MethodInvoker(Sub() Show_Error(ex)))
            Reconnect()
        End Try
        ' Runs whether or not the post succeeded, so the input box is always re-enabled.
        Me.Invoke(New MethodInvoker(AddressOf Send_message__Finished))
    End Sub
    ''' <summary>
    ''' Adds a local-only message to the current channel. It is never sent, and it disappears if the
    ''' list is rebuilt.
    ''' </summary>
    Private Sub Show_Error(ByVal ex As Exception)
        Dim M As New strucMessage

        M.GMT_Stamp = Now.ToUniversalTime
        M.Posted_By = "Connect"
        M.The_Post = "Error, " & ex.Message
        M.Channel = Channels(Selected_Channel)

        Messages.Add(M)
        Messages.Sort(Function(p1, p2) p2.GMT_Stamp.CompareTo(p1.GMT_Stamp))

        Refresh_Messages()
    End Sub
    ''' <summary>
    ''' Clears the input and polls immediately, so the user's own post shows up without waiting for
    ''' the timer.
    ''' </summary>
    Private Sub Send_message__Finished()
        pbSending.Visible = False
        txtMessage.Text = ""
        txtMessage.Enabled = True
        txtMessage.Focus()
        Check_Messages()
    End Sub
    ''' <summary>
    ''' Tells the service the handle is leaving, then disposes the form. Any failure is ignored.
    ''' </summary>
    Public Sub Shutdown()
        Try
            Connection.Leave_Chat(My_Handle)
            MyBase.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMessage_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMessage.TextChanged

    End Sub
    Private Sub cbGlobal_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbGlobal.CheckedChanged

    End Sub
    Private Sub cbCenter_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbCenter.CheckedChanged

    End Sub


    ''' <summary>
    ''' Switching channels re-renders from cached data without polling. The two checkboxes act like
    ''' radio buttons.
    ''' </summary>
    Private Sub cbCenter_Click(sender As System.Object, e As System.EventArgs) Handles cbCenter.Click
        cbCenter.Checked = True
        cbGlobal.Checked = False
        Selected_Channel = 1
        Refresh_Messages()
        Refresh_Users()
    End Sub
    Private Sub cbGlobal_Click(sender As Object, e As EventArgs) Handles cbGlobal.Click
        cbCenter.Checked = False
        cbGlobal.Checked = True
        Selected_Channel = 0
        Refresh_Messages()
        Refresh_Users()
    End Sub
End Class
