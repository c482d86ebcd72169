Imports System.Collections.Generic
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Auto_Updater
Imports Xunit

' The updater's downloader against a local HTTP listener on 127.0.0.1 (a free port), reached through
' the updater's own setting Update_Site.
Public Class DownloaderTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder for each test instance, so one case's downloaded files never meet another's.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "updater-test-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Kept so Dispose can put the process back in its earlier working directory; the test itself
    ''' works inside folder by making it current, and the assertions look for the download there.
    ''' </summary>
    Private ReadOnly oldDir As String = Environment.CurrentDirectory
    Private ReadOnly listener As New HttpListener
    Private ReadOnly served As New Dictionary(Of String, Byte())
    ' Paths served chunked, with no Content-Length.
    Private ReadOnly chunked As New HashSet(Of String)
    ''' <summary>
    ''' A background thread, so a listener still waiting on a request cannot keep the test process
    ''' alive.
    ''' </summary>
    Private ReadOnly server As New Thread(AddressOf Serve) With {.IsBackground = True}

    Public Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder

        ' Binding to port 0 lets the system pick a free port; the probe is stopped so the
        ' HttpListener can take that port next.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Dim site As String = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(site)
        listener.Start()
        server.Start()

        ' The updater reads the site from its My.Settings (a Friend class): point it at the listener.
        Dim settings As ApplicationSettingsBase = CType(GetType(cls_Downloader).Assembly.GetType("Auto_Updater.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        ' The new value goes into the settings object held in memory, so the downloader built
        ' afterwards reads the listener's address.
        settings("Update_Site") = site
    End Sub

    ''' <summary>
    ''' Answers one request at a time: the body comes from served under the URL's absolute path, is
    ''' sent with a length or chunked, and any path not in served gets a 404.
    ''' </summary>
    Private Sub Serve()
        Do
            Dim ctx As HttpListenerContext
            Try
                ' Blocks until a request comes; once Dispose closes the listener it throws, which
                ' ends the loop.
                ctx = listener.GetContext()
            Catch ex As Exception
                Exit Do ' the listener was closed
            End Try
            Try
                Dim body As Byte() = Nothing
                If served.TryGetValue(ctx.Request.Url.AbsolutePath, body) Then
                    If chunked.Contains(ctx.Request.Url.AbsolutePath) Then
                        ctx.Response.SendChunked = True
                    Else
                        ' The length is set before anything is written, since writing to the
                        ' output stream starts the response.
                        ctx.Response.ContentLength64 = body.Length
                    End If
                    ctx.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    ctx.Response.StatusCode = 404
                End If
                ctx.Response.Close()
            Catch ex As Exception
                ' The first request only reads the length and drops the body.
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Closing the listener first unblocks GetContext so Join can return; the old directory is put
    ''' back before folder is deleted, and a folder that cannot be deleted is left behind.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
        server.Join()
        Environment.CurrentDirectory = oldDir
        Try
            Directory.Delete(folder, True)
        Catch ex As IOException
        End Try
    End Sub

    <Theory>
    <InlineData(300000)>
    <InlineData(4096)>
    <InlineData(10)>
    Public Sub Downloads_file_byte_for_byte_with_progress_to_100_and_one_completion(size As Integer)
        ' An upper bound of size - 1 gives exactly size bytes, e.g. 10 gives indices 0 to 9.
        Dim data(size - 1) As Byte
        ' Seeded with the size, so each case serves the same bytes on every run.
        Dim rnd As New Random(size)
        rnd.NextBytes(data)
        served("/TPop.exe") = data
        ' The existing file must survive the download, which the check of "old copy" below
        ' confirms.
        File.WriteAllText(Path.Combine(folder, "TPop.exe"), "old copy")

        Dim percents As New List(Of Integer)
        Dim completions As Integer = 0
        ' Completion may be raised on another thread, so the test waits on this event rather than
        ' polling.
        Dim done As New ManualResetEvent(False)

        Dim d As New cls_Downloader
        AddHandler d.PercentChange, Sub(per As Integer)
                                        SyncLock percents
                                            percents.Add(per)
                                        End SyncLock
                                    End Sub
        AddHandler d.Download_Complete, Sub()
                                            Interlocked.Increment(completions)
                                            done.Set()
                                        End Sub

        d.FileName = "TPop.exe"
        d.Start()

        Assert.True(done.WaitOne(30000), "Download_Complete was not raised")
        ' The pause lets a second, unwanted completion arrive before completions is counted.
        Thread.Sleep(300)
        Assert.Equal(1, completions)

        ' Written beside the old file with a trailing underscore, for frm_Update to rename.
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(folder, "TPop.exe_")))
        Assert.Equal("old copy", File.ReadAllText(Path.Combine(folder, "TPop.exe")))

        SyncLock percents
            Assert.NotEmpty(percents)
            Assert.Equal(100, percents(percents.Count - 1))
            For i As Integer = 1 To percents.Count - 1
                Assert.True(percents(i) >= percents(i - 1), "progress went back")
            Next
            Assert.True(percents.TrueForAll(Function(p) p >= 0 AndAlso p <= 100))
            ' The 10 and 4096 byte cases may finish in one report; 300000 bytes must report
            ' progress more than once.
            If size > 4096 Then Assert.True(percents.Count > 1, "one step for a large file")
        End SyncLock
    End Sub

    ' A reply with no length (chunked) is read to its end, then completed once.
    <Fact>
    Public Sub Downloads_a_file_sent_without_a_length_in_full_with_one_completion()
        Dim data(300000 - 1) As Byte
        Dim rnd As New Random(7)
        rnd.NextBytes(data)
        served("/TPop.exe") = data
        ' Marked before Start, so the server sends no Content-Length for the downloader to size
        ' its progress by.
        chunked.Add("/TPop.exe")

        Dim completions As Integer = 0
        Dim done As New ManualResetEvent(False)
        Dim d As New cls_Downloader
        AddHandler d.Download_Complete, Sub()
                                            Interlocked.Increment(completions)
                                            done.Set()
                                        End Sub

        d.FileName = "TPop.exe"
        d.Start()

        Assert.True(done.WaitOne(30000), "Download_Complete was not raised")
        Thread.Sleep(300)
        Assert.Equal(1, completions)
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(folder, "TPop.exe_")))
    End Sub

End Class
