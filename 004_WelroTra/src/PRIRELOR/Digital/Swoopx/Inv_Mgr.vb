' Drives an embedded WebView2 browser on a hidden form to a partner site's invoices page and
' captures the loaded page. Start records the target job, shows the form and navigates. Each
' completed navigation reads the body HTML into HTML_Page, and Process_Step then classifies the
' screen from that text. The form's Close button copies the page's input elements and root markup
' to the clipboard, then hides the form, which keeps the browser alive for later Show calls.
Imports System.Text.RegularExpressions
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
Namespace PRIRELOR.Digital.Swoopx
Public Class Inv_Mgr
    Private wv As WebView2
    ''' <summary>
    ''' The form is only hidden, never closed, so one form and browser are reused for each Start.
    ''' </summary>
    Private Site_Form As New Form
    Private login_user As String
    Private login_pw As String
    Private Target_Job As String = ""
    Private Const URL_Invoices As String = "https://app.joinswoop.com/partner/invoices"
    Private HTML_Page As String = ""
    Private Current_Screen As Screen_List = Screen_List.Unknown
    Private Enum Screen_List
        Unknown
        Login
    End Enum

    Public Sub New()
        wv = New WebView2()
        Site_Form.Controls.Add(wv)
        PRIRELOR.WebView.Setup(wv, "Swoop")
        wv.Dock = DockStyle.Fill
        Site_Form.Visible = False
        ' With the control box removed, the docked Close button is the form's own way to hide it.
        Site_Form.ControlBox = False
        Site_Form.Size = New Size(800, 670)
        Site_Form.Text = "Swoop Support Website"

        Dim b As New Button
        Site_Form.Controls.Add(b)
        b.Dock = DockStyle.Top
        b.Text = "Close"
        AddHandler b.Click, AddressOf Site_Form__Close

        AddHandler wv.NavigationCompleted, AddressOf wv__NavigationCompleted

        login_user = ""
        login_pw = ""

    End Sub

    Private Sub wv__NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs)
        set_SourceDoc
    End Sub

    Private Sub Site_Form__Close(sender As Object, e As EventArgs)
        get_Value
        Site_Form.Visible = False
    End Sub

    Friend Sub Start(JobID As String)
        Target_Job = JobID
        Show()
        Goto_Page(URL_Invoices)

    End Sub

    Public Sub Show
        Site_Form.Visible = True
        Site_Form.BringToFront
    End Sub
    ''' <summary>
    ''' Builds script text. For example, set_Value("user", "abc") gives
    ''' document.getElementById('user').value = 'abc'; with both arguments inserted as given.
    ''' </summary>
    Private Function set_Value(ByVal target As String, ByVal value As String) As String
        Return "document.getElementById('" & target & "').value = '" & value & "';"
    End Function

    Private Sub Process_Check_Screen
        ' Current_Screen is set to Login when the login form is present, otherwise back to Unknown.
        If HTML_Page.Contains("<input name="" username""") Then
            Current_Screen = Screen_List.Login
        Else
            Current_Screen = Screen_List.Unknown
        End If
    End Sub

    Private Sub Goto_Page(url As String)
        ' When the browser already shows url, Source is not reassigned, and the current HTML_Page
        ' is processed again directly.
        If Not IsNothing(wv.Source) AndAlso wv.Source.OriginalString = url Then
            Process_Step()
            Return
        End If
        wv.Source = New Uri(url)

    End Sub
    Private Async Sub get_Value()

        Dim script As String = "function generateListItem() {
   return document.getElementById('root').outerHTML;
}"
        Dim result = Await wv.ExecuteScriptAsync(script)

        Dim script2 As String = "Array.from(document.getElementsByTagName('input')).map(function(i) { return i.outerHTML; }).join('');"

        Dim result_all As String = Await wv.ExecuteScriptAsync(script2)

        ' This clipboard text is replaced by the next SetText, so the clipboard ends holding the
        ' root markup plus a trailing space.
        Clipboard.SetText(result_all & " ")

        Dim result2 = Await wv.ExecuteScriptAsync("document.getElementById('root').outerHTML;")
        Clipboard.SetText(result2 & " ")
        result2 = Regex.Unescape(result2)

        result2 = result2.Remove(0, 1)
        result2.Remove(result2.Length - 1, 1)

    End Sub
    Private Async Sub set_SourceDoc()
        ' wait counts body reads. While the script returns "null", the loop waits 2 seconds and
        ' retries, giving up after the sixth read (wait 6 > 5), about 12 seconds in all.
        Dim wait As Integer = 0
        wv.Refresh()
        mod_General.DoEvents

Set_Again:
        wait += 1

        Dim x As String
        x = Await wv.ExecuteScriptAsync("document.body.outerHTML")

        Select Case x
            Case "null"
                Await System.Threading.Tasks.Task.Delay(2000)
                If wait > 5 Then Exit Sub
                GoTo Set_Again
            Case Else
                ' ExecuteScriptAsync returns JSON, so a string result arrives quoted and escaped;
                ' unescaping and dropping the first and last characters leaves the raw HTML.
                x = Regex.Unescape(x)
                x = x.Remove(0, 1)
                x = x.Remove(x.Length - 1, 1)

                HTML_Page = x
                Process_Step
        End Select
    End Sub

    Private Async Sub Process_Step()
        Process_Check_Screen

        Select Case Current_Screen
            Case Screen_List.Login

        End Select
    End Sub
End Class

End Namespace
