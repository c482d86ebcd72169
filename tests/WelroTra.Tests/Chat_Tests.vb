Imports WelroTra.PRIRELOR
Imports Xunit

' The chat window's messages: the sender's text is shown by every reader as HTML.
Public Class Chat_Tests
    ''' <summary>A chat message with markup in it reaches the readers as text; its web address still becomes a link.</summary>
    <Fact>
    Public Sub A_Chat_Message_With_Markup_Is_Sent_As_Text_And_Its_Link_Kept()
        Dim args() As Object = {"<b>late</b> see www.example.com"}
        Friend_Call("WelroTra.PRIRELOR.Chat", "Scan_For_WWW", args)
        Assert.Equal("&lt;b&gt;late&lt;/b&gt; see <a href=""http://www.example.com"" target=""_blank""> www.example.com</a>", CStr(args(0)))
    End Sub
End Class
