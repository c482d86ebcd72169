' Hosts a WebView2 control that either opens a URL passed at construction or shows text
' reformatted as simple HTML, optionally printing it. Show_Page sets a flag that the
' navigation-completed handler reads once to call window.print, then clears.
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core

Public Class frm_Browser

    Private target_URL As String = ""

    Private wv As New WebView2

    Private PrintNext As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal TargetURL As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        target_URL = TargetURL

    End Sub

    Private Sub frm_Browser_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Add the WebView2 control to the form
        Me.Controls.Add(wv)
        wv.Dock = DockStyle.Fill
        IDSS.WebView.Setup(wv, "frm_Browser")
        AddHandler wv.NavigationCompleted, AddressOf wv__NavigationCompleted

        ' An empty URL leaves the view blank until Show_Page is called.
        If String.IsNullOrEmpty(target_URL) = False Then
            wv.Source = New Uri(target_URL)
        End If

    End Sub

    Public Async Sub Show_Page(ByVal pagehtmldata As String, Optional ByVal PrintThis As Boolean = False)

        ' Set before navigating so the completed handler sees it; each call overwrites any earlier
        ' request.
        PrintNext = PrintThis

        ' Awaited so CoreWebView2 exists before NavigateToString runs.
        Await wv.EnsureCoreWebView2Async(Nothing)

        Dim Text As String = pagehtmldata

        Text = Text.Replace("{""data"":", "")
        Text = Text.Replace("""", "")
        ' Quotes are already stripped, so encoding mainly affects characters such as < > &.
        Text = System.Net.WebUtility.HtmlEncode(Text)
        ' Example: {"a":1,"b":2} becomes </br>a:&nbsp;&nbsp;1</br>b:&nbsp;&nbsp;2</br></br>.
        Text = Text.Replace("}", "</br></br>")
        Text = Text.Replace(",", "</br>")
        Text = Text.Replace("{", "</br>")
        Text = Text.Replace(":", ":&nbsp;&nbsp;")
        Text = Text.Replace("[", "</br>")
        Text = Text.Replace("]", "</br></br>")

        wv.NavigateToString(Text)

    End Sub

    Private Async Sub wv__NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs)

        If PrintNext = True Then
            ' Cleared before printing, so later navigations do not print again.
            PrintNext = False
            Await wv.CoreWebView2.ExecuteScriptAsync("window.print();")
        End If

    End Sub

End Class
