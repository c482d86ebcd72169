
Namespace PRIRELOR
    Public Class Chat
        ''' <summary>
        ''' A chat participant, serialized as ID, type, location and display name separated by '*',
        ''' with a trailing '*' before the '$' end marker.
        ''' </summary>
        Public Class Participant__Detail
            Enum Participant_Types
                User = 1
                Center = 2
                Location = 3
                MA = 4
            End Enum

            Public ID As Int64
            Public Type_Of As Participant_Types
            Public Loc_ID As Int64
            Public Display_Name As String
            'Dynamic Fields
            Public Per_Detail As PRIRELOR.Personnel.Personnel__Detail

            Private Const key_mid As String = "*"
            Private Const key_end As String = "$"

            Public Function Compile() As String
                Return "" & ID & key_mid & Type_Of & key_mid & Loc_ID & key_mid & Display_Name & key_mid & key_end
            End Function

            ''' <summary>
            ''' Reads the block up to '$' and takes the fields in the same order Compile wrote them,
            ''' so the two must change together.
            ''' </summary>
            Public Sub DeCompile(ByRef sBlock As String)
                Dim s As String = Cut(sBlock, key_end)
                ID = Cut(s, key_mid)
                Type_Of = Cut(s, key_mid)
                Loc_ID = Cut(s, key_mid)
                Display_Name = Cut(s, key_mid)
            End Sub
        End Class

        ''' <summary>
        ''' A chat message serialized with multi-character separators; Created_On goes through
        ''' Date_TS.SDT in both directions, and Call1_UID goes through ToString and sGuid.
        ''' </summary>
        Public Class Msg__Detail
            Private Const key_mid As String = "mrv{"
            Private Const key_end As String = "fgp{b"

            Public AutoNum As Int64
            Public Room_ID As Int64
            Public Created_By As Int64
            Public Created_On As Date
            Public Msg_Body As String
            Public Call1_UID As Guid
            'Dynamic Fields
            Public Created_By__Name As String
            Public Created_By__Per_ID As String


            Public Function Compile() As String
                Return "" & AutoNum & key_mid & Room_ID & key_mid & Created_By & key_mid & Date_TS.SDT(Created_On) & key_mid & Msg_Body & key_mid & Call1_UID.ToString & key_mid & Created_By__Name & key_mid & Created_By__Per_ID & key_mid & key_end
            End Function

            ''' <summary>
            ''' Field order must match Compile, including the two name fields, which are carried in
            ''' the text.
            ''' </summary>
            Public Sub DeCompile(ByRef sBlock As String)
                Dim s As String = Cut(sBlock, key_end)
                AutoNum = Cut(s, key_mid)
                Room_ID = Cut(s, key_mid)
                Created_By = Cut(s, key_mid)
                Created_On = Date_TS.SDT(Cut(s, key_mid))
                Msg_Body = Cut(s, key_mid)
                Call1_UID = sGuid(Cut(s, key_mid))

                Created_By__Name = Cut(s, key_mid)
                Created_By__Per_ID = Cut(s, key_mid)
            End Sub

        End Class

        Private Const FILE_TAG As String = "Chat"
        ''' <summary>
        ''' Grid from Setup; besides showing the chat list, its Invoke moves responses and room
        ''' loads onto the UI thread, so Setup must run before either arrives.
        ''' </summary>
        Private Shared gx As Janus.Windows.GridEX.GridEX
        Private Delegate Sub Load__Room__Delegate(ByVal result As String, ByVal Room_ID As Int64)

        Private Shared form__New_Chat As frm_New_Chat = Nothing
        ''' <summary>
        ''' Every chat window opened here; closed windows stay in the list, and New_Message skips
        ''' them through IsDisposed.
        ''' </summary>
        Private Shared Chat_Windows As New List(Of frm_Chat)
        ''' <summary>
        ''' Room IDs shared across threads, read and written only under SyncLock on the list itself.
        ''' Add does not check for duplicates and Remove drops only one occurrence, so a room added
        ''' twice stays active after one removal.
        ''' </summary>
        Private Shared Rooms_Active As New List(Of Int64)
        Private Delegate Sub Pass_Msg__Delegate(ByVal msg As Msg__Detail)

        ''' <summary>
        ''' Keeps a single New Chat form: it is created on first use or after it was disposed,
        ''' restored if minimized, and brought to the front.
        ''' </summary>
        Friend Shared Sub Open__New_Chat()
            If IsNothing(form__New_Chat) Then
                form__New_Chat = New frm_New_Chat
            ElseIf form__New_Chat.IsDisposed Then
                form__New_Chat = New frm_New_Chat
            End If

            If form__New_Chat.WindowState = FormWindowState.Minimized Then
                form__New_Chat.WindowState = FormWindowState.Normal
            End If

            form__New_Chat.Show()
            form__New_Chat.BringToFront()

        End Sub

        Friend Shared Sub Setup(ByRef _gx As Janus.Windows.GridEX.GridEX)
            gx = _gx
            ' The chat panel starts hidden, so the grid's handle is made here, on the board's thread:
            ' gx.Invoke then runs the chat windows there (on a control without one Mono runs it in place).
            Dim gx_Handle As IntPtr = gx.Handle

            'Setup Grid
            gx.RootTable = New Janus.Windows.GridEX.GridEXTable
            gx.RootTable.Columns.Add("Title")

            ' Each Setup call adds another handler, so calling it twice would handle every
            ' response twice.
            AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        End Sub

        Friend Shared Sub remove_Room(ByVal room_ID As Int64)
            SyncLock Rooms_Active
                Rooms_Active.Remove(room_ID)
            End SyncLock
        End Sub

        Friend Shared Sub add_Room(ByVal room_ID As Int64)
            SyncLock Rooms_Active
                Rooms_Active.Add(room_ID)
            End SyncLock
        End Sub

        Public Shared Function is_Room_Active(ByVal roomid As Long) As Boolean
            SyncLock Rooms_Active
                If Rooms_Active.Contains(roomid) Then
                    Return True
                Else
                    Return False
                End If
            End SyncLock
        End Function


        Private Shared Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
            If r.Section = WCF_Engine.Sections.Active_Jobs Then
                ' Only Active_Jobs responses are handled; Invoke blocks the caller until the
                ' action has run on the grid's thread.
                gx.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            End If
        End Sub

        Private Shared Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
            Select Case r.Header
                ' Header 20001 opens a chat window; other headers are ignored.
                Case 20001
                    'Open Chat
                    If String.IsNullOrEmpty(r.Results) Then
                        Dim ex1 = New Exception("Failed to send message")
                        Loggingx.Logger.Record(ex1, "Response", FILE_TAG, True)
                        Exit Sub
                    End If

                    Dim P As New Participant__Detail
                    P.DeCompile(r.s(1).ToString)

                    P.Per_Detail = Personnel.Mgr.Get_Per(P.ID)
                    ' Without a personnel record for the participant, no window is opened and the
                    ' failure is logged.
                    If IsNothing(P.Per_Detail) Then
                        Dim ex1 = New Exception("Failed to setup chat with " & P.ID.ToString)
                        Loggingx.Logger.Record(ex1, "Response", FILE_TAG, False)
                        Exit Sub
                    End If


                    Dim f As New frm_Chat
                    Dim Room_name As String = ""
                    ' The room name is optional: it is read only when r.s has at least five
                    ' entries; otherwise it stays empty.
                    If r.s.Length > 4 Then Room_name = r.s(4)
                    f.Decompile__Start(r.Results, P, r.l(0), r.g(0), Room_name, r.l(1))
                    f.Visible = True
                    f.BringToFront()
                    ' Tracked so that New_Message can route incoming messages to this window.
                    Chat_Windows.Add(f)
            End Select
        End Sub

        ''' <summary>
        ''' Delivers the message to the first open window whose Room_ID matches, invoking on that
        ''' window's thread; with no match, the message is dropped.
        ''' </summary>
        Friend Shared Sub New_Message(result As String)
            Dim msg As New Msg__Detail
            msg.DeCompile(result)

            'Send it to the window
            For Each window In Chat_Windows
                If Not IsNothing(window) AndAlso window.IsDisposed = False AndAlso window.Room_ID = msg.Room_ID Then
                    window.Invoke(New Pass_Msg__Delegate(AddressOf window.New_Message), New Object() {msg})
                    Exit For
                End If
            Next
        End Sub

        Friend Shared Sub Load__Room(ByVal result As String, ByVal Room_ID As Int64)
            ' Marshals onto the grid's thread so the new form is created there.
            gx.Invoke(New Load__Room__Delegate(AddressOf Load__Room__Local), New Object() {result, Room_ID})
        End Sub
        Friend Shared Sub Load__Room__Local(ByVal result As String, ByVal Room_ID As Int64)
            Dim f As New frm_Chat
            f.Decompile(result, Room_ID)
            f.Visible = True
            f.BringToFront()
            Chat_Windows.Add(f)
        End Sub



        Friend Shared Sub Scan_For_WWW(ByRef sMsg As String)
            'HTML-encode each word, and convert any WWW into a Hyperlink
            Dim sWord As String
            Dim sWords() As String = sMsg.Split(" ")

            For i As Integer = 0 To sWords.Length - 1
                sWord = sWords(i)
                ' Empty entries from repeated spaces are left untouched so that Join restores the
                ' original spacing.
                If sWord.Trim <> "" Then
                    Dim sEncoded As String = System.Net.WebUtility.HtmlEncode(sWord.Trim)
                    If sWord.Length > 7 AndAlso sWord.ToUpper.Substring(0, 7) = "HTTP://" Then
                        ' Replace swaps only the trimmed text, keeping any tab or newline around
                        ' the word.
                        sWords(i) = sWord.Replace(sWord.Trim, "<a href=" & Chr(34) & sEncoded & Chr(34) & " target=" & Chr(34) & "_blank" & Chr(34) & "> " & sEncoded & "</a>")
                    ElseIf sWord.Length > 4 AndAlso sWord.ToUpper.Substring(0, 4) = "WWW." Then
                        sWords(i) = sWord.Replace(sWord.Trim, "<a href=" & Chr(34) & "http://" & sEncoded & Chr(34) & " target=" & Chr(34) & "_blank" & Chr(34) & "> " & sEncoded & "</a>")
                    Else
                        sWords(i) = sWord.Replace(sWord.Trim, sEncoded)
                    End If
                End If
            Next
            sMsg = String.Join(" ", sWords)

        End Sub

    End Class


End Namespace
