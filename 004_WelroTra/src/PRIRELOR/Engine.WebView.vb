' Gives each WinForms WebView2 control a browser environment before use. Setup keeps each
' section's browser profile in its own folder under the local app-data path, while InitializeAsync
' falls back to the system temp directory. Both are Async Sub, so callers cannot await them, and
' the control's CoreWebView2 exists only once EnsureCoreWebView2Async completes.
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Namespace PRIRELOR
Public Class WebView

#Region "Creating Web Components"
    Friend Shared Async Sub Setup(wv As Microsoft.Web.WebView2.WinForms.WebView2, Section As String)
        Dim sLocal As String = Paths.App_Data_Local & mod_General.fix_folder(Section)
        If IO.Directory.Exists(sLocal) = False Then
            IO.Directory.CreateDirectory(sLocal)
        End If

        Dim envOptions As New CoreWebView2EnvironmentOptions()
        ' An empty browser folder makes WebView2 use the installed runtime, and sLocal becomes the
        ' user data folder, so cookies and cache stay apart per Section.
        Dim environment As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync("", sLocal, Nothing)
        Await wv.EnsureCoreWebView2Async(environment)
    End Sub
    Private Async Sub Create_Folder(wv As Microsoft.Web.WebView2.WinForms.WebView2)

    End Sub
    Private Async Sub InitializeAsync(wv As Microsoft.Web.WebView2.WinForms.WebView2, Optional webCacheDir As String = "")
        Dim envOptions As CoreWebView2EnvironmentOptions = Nothing
        Dim environment As CoreWebView2Environment = Nothing

        ' A null or empty webCacheDir means every such control shares the temp directory as its
        ' data folder.
        webCacheDir = If(String.IsNullOrEmpty(webCacheDir), System.IO.Path.GetTempPath(), webCacheDir)
        environment = Await CoreWebView2Environment.CreateAsync(Nothing, webCacheDir, envOptions)
        Await wv.EnsureCoreWebView2Async(environment)


    End Sub

#End Region

End Class
End Namespace
