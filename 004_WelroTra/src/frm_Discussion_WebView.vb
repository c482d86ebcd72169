''' <summary>
''' Hosts a web browser that loads the constructor's URL on first show, or a fixed forum page if
''' that URL is empty; Open shows the form again and navigates elsewhere.
''' </summary>
Public Class frm_Discussion_WebView

    Private sURL As String

    Private oMakeSmall As Boolean = False

    Private special_mode As Boolean

    Private Sub frm_Discussion_WebView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If special_mode Then
            ' In special mode, closing only hides the form, so the instance and its browser stay
            ' alive for later Open calls.
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Sub frm_Discussion_WebView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If sURL = "" Then
            WebBrowser1.Navigate("http://www.discussion-board.example/phpBB2/viewforum.php?f=5")
        Else
            WebBrowser1.Navigate(sURL)
        End If
    End Sub

    Public Sub New(Optional ByVal URL As String = "", Optional ByVal oSmall As Boolean = False, Optional ByVal SpecialMode As Boolean = False)
        InitializeComponent()
        sURL = URL
        oMakeSmall = oSmall
        If oMakeSmall Then
            Me.Width = 300
            Me.Height = 700
            Me.WindowState = FormWindowState.Normal
        End If
        special_mode = SpecialMode
        If special_mode Then
            Me.Text = "Mapping"
        End If
    End Sub

    Public Sub Open(ByVal url As String)
        Me.Visible = True
        WebBrowser1.Navigate(url)
        ' Restores a minimized window so the newly loaded page can be seen.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
    End Sub
End Class
