''' <summary>
''' Form that opens the page at the given address in its browser control.
''' </summary>
Public Class frm_UpdateMsg

    Sub New(ByVal sUrl As String, ByVal dDueDate As Date)
        InitializeComponent()

        WebBrowser1.Navigate(sUrl)
    End Sub

End Class
