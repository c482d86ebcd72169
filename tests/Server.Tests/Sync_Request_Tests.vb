Imports System.Threading
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A call opened from the window thread (Storage.Open_Call's 155, Keyword Search's
' double-click) comes back at once while another thread of the program asks the same server.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Call_Opened_On_The_Window_Thread_Comes_Back_While_Another_Thread_Asks()
        Signed_In()
        Dim c = New_Call("Window Caller")
        ' The board's sync thread: the engine's request for the call (260) in a loop.
        Dim busy As Boolean = True
        Dim other = Task.Run(Sub()
                                 Do While Volatile.Read(busy)
                                     Active(260, g:={c.Call_UID})
                                 Loop
                             End Sub)
        ' The window thread, with its WinForms context: Open_Call's request, again and again.
        Dim replies As New Concurrent.BlockingCollection(Of String)
        Dim window As New Thread(Sub()
                                     SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                     For i = 1 To 150
                                         replies.Add(WCF_Engine.SendData__Direct(155, WCF_Engine.Sections.Active_Jobs, 0, {"1"}, {1}, {c.Call_UID}))
                                     Next
                                 End Sub) With {.IsBackground = True}
        window.SetApartmentState(ApartmentState.STA)
        window.Start()
        Try
            For i = 1 To 150
                ' A reply handed to the blocked window thread waits out the binding's one-minute send timeout.
                Dim s As String = Nothing
                Assert.True(replies.TryTake(s, TimeSpan.FromSeconds(15)), "open " & i & " still waiting after 15 s")
                Dim full As New Calls.Call__Detail
                full.DeCompile__Full(s)
                Assert.Equal(c.Call_UID, full.Call_UID)
            Next
        Finally
            Volatile.Write(busy, False)
            other.Wait()
        End Try
    End Sub

    ' The Syncer's check after a finished sync (Sync__Check_Sync) reads the server's reply,
    ' so a sync number the server's log never reached (OUTOFSYNC) sends it into a full sync again.
    <Fact>
    Public Sub A_Sync_Number_Past_The_Server_Log_Makes_The_Syncer_Rebuild()
        Dim me_ = Signed_In()
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim t = GetType(WCF_Engine.Syncer__Thread)
        ' The clients as the Syncer's start makes them.
        t.GetMethod("Check_Connection", flags).Invoke(WCF_Engine.Syncer, Nothing)
        Dim auto = t.GetField("Sync__Auto", flags)
        Dim check = t.GetMethod("Sync__Check_Sync", flags)
        Dim old = auto.GetValue(WCF_Engine.Syncer)
        Try
            auto.SetValue(WCF_Engine.Syncer, Newest(me_))
            Assert.True(CBool(check.Invoke(WCF_Engine.Syncer, Nothing)), "up to date, yet rebuilt")
            auto.SetValue(WCF_Engine.Syncer, Newest(me_) + 1000)
            Assert.False(CBool(check.Invoke(WCF_Engine.Syncer, Nothing)), "OUTOFSYNC, yet not rebuilt")
        Finally
            auto.SetValue(WCF_Engine.Syncer, old)
        End Try
    End Sub
End Class
