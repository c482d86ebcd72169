' Sends HTTP POST requests and hands back the status code and response text. Each variant encodes
' the body as UTF-8, forces TLS 1.2, sets 5-second timeouts and a fresh cookie container, writes
' the body, reads the whole response, then aborts the request. A WebException raised while
' awaiting the response is logged with its status and description rather than thrown, so the
' status is 0 when no response came back. Rest_Result carries the outcome and can be flattened to
' a delimited string, and two helpers build GraphQL and multipart form bodies.
Imports System.IO
Imports System.Net

Namespace PRIRELOR.HTTP
Public Class REST
    Const FILE_TAG = "HTTP.REST"

    ''' <summary>
    ''' Returns the HTTP status as a number, e.g. 200, with the body text in jsonResponse.
    ''' </summary>
    Shared Function Submit_with_Return(ByVal sURL As String, ByVal body As String, ByVal is_test As Boolean, ByRef jsonResponse As String, ByVal contenttype As String) As Integer
        Dim ret As Integer = 0
        Dim postBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)

        ' ServicePointManager is process-wide, so this sets TLS 1.2 as the only protocol for every
        ' later request the program makes.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        Dim req As HttpWebRequest = WebRequest.Create(sURL)
        req.Method = "POST"
        req.KeepAlive = False
        ' Timeout covers GetRequestStream and GetResponse, ReadWriteTimeout the stream reads and
        ' writes, and ContinueTimeout the wait for a 100-Continue reply, all in milliseconds.
        req.Timeout = 5000
        req.ContinueTimeout = 5000
        req.ReadWriteTimeout = 5000

        req.ContentType = contenttype
        req.ContentLength = postBytes.Length
        req.CookieContainer = New CookieContainer()

        ' Cleared before sending, so a failed request hands back an empty string rather than the
        ' caller's earlier value.
        jsonResponse = ""

        ' Opening and writing the request stream sits inside the Try, so a failure to connect
        ' here is logged and 0 is returned.
        Try
            Dim postStream As Stream = req.GetRequestStream()
            Try
                postStream.Write(postBytes, 0, postBytes.Length)
            Finally
                postStream.Close()
                postStream.Dispose()
            End Try

            Dim response As HttpWebResponse = req.GetResponse()

            ret = response.StatusCode

            Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
            jsonResponse = reader.ReadToEnd()

            response.Close()
            response.Dispose()
        Catch ex As WebException
            Dim desc As String = ""

            ' Protocol errors such as 404 or 500 carry a response, so their code is returned and
            ' logged as e.g. "404:Not Found"; timeouts and connection failures have none and leave
            ' the result at 0.
            If Not IsNothing(ex.Response) Then
                Dim errorResponse As HttpWebResponse = ex.Response

                ret = errorResponse.StatusCode
                desc = errorResponse.StatusDescription
            End If

            Loggingx.Logger.Record(ex, "Submit_with_Return", FILE_TAG, ret & ":" & desc, True)
        End Try

        ' Reached on success and after a logged WebException; any other exception type propagates
        ' without reaching it.
        req.Abort()
        Return ret
    End Function


    ''' <summary>
    ''' Same flow as Submit_with_Return plus extra headers, but the request stream is opened outside
    ''' the Try, so a connection failure there is thrown to the caller instead of logged.
    ''' </summary>
    Shared Function Submit_with_Return_v9(ByVal sURL As String, ByVal body As String, ByVal is_test As Boolean, ByRef jsonResponse As String, ByVal contenttype As String, ByVal headers_Titles() As String, ByVal headers_Values() As String) As Integer
        Dim ret As Integer = 0
        Dim postBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)

        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        Dim req As HttpWebRequest = WebRequest.Create(sURL)
        req.Method = "POST"
        req.KeepAlive = False
        req.Timeout = 5000
        req.ContinueTimeout = 5000
        req.ReadWriteTimeout = 5000

        req.ContentType = contenttype
        req.ContentLength = postBytes.Length
        req.CookieContainer = New CookieContainer()

        ' Titles and values are paired by index, so headers_Values needs at least as many entries:
        ' titles {"X-A", "X-B"} with values {"1", "2"} add X-A: 1 and X-B: 2.
        For i1 As Integer = 0 To headers_Titles.GetUpperBound(0)
            req.Headers.Add(headers_Titles(i1), headers_Values(i1))
        Next


        jsonResponse = ""

        Dim postStream As Stream = req.GetRequestStream()
        postStream.Write(postBytes, 0, postBytes.Length)
        postStream.Close()
        postStream.Dispose()

        Try
            Dim response As HttpWebResponse = req.GetResponse()

            ret = response.StatusCode

            Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
            jsonResponse = reader.ReadToEnd()

            response.Close()
            response.Dispose()
        Catch ex As WebException
            Dim desc As String = ""

            If Not IsNothing(ex.Response) Then
                Dim errorResponse As HttpWebResponse = ex.Response

                ret = errorResponse.StatusCode
                desc = errorResponse.StatusDescription
            End If

            Loggingx.Logger.Record(ex, "Submit_with_Return", FILE_TAG, ret & ":" & desc, True)
        End Try

        req.Abort()

        Return ret
    End Function

    ''' <summary>
    ''' Returns status and body together in a Rest_Result instead of a ByRef string; StatusCode
    ''' stays 0 when no response arrives.
    ''' </summary>
    Shared Function Submit(ByVal sURL As String, ByVal body As String, ByVal contenttype As String, ByVal headers_Titles() As String, ByVal headers_Values() As String) As Rest_Result
        Dim ret As New Rest_Result
        Dim postBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)

        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        Dim req As HttpWebRequest = WebRequest.Create(sURL)
        req.Method = "POST"
        req.KeepAlive = False
        req.Timeout = 5000
        req.ContinueTimeout = 5000
        req.ReadWriteTimeout = 5000

        req.ContentType = contenttype
        req.ContentLength = postBytes.Length
        req.CookieContainer = New CookieContainer()

        For i1 As Integer = 0 To headers_Titles.GetUpperBound(0)
            req.Headers.Add(headers_Titles(i1), headers_Values(i1))
        Next


        ret.Response = ""

        Dim postStream As Stream = req.GetRequestStream()
        postStream.Write(postBytes, 0, postBytes.Length)
        postStream.Close()
        postStream.Dispose()

        Try
            Dim response As HttpWebResponse = req.GetResponse()

            ret.StatusCode = response.StatusCode

            Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
            ret.Response = reader.ReadToEnd()

            response.Close()
            response.Dispose()
        Catch ex As WebException
            Dim desc As String = ""

            If Not IsNothing(ex.Response) Then
                Dim errorResponse As HttpWebResponse = ex.Response
                ret.StatusCode = errorResponse.StatusCode

                desc = errorResponse.StatusDescription
            End If

            Loggingx.Logger.Record(ex, "Submit_with_Return", FILE_TAG, ret.StatusCode & ":" & desc, True)

        End Try

        req.Abort()

        Return ret
    End Function

    ''' <summary>
    ''' Adds credentials for the server to use when it asks for authentication, and unlike the other
    ''' overload accepts Nothing for headers_Titles to send no extra headers.
    ''' </summary>
    Shared Function Submit(ByVal sURL As String, ByVal body As String, ByVal contenttype As String, ByVal headers_Titles() As String, ByVal headers_Values() As String, ByVal Auth_User As String, ByVal Auth_PW As String) As Rest_Result
        Dim ret As New Rest_Result
        Dim postBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)

        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        Dim req As HttpWebRequest = WebRequest.Create(sURL)
        req.Method = "POST"
        req.KeepAlive = False
        req.Timeout = 5000
        req.ContinueTimeout = 5000
        req.ReadWriteTimeout = 5000

        req.Credentials = New NetworkCredential(Auth_User, Auth_PW)
        req.ContentType = contenttype
        req.ContentLength = postBytes.Length
        req.CookieContainer = New CookieContainer()

        If Not IsNothing(headers_Titles) Then
            For i1 As Integer = 0 To headers_Titles.GetUpperBound(0)
                req.Headers.Add(headers_Titles(i1), headers_Values(i1))
            Next
        End If


        ret.Response = ""

        Dim postStream As Stream = req.GetRequestStream()
        postStream.Write(postBytes, 0, postBytes.Length)
        postStream.Close()
        postStream.Dispose()

        Try
            Dim response As HttpWebResponse = req.GetResponse()

            ret.StatusCode = response.StatusCode

            Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
            ret.Response = reader.ReadToEnd()

            response.Close()
            response.Dispose()
        Catch ex As WebException
            Dim desc As String = ""

            If Not IsNothing(ex.Response) Then
                Dim errorResponse As HttpWebResponse = ex.Response
                ret.StatusCode = errorResponse.StatusCode

                desc = errorResponse.StatusDescription
            End If

            Loggingx.Logger.Record(ex, "Submit_with_Return", FILE_TAG, ret.StatusCode & ":" & desc, True)
        End Try

        req.Abort()

        Return ret
    End Function

    ''' <summary>
    ''' Outcome of Submit: the HTTP status, 0 when none arrived, and the response text.
    ''' </summary>
    Public Class Rest_Result
        Public StatusCode As Integer
        Public Response As String

        Const key_mid = "Ou0F"
        Const key_end = ";pefJ"
        ''' <summary>
        ''' StatusCode 200 with Response "ok" gives "200" &amp; key_mid &amp; "ok" &amp; key_mid
        ''' &amp; key_end.
        ''' </summary>
        Public Function Compile() As String
            Return "" & Me.StatusCode & key_mid & Me.Response & key_mid & key_end
        End Function
        ''' <summary>
        ''' Reads the fields back in the order Compile writes them, status first, converted with
        ''' sInt.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim data = Cut(sBlock, key_end)
            Me.StatusCode = sInt(Cut(data, key_mid))
            Me.Response = Cut(data, key_mid)
        End Sub
    End Class

    ''' <summary>
    ''' Wraps the query as {"query":"..."}; backslashes are escaped before quotes so the backslashes
    ''' added for quotes are not doubled, and line breaks become \n and \r. For a"b the result is
    ''' {"query":"a\"b"}.
    ''' </summary>
    Friend Shared Function graphql_Build(query As String) As String
        ' Backslashes and double quotes are escaped so the query fits inside a single JSON string value.
        Return "{""query"":""" & query.Replace("\", "\\").Replace("""", "\""").Replace(vbLf, "\n").Replace(vbCr, "\r") & """}"
    End Function

    ''' <summary>
    ''' Returns the multipart body and, through contentType, the header value holding the GUID-based
    ''' boundary, which must be sent with this body.
    ''' </summary>
    Public Shared Function form_data_Build(ByRef contentType As String, titles() As String, values() As String) As String
        Dim ret = ""
        Dim sBoundary = "--------------------------" & Guid.NewGuid().ToString()

        contentType = "multipart/form-data; boundary=" & sBoundary & ""

        ret &= "--" & sBoundary & vbCrLf

        For i = 0 To titles.GetUpperBound(0)
            ' Each part is a Content-Disposition line, a blank line, the value, then the next
            ' boundary line.
            ret &= "Content-Disposition: form-data; name=""" & titles(i) & """" & vbCrLf & vbCrLf & values(i) & vbCrLf & "--" & sBoundary & vbCrLf

        Next


        ' Trim drops the last CRLF so "--" turns the final boundary into the closing one: titles
        ' {"a"} and values {"1"} with boundary B give --B, the part for a, then --B--; an empty
        ' titles array yields just --B--.
        ret = ret.Trim & "--" & vbCrLf
        Return ret
    End Function

End Class
End Namespace
