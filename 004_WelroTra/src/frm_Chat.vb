Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Chat
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Gen

Public Class frm_Chat
    Private Message_List As New List(Of Msg__Detail)
    Public Room_ID As Long

    Private Const FILE_TAG = "frm Chat"
    ''' <summary>
    ''' Used as the page ID on outgoing requests, and responses are accepted only when their Page_ID
    ''' equals it, so each window sees only replies to its own requests.
    ''' </summary>
    Private My_ID As Long = Get_Special_ID()
    Private Target_User As Participant__Detail = Nothing
    Private Call_ID_Old As Long = 0
    Private Call_UID As Guid
    Private Loc_ID As Long
    Private Sub frm_Chat_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.pulsar40_2
        AddHandler Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub frm_Chat_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unsubscribed first so that no later response tries to Invoke onto a form that is being
        ' disposed.
        RemoveHandler Req.Response, AddressOf Connection__Response

        Dim t As New Msg__Detail
        t.Msg_Body = ""
        t.Created_By = My_Settings.MeMe.Emp_ID
        t.Created_By__Name = My_Settings.MeMe.Get_Name__First
        t.Call1_UID = Call_UID
        t.Created_On = Now.ToUniversalTime
        t.Room_ID = Room_ID

        remove_Room(Room_ID)
        Scan_For_WWW(t.Msg_Body)
        Send_Data__Phaseout(20040, Loc_ID, WCF_Engine.Sections.Active_Jobs, My_ID,
                  {t.Compile},
                          Nothing,
                          {Call_UID})
    End Sub

    Private Sub Connection__Response(r As Request_Details)
        If r.Section = Sections.Active_Jobs Then
            If r.Page_ID = My_ID Then
                ' Invoke runs the action on the thread that owns the form, whichever thread raises
                ' Response, because the action updates the browser control.
                Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), {r})
            End If
        End If
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        Select Case r.header
            Case 20021
                ' A zero result is treated as a failed send, so nothing is added and the user's
                ' text is already gone from the box.
                If r.Result_to_Long = 0 Then
                    Dim e As New Exception("Failed to send message")
                    Loggingx.Logger.Record(e, "Response", FILE_TAG, True)
                    Exit Sub
                End If
                Dim m As New Msg__Detail
                m.DeCompile(r.s1.ToString)
                ' The returned number becomes the message's AutoNum, so a sent message shows up
                ' only here, once the server has acknowledged it.
                m.AutoNum = r.Result_to_Long
                Message_List.Add(m)
                Refresh_Messages()
        End Select
    End Sub
    Private Function Post__Header() As String
        Return "" _
        & "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0 Transitional//EN"">" _
        & "<html>" _
        & "	<head>" _
        & "		<title></title>" _
        & "	    <style type=""text/css"">" _
        & "            .style1" _
        & "            {" _
        & "                width: 72px;" _
        & "            }" _
        & "            .style2" _
        & "            {" _
        & "                width: 95px;" _
        & "            }" _
        & "        </style>" _
        & "	</head>" _
        & "	<body bgcolor=""LightSkyBlue"">" _
        & "	" _
        & "	 " _
        & "	</body>" _
        & "</html>" _
        & "<table style=""width: 100%;"">" _
        & "    <tr>" _
        & "        <td style=""border-style: outset"" class=""style1"" >" _
        & "            Time</td>" _
        & "        <td style=""border-style: outset"" class=""style2"">" _
        & "            From</td>" _
        & "            <td  style=""border-style: outset"" >" _
        & "            Message" _
        & "        </td>" _
        & "    </tr>"
    End Function
    Private Function Post__Entry(ByRef o As Msg__Detail) As String
        ' Messages from an earlier local day show Day_Pretty of the day of the month instead of a
        ' time. A message sent at 09:15 today shows the short time for 09:15, while one from the
        ' 3rd of an earlier month gets Day_Pretty(3). IIf evaluates both branches before choosing.
        Return "" _
        & "    <tr>" _
        & "        <td class=""style1"" style=""border-style: none none groove none;font-size: x-small"">" & IIf(o.Created_On.ToLocalTime.Date <> Now.Date, Day_Pretty(o.Created_On.ToLocalTime.Day), o.Created_On.ToLocalTime.ToShortTimeString) & "</td>" _
        & "        <td class=""style2"" style=""border-style: none none groove none;font-size: x-small"">" & System.Net.WebUtility.HtmlEncode(o.Created_By__Name) & "</td>" _
        & "  <td style=""border-style: none none groove none"">" & o.Msg_Body & "        </td>" _
        & "    </tr>"
    End Function
    Friend Sub New_Message(m As Msg__Detail)
        Message_List.Add(m)
        Refresh_Messages()
    End Sub
    Friend Sub Decompile(result As String, _room_id As Long)
        ' Messages are added for as long as result is neither null nor empty. For null or empty
        ' input no message is added, but the room is still set, registered and rendered.
        Do Until String.IsNullOrEmpty(result)
            Dim m As New Msg__Detail
            m.DeCompile(result)
            Message_List.Add(m)
        Loop
        Room_ID = _room_id
        add_Room(Room_ID)
        Refresh_Messages()
    End Sub
    Friend Sub Decompile__Start(
                                result As String,
                                px As Chat.Participant__Detail,
                                _Call_ID_Old As Long,
                                _Call_UID As Guid,
                                sTitle As String,
                                LocID As Long
                                )
        Loc_ID = LocID
        Call_ID_Old = _Call_ID_Old
        Call_UID = _Call_UID
        Target_User = px
        ' Target_User.Per_Detail is read here, so px must not be Nothing.
        Me.Text = "Chat - " & Target_User.Per_Detail.Get_Name
        If Not String.IsNullOrEmpty(sTitle) Then
            Me.Text = Me.Text & ": " & sTitle
        End If
        Dim m As New Msg__Detail

        m.DeCompile(result)
        Message_List.Add(m)
        Room_ID = m.Room_ID
        add_Room(Room_ID)
        Refresh_Messages()
    End Sub

    Private Sub Refresh_Chat()

    End Sub

    Private Function Post__Footer() As String
        Return "" _
        & "</table>"
    End Function
    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
    End Sub
    Private Sub txtMessage_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMessage.KeyDown
        ' Only Enter sends. The text is trimmed, and e.Handled stops the key from being processed
        ' further by the text box.
        If e.KeyCode = Keys.Enter Then
            'send message
            Dim m As New Msg__Detail
            m.Msg_Body = txtMessage.Text.Trim
            m.Created_By = My_Settings.MeMe.Emp_ID
            m.Created_By__Name = My_Settings.MeMe.Get_Name__First
            m.Created_By__Per_ID = My_Settings.MeMe.ID
            m.Call1_UID = Call_UID
            m.Created_On = Now.ToUniversalTime
            m.Room_ID = Room_ID
            Scan_For_WWW(m.Msg_Body)
            Send_Data__Phaseout(20021, Loc_ID, WCF_Engine.Sections.Active_Jobs, My_ID,
                                   {m.Compile, My_Settings.MeMe.ID, If(IsNothing(Target_User), "", Target_User.Per_Detail.ID)},
                                   {Call_ID_Old},
                                   {Call_UID})
            txtMessage.Text = ""
            e.Handled = True
        End If
    End Sub
    Private Sub Refresh_Messages()
        Dim html As String = Post__Header()
        ' Walks the list backwards so the newest-added message is the top row. For example, a list
        ' A, B, C renders as rows C, B, A.
        For i As Integer = Message_List.Count - 1 To 0 Step -1
            html = html & Post__Entry(Message_List(i))
        Next
        html = html & Post__Footer()
        Try
            Me.WebBrowser1.DocumentText = html
        Catch ex As Exception
            'the browser has not been initialized yet
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
    End Sub
End Class
