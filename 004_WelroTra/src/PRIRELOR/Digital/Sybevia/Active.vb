' Sends HTTP requests to the Sybevia service and returns the reply body as text, and strips
' separator characters from names. Sybevia__Post builds the request from parallel header name and
' value arrays and writes an optional body. It turns each kind of failure into a string instead of
' throwing. Callers therefore receive success bodies, server error text, exception messages and
' empty strings through the same return value.
Namespace PRIRELOR.Digital.Sybevia
Friend Class Active

    Private Const FILE_TAG As String = "Sybevia.Active"

    Friend Enum eventTypes
        Accepted = 0
        [OnSite] = 3
    End Enum


    ''' <summary>
    ''' title_headers and headers are paired by index, and the loop runs to headers' upper bound, so
    ''' title_headers needs at least as many entries.
    ''' </summary>
    Friend Shared Function Sybevia__Post(tsite As String, sdata As String, title_headers As String(), headers As String(), Optional method As String = "POST", Optional content_Type As String = "application/json") As String

        Try

            ' Sets TLS 1.2 on the process-wide ServicePointManager, which applies to later
            ' requests in the process as well.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim objRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create(tsite)
            objRequest.ContentType = content_Type
            objRequest.Method = method

            For t = 0 To headers.GetUpperBound(0)

                ' Accept and Host are restricted headers on HttpWebRequest, so they must be set
                ' through properties; Headers.Add throws for them.
                If title_headers(t) = "Accept" Then
                    objRequest.Accept = headers(t)
                ElseIf title_headers(t) = "Host" Then
                    objRequest.Host = headers(t)
                Else
                    objRequest.Headers.Add(title_headers(t), headers(t))
                End If

            Next

            ' The UTF-8 byte count matches StreamWriter's default UTF-8 encoding. When sdata is
            ' Nothing, no body is sent.
            If Not IsNothing(sdata) Then objRequest.ContentLength = System.Text.Encoding.UTF8.GetByteCount(sdata)

            If Not IsNothing(sdata) Then
                Using Streamer As New System.IO.StreamWriter(objRequest.GetRequestStream())
                    Streamer.Write(sdata)
                End Using
            End If

            Dim objResponse As System.Net.HttpWebResponse

            Try

                objResponse = objRequest.GetResponse

            Catch wex As System.Net.WebException

                ' When the WebException carries no response, reading it throws, and the outer
                ' Catch logs and returns an empty string.
                Dim err As String = ""

                Using r As New System.IO.StreamReader(wex.Response.GetResponseStream())
                    err = r.ReadToEnd()
                End Using

                ' For a JSON error body, the two Cut calls narrow the text to the error value, up
                ' to the next quote. Any other body is returned whole.
                If err.Contains("error"":""") Then
                    mod_General.Cut(err, "error"":""")
                    Return mod_General.Cut(err, """")
                Else
                    Return err
                End If

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Sybevia__Post", FILE_TAG, True)
                Return ex.Message
            End Try

            Dim _Stream As System.IO.Stream = objResponse.GetResponseStream
            Dim _StreamReader As New System.IO.StreamReader(_Stream)
            Dim sResult As String = _StreamReader.ReadToEnd

            _StreamReader.Close()
            _Stream.Close()

            Return sResult

        Catch ex As Exception

            Loggingx.Logger.Record(ex, "Sybevia__Post", FILE_TAG, True)
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Replaces hyphens, brackets, tabs and backslashes with spaces, then trims, so A-[B] becomes A
    ''' B. A Nothing argument throws.
    ''' </summary>
    Friend Shared Function Clean_Chrs(get_Name As String) As String

        Return get_Name.Replace("-", " ").Replace("[", " ").Replace("]", " ").Replace(vbTab, " ").Replace("\", " ").Replace("\\", " ").Trim

    End Function

End Class
End Namespace
