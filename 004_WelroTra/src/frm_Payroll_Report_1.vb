Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports System.Net
Imports System.Windows

''' <summary>
''' Window that runs a three-step payroll data job through a web handler, then embeds a report and
''' polls it until the report shows the chosen dates. The report tab makes the window larger.
''' </summary>
Public Class frm_Payroll_Report_1
    ''' <summary>
    ''' Every step posts to this one address. Only the sStep field in the body tells the steps
    ''' apart.
    ''' </summary>
    Dim TargetURL As String = "http://payroll.example:81/websrv/reports/payroll/client/percallreporting/stg1.ashx"
    ''' <summary>
    ''' One instance is built per Save click and reused for all three steps. Only sStep changes
    ''' between posts.
    ''' </summary>
    Dim RParms As ReportParms
    ''' <summary>
    ''' Sent as the jCode header on every post.
    ''' </summary>
    Dim PulsarSecurityKey As String = "YOUR_SECURITY_KEY"

    Private Sub Save1_Click(sender As Object, e As EventArgs) Handles Save1.Click
        ' Showing the neutral page first means the report load at the end is a fresh navigation.
        ' NavigationCompleted ignores this page, so it does not start polling.
        WebView21.Source = New Uri("http://google.com")
        RParms = New ReportParms()
        ' The formatted text is converted back to Date when stored, so the time of day from the
        ' picker is dropped.
        RParms.sDate = DateTimePicker1.Value.ToString("yyyy-MM-dd")
        RParms.eDate = DateTimePicker2.Value.ToString("yyyy-MM-dd")
        RParms.Holiday = DateTimePicker3.Value.ToString("yyyy-MM-dd")
        RParms.sStep = "a"
        Dim RR As Integer

        Lg("Contacting payroll.example to Cleanup Data")
        ' Step a clears old rows. A result of -2 means the request or parsing failed and stops the
        ' run. A result of -1 is treated as nothing to clear, and the run goes on.
        RR = MakePostRequest(RParms)
        Select Case RR
            Case -2
                Lg("Critical Error")
                Exit Sub
            Case -1
                Lg("No Data to remove")
            Case Else
                Lg("Old Data removed")
        End Select

        RParms.sStep = "b"
        Lg("Contacting payroll.example to Create Data")
        RR = MakePostRequest(RParms)
        ' Unlike step a, any negative result from step b or c stops the run.
        Select Case RR
            Case Is < 0
                Lg("Critical Error")
                Exit Sub
            Case Else
                Lg(RR & " Rows Created")
        End Select

        RParms.sStep = "c"
        Lg("Contacting payroll.example to Format Data")
        RR = MakePostRequest(RParms)
        Select Case RR
            Case Is < 0
                Lg("Critical Error")
                Exit Sub
            Case Else
                Lg(RR & " Rows updated")
        End Select

        Lg("payroll.example Data Creaton Completed")
        ' Once this page finishes loading, NavigationCompleted starts Timer1, which checks the
        ' page for the new dates.
        WebView21.Source = New Uri("https://datastudio.google.com/embed/reporting/REPORT_ID/page/PAGE_ID")
        Lg("Waiting for Data Studio Update")


    End Sub
    Sub Lg(message As String)
        Log.Items.Add(Now.ToString & " : " & message)
        Log.Update()
        Log.Refresh()
        ' Update and Refresh repaint the list before the sleep. Each log entry then blocks the UI
        ' thread for one second.
        System.Threading.Thread.Sleep(1000)
    End Sub
#Region "OOP"

    Public Class ReportResponse
        ''' <summary>
        ''' Filled from the handler's JSON reply and returned as the step result. Guid is not read
        ''' in this form.
        ''' </summary>
        Public NumRecord As Integer
        Public Guid As String
    End Class
    Public Class ReportParms
        Public sDate As Date
        Public eDate As Date
        Public Holiday As Date
        Public sStep As String
    End Class

#End Region

    ''' <summary>
    ''' Returns the handler's NumRecord. Any exception during the send, the read or the parse
    ''' becomes -2, so callers only see integers.
    ''' </summary>
    Private Function MakePostRequest(obj As Object) As Integer

        Try
            ' Convert object to JSON string
            Dim json As String = JsonConvert.SerializeObject(obj, Formatting.Indented)

            ' Create WebRequest
            Dim request As WebRequest = WebRequest.Create(TargetURL)
            request.Headers.Add("jCode", PulsarSecurityKey)
            ' Convert JSON string to bytes
            Dim data As Byte() = System.Text.Encoding.Default.GetBytes(json)

            ' Set content type and length
            request.ContentLength = data.Length
            request.ContentType = "application/json"

            ' Set method to POST
            request.Method = "POST"

            ' Write JSON data to request stream
            Using requestStream As IO.Stream = request.GetRequestStream()
                requestStream.Write(data, 0, data.Length)
                requestStream.Close()
            End Using

            ' Get response from server
            Dim responseStr As String
            ' GetResponse throws on a non-success HTTP status, which lands in the catch and
            ' returns -2.
            Using responseStream As IO.Stream = request.GetResponse().GetResponseStream()
                Using reader As New IO.StreamReader(responseStream)
                    responseStr = reader.ReadToEnd()
                End Using
            End Using
            Dim settings As New JsonSerializerSettings
            ' With Ignore, a missing NumRecord stays at 0, so the caller logs zero rows. A reply
            ' of JSON null gives Nothing, and the member access then throws, giving -2.
            settings.DefaultValueHandling = DefaultValueHandling.Ignore
            Dim ret As ReportResponse = JsonConvert.DeserializeObject(Of ReportResponse)(responseStr, settings)

            Return ret.NumRecord

        Catch ex As Exception
            ' Output error message to console
            Console.WriteLine(ex.Message)
            Return -2 'Critcal Error
        End Try

    End Function

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab index 1 holds the report viewer, so the form and the WebView grow to fit it. Other
        ' tabs restore the compact size.
        If TabControl1.SelectedIndex = 1 Then
            TabControl1.Width = 1250
            TabControl1.Height = 850
            WebView21.Width = 1250
            WebView21.Height = 850
            Me.Width = 1300
            Me.Height = 900

        Else
            TabControl1.Width = 611
            TabControl1.Height = 500
            Me.Width = 650
            Me.Height = 588

        End If
    End Sub

    Private Sub Webview21_OnLoadCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs)
        MsgBox("1")
    End Sub
    ''' <summary>
    ''' Filled by getHTML and read by the timer handler.
    ''' </summary>
    Dim htmlret As String = ""
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Not awaited, so loading goes on while the WebView2 environment is still being created.
        InitializeAsync(WebView21)

        WelroTra.PRIRELOR.Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        ' The end-date picker is passed before the start-date picker.
        WelroTra.PRIRELOR.Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, DateTimePicker2, DateTimePicker1)
    End Sub

    Private Sub WebView21_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles WebView21.NavigationCompleted

        ' AbsoluteUri adds a trailing slash, and Contains still matches. Loads of the neutral page
        ' therefore never start the timer.
        If WebView21.Source.AbsoluteUri.Contains("http://google.com") Then
        Else
            Timer1.Start()
        End If

    End Sub

    ''' <summary>
    ''' WebView を初期化します
    ''' </summary>
    ''' <param name="wv">初期化する WebView</param>
    ''' <param name="webCacheDir">WebView2関連の一時ファイル格納場所を指定</param>
    ''' <remarks>ユーザデータフォルダを指定してWebView2を使用します</remarks>
    Private Async Sub InitializeAsync(wv As Microsoft.Web.WebView2.WinForms.WebView2, Optional webCacheDir As String = "")


        ' 環境作成時にユーザデータフォルダを指定する
        ' 正確にいえばユーザデータフォルダ配下のEBWebView\UserDataFolderを作成して指定する
        Dim ev As CoreWebView2EnvironmentOptions = Nothing
        Dim cacheFolder As String = webCacheDir
        If String.IsNullOrEmpty(cacheFolder) Then
            ' 未指定であればTEMPフォルダに作成
            cacheFolder = System.IO.Path.GetTempPath()
        End If
        ' Nothing as the first argument selects the installed WebView2 runtime rather than a fixed
        ' browser folder.
        Dim env As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, cacheFolder, ev)

        '初期化完了を待つ
        Await wv.EnsureCoreWebView2Async(env)

    End Sub


    ''' <summary>
    ''' Webから読み込む場合に使用する（簡易）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>https://docs.microsoft.com/ja-jp/microsoft-edge/webview2/concepts/sharing-an-html-page</remarks>
    Private Async Function getHTML(wv As Microsoft.Web.WebView2.WinForms.WebView2) As Task
        ' ExecuteScriptAsync returns the result as a JSON-encoded string, quotes included. The
        ' date text searched for later has no characters that need escaping, so Contains still
        ' finds it.
        htmlret = Await wv.ExecuteScriptAsync("
        document.documentElement.innerHTML                                                      ")
    End Function

    Private Async Sub Timer1_TickAsync(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped first so that no further tick fires while this one awaits the script.
        Timer1.Stop()
        System.Threading.Thread.Sleep(1000)
        Await getHTML(WebView21)
        ' The embedded report must show both picker dates in its own "MMM d, yyyy" style before it
        ' is taken as refreshed.
        If htmlret.Contains(DateTimePicker1.Value.ToString("MMM d, yyyy")) And htmlret.Contains(DateTimePicker2.Value.ToString("MMM d, yyyy")) Then
            Lg("Data Studio Updated Found and Displaying Report")
            TabControl1.SelectTab(1)
            TabPage1.Focus()

        Else
            ' Going to the neutral page and back forces a reload of the report. The timer is then
            ' restarted to check again.
            WebView21.Source = New Uri("http://google.com")
            WebView21.Source = New Uri("https://datastudio.google.com/embed/reporting/REPORT_ID/page/PAGE_ID")

            Timer1.Start()
        End If


    End Sub
End Class
