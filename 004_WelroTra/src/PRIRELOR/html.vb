' Sends HTTP requests through HttpWebRequest and returns the reply as text or as a status code.
' Each sender takes header names and values as two parallel arrays matched by index. Accept, Host
' and, in some of them, Content-Length are set as request properties, and all other names are
' added to Headers. Headers and ContentLength are set before the request stream opens, because
' HttpWebRequest rejects header changes once the body has started. The functions differ mainly in
' how a failure comes back: a message box, error text in place of a body, a logged -1 status or an
' empty string.
Imports System.IO
Imports System.Net
Imports System.Web

Namespace PRIRELOR

Public Class html

    ''' <summary>
    ''' Source name that Post and PUT pass to Loggingx.Logger.Record.
    ''' </summary>
    Const FILE_TAG As String = "html"


#Region "Tasking"

    ''' <summary>
    ''' Sends sdata as the raw body and returns the response text. An HTTP error reply is returned
    ''' as text too, and unless quiet_prompts is set it is also shown in a message box.
    ''' </summary>
    Public Shared Function Run_Site(tsite As String, sdata() As Byte, title_headers() As String, headers() As String, Optional method As String = "POST", Optional content_Type As String = "application/json", Optional quiet_prompts As Boolean = False) As String

        Dim myWebRequest As HttpWebRequest = WebRequest.Create(tsite)
        myWebRequest.Method = method
        myWebRequest.ContentType = content_Type
        Dim i As Integer
        ' The loop runs over headers, so title_headers needs at least as many entries. Accept,
        ' Content-Length and Host are restricted headers that Headers.Add refuses, which is why
        ' they are set as properties.
        For i = 0 To headers.GetUpperBound(0)
            If title_headers(i) = "Accept" Then
                myWebRequest.Accept = headers(i)
            ElseIf title_headers(i) = "Content-Length" Then
                myWebRequest.ContentLength = CLng(headers(i))
            ElseIf title_headers(i) = "Host" Then
                myWebRequest.Host = headers(i)
            Else
                myWebRequest.Headers.Add(title_headers(i), headers(i))
            End If
        Next


        If Not IsNothing(sdata) Then
            ' Replaces any Content-Length from the header arrays with the real byte count.
            myWebRequest.ContentLength = sdata.Length

            Using stOut As Stream = myWebRequest.GetRequestStream()
                stOut.Write(sdata, 0, sdata.Length)
            End Using
        End If

        Dim s_Response_Data As String

        ' The WebException clause must stay ahead of the general one, since clauses are tried in
        ' order; an error status such as 404 arrives as a WebException that carries the server's
        ' reply.
        Try
            Dim myWebResponse As HttpWebResponse = myWebRequest.GetResponse()
        Catch ex As System.Net.WebException
            ' Actually, we can simply retrieve the content from the response
            Dim LoadResponse As HttpWebResponse = CType(ex.Response, HttpWebResponse)
            ' With no response object the request never got a reply, for example when the host is
            ' not found, so the exception is rethrown to the caller.
            If LoadResponse Is Nothing Then Throw
            Using reader As New StreamReader(LoadResponse.GetResponseStream)
                s_Response_Data = reader.ReadToEnd
                If Not quiet_prompts Then MessageBox.Show(s_Response_Data)
            End Using
            Return s_Response_Data

        Catch ex As Exception
            If Not quiet_prompts Then MessageBox.Show(ex.Message)
        End Try

        'SECOND 'LISTEN'
        '***host dependant
        Dim sw As Stream = myWebRequest.GetResponse().GetResponseStream

        ' Reached after the first GetResponse succeeded or after a non-web error was reported; the
        ' body comes from the stream of a further GetResponse call.
        Dim stRead As New StreamReader(sw)
        Dim sResponse_Data As String = stRead.ReadToEnd()
        stRead.Close()
        sw.Close()

        Return sResponse_Data

    End Function

    ''' <summary>
    ''' A variant with a 10-second timeout and no connection reuse. A text body takes priority over
    ''' a byte body, and a timeout returns "".
    ''' </summary>
    Friend Shared Function Run_Site_v2(tsite As String, Optional sBody As String = "", Optional headerTitles() As String = Nothing, Optional headerValues() As String = Nothing, Optional method As String = "POST", Optional content_Type As String = "application/json", Optional bBody() As Byte = Nothing) As String

        Dim myWebRequest As HttpWebRequest = WebRequest.Create(tsite)
        myWebRequest.KeepAlive = False
        myWebRequest.Timeout = 10000


        myWebRequest.Method = method

        Dim i As Integer

        If Not IsNothing(headerTitles) Then
            ' Runs only when headerTitles is given, and counts by headerValues, so both arrays
            ' must then be passed with matching lengths. Example: titles ("Accept","X-Key") with
            ' values ("text/plain","abc") set Accept and add X-Key.
            For i = 0 To headerValues.GetUpperBound(0)
                If headerTitles(i) = "Accept" Then
                    myWebRequest.Accept = headerValues(i)
                ElseIf headerTitles(i) = "Content-Length" Then
                    myWebRequest.ContentLength = CLng(headerValues(i))
                ElseIf headerTitles(i) = "Host" Then
                    myWebRequest.Host = headerValues(i)
                Else
                    myWebRequest.Headers.Add(headerTitles(i), headerValues(i))
                End If
            Next
        End If

        myWebRequest.ContentType = content_Type

        ' sBody must not be Nothing, since Trim is called on it; whitespace-only text counts as
        ' empty and falls through to bBody.
        sBody = sBody.Trim

        If Not String.IsNullOrEmpty(sBody) Then
            ' ContentLength must equal the bytes written, not the characters: "é" is one character
            ' but two UTF-8 bytes. StreamWriter's default encoding is UTF-8 without a byte-order
            ' mark, so this count matches its output.
            myWebRequest.ContentLength = System.Text.Encoding.UTF8.GetByteCount(sBody)

            Using stOut As StreamWriter = New StreamWriter(myWebRequest.GetRequestStream())
                stOut.Write(sBody)
            End Using

        ElseIf Not IsNothing(bBody) Then

            ' The bytes are decoded and then re-encoded by the writer, so the count is taken on
            ' the decoded text; invalid UTF-8 becomes replacement characters, which changes how
            ' many bytes are sent.
            Dim sBody_Decoded As String = System.Text.Encoding.UTF8.GetString(bBody)
            myWebRequest.ContentLength = System.Text.Encoding.UTF8.GetByteCount(sBody_Decoded)

            Using stOut As StreamWriter = New StreamWriter(myWebRequest.GetRequestStream())
                stOut.Write(sBody_Decoded)
            End Using

        End If


        Dim s_Retry_Response_Data As String

        Try
            Dim myWebResponsez As HttpWebResponse = myWebRequest.GetResponse()

        Catch ex As System.Net.WebException
            ' A timeout returns an empty string with no prompt, unlike the other failures below.
            If ex.Status = WebExceptionStatus.Timeout Then
                Return ""
            End If

            Try
                ' Actually, we can simply retrieve the content from the response
                Dim LoadResponse As System.Net.WebResponse = ex.Response
                ' When ex.Response is Nothing, reading its stream throws, and the inner Catch
                ' shows the message and returns "".
                Using reader As New StreamReader(LoadResponse.GetResponseStream)
                    s_Retry_Response_Data = reader.ReadToEnd
                End Using
                Return s_Retry_Response_Data

            Catch ex_2 As Exception
                'this is because the url is not valid
                MsgBox(ex_2.Message)
                Return ""
            End Try

        Catch ex As Exception
            ' After a non-web error, execution continues to the final GetResponse below.
            MsgBox(ex.Message)

        End Try


        Dim sResponse_Data As String

        Dim ms As New MemoryStream
        ' The whole reply is copied into memory and decoded as UTF-8, whatever charset the server
        ' declares.
        Dim stResponse As System.IO.Stream = myWebRequest.GetResponse().GetResponseStream

        stResponse.CopyTo(ms)

        Dim dData() As Byte = ms.ToArray
        stResponse.Close()

        sResponse_Data = System.Text.Encoding.UTF8.GetString(dData)


        Return sResponse_Data

    End Function


#End Region

#Region "Syncing"

    ''' <summary>
    ''' Queries url and returns server string reponse (must be valid, not local file).
    ''' </summary>
    Friend Shared Function GetResponse(requestUrl As String) As String
        Try


            ' The request uses the default GET method. Both casts are TryCast, so a non-HTTP
            ' address leaves Nothing and the call on it ends up in the Catch.
            Using response As HttpWebResponse = TryCast(TryCast(HttpWebRequest.Create(requestUrl), HttpWebRequest). _
                                                    GetResponse(), HttpWebResponse)
                ' Turns any non-OK status that GetResponse itself does not throw for, such as 204,
                ' into an exception.
                If response.StatusCode <> HttpStatusCode.OK Then
                    Throw New Exception(String.Format("Server error (HTTP {0}: {1}).", response.StatusCode, response.StatusDescription))
                End If


                '***host dependant
                Dim stRead As New StreamReader(response.GetResponseStream)
                Dim sResponse_Data As String = stRead.ReadToEnd()
                stRead.Close()

                Return sResponse_Data

            End Using

        Catch ex As Exception
            ' Every failure shows the same prompt, and the function then returns Nothing because
            ' no value was assigned.
            MessageBox.Show("Bad Address")

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Handles headers like Run_Site but has no Content-Length case, and sends the body only when
    ''' it is non-empty. On failure it returns the exception message as if it were the reply, so
    ''' callers cannot tell the two apart by type.
    ''' </summary>
    Public Shared Function Post__Fetch_Data(target_url As String, body As String, title_headers() As String, headers() As String, Optional Method_Type As String = "POST") As String

        Dim request As HttpWebRequest = TryCast(HttpWebRequest.Create(target_url), HttpWebRequest)
        request.ContentType = "application/json"
        request.Method = Method_Type

        Dim i As Integer
        For i = 0 To headers.GetUpperBound(0)
            If title_headers(i) = "Accept" Then
                request.Accept = headers(i)
            ElseIf title_headers(i) = "Host" Then
                request.Host = headers(i)
            Else
                request.Headers.Add(title_headers(i), headers(i))
            End If
        Next

        If Not String.IsNullOrEmpty(body) Then
            request.ContentLength = System.Text.Encoding.UTF8.GetByteCount(body)

            Using stOut As StreamWriter = New StreamWriter(request.GetRequestStream())
                stOut.Write(body)
            End Using
        End If

        Dim response As HttpWebResponse

        Try
            ' Any HTTP error status raises a WebException here, so a 500 reply returns the
            ' exception text rather than the server's body.
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch wex As WebException
            Return wex.Message
        Catch ex As Exception
            Return ex.Message
        End Try

        'SECOND 'LISTEN'
        Dim sw As Stream = response.GetResponseStream

        Dim stRead As New StreamReader(sw)
        Dim sResponse_Data As String = stRead.ReadToEnd()
        stRead.Close()
        sw.Close()

        Return sResponse_Data

    End Function
    ''' <summary>
    ''' Returns only the status code. GetResponse throws for error statuses, so a 404 or 500 is
    ''' logged and reported as -1, not as its own code.
    ''' </summary>
    Public Shared Function Post(target_url As String, body As String, title_headers() As String, headers() As String) As System.Net.HttpStatusCode


        Dim request As HttpWebRequest = TryCast(HttpWebRequest.Create(target_url), HttpWebRequest)
        request.ContentType = "application/json"
        request.Method = "POST"

        Dim i As Integer
        For i = 0 To headers.GetUpperBound(0)
            If title_headers(i) = "Accept" Then
                request.Accept = headers(i)

            ElseIf title_headers(i) = "Host" Then
                request.Host = headers(i)
            Else
                request.Headers.Add(title_headers(i), headers(i))
            End If
        Next

        Try
            ' An empty string is still sent, with ContentLength 0; only Nothing skips the body.
            If Not IsNothing(body) Then
                request.ContentLength = System.Text.Encoding.UTF8.GetByteCount(body)

                Dim streamWriter = New StreamWriter(request.GetRequestStream())
                streamWriter.Write(body)
                streamWriter.Dispose()
            End If

            Dim response = DirectCast(request.GetResponse(), HttpWebResponse)
            ' The response object is already held, so its StatusCode can still be read after the
            ' abort.
            request.Abort()
            Return response.StatusCode

        Catch wex As WebException
            Loggingx.Logger.Record(wex, "Post", FILE_TAG, target_url & vbCrLf & body, True)

            ' -1 is not a defined HttpStatusCode member, so callers have to test for it
            ' explicitly.
            Return (-1)

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Post", FILE_TAG, target_url & vbCrLf & body, True)

            Return (-1)
        End Try


    End Function
    ''' <summary>
    ''' Works like Post but with the PUT method. The body is written outside the Try, so a failure
    ''' while opening or writing the request stream reaches the caller instead of being logged.
    ''' </summary>
    Public Shared Function PUT(target_url As String, body As String, title_headers() As String, headers() As String) As System.Net.HttpStatusCode


        Dim request As HttpWebRequest = TryCast(HttpWebRequest.Create(target_url), HttpWebRequest)
        request.ContentType = "application/json"
        request.Method = "PUT"

        Dim i As Integer
        For i = 0 To headers.GetUpperBound(0)
            If title_headers(i) = "Accept" Then
                request.Accept = headers(i)

            ElseIf title_headers(i) = "Host" Then
                request.Host = headers(i)
            Else
                request.Headers.Add(title_headers(i), headers(i))
            End If
        Next

        If Not IsNothing(body) Then
            request.ContentLength = System.Text.Encoding.UTF8.GetByteCount(body)

            Using stOut As StreamWriter = New StreamWriter(request.GetRequestStream())
                stOut.Write(body)
            End Using
        End If


        Try
            ' The Using block disposes the response once the status code has been taken.
            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                Return response.StatusCode
            End Using

        Catch wex As WebException
            Loggingx.Logger.Record(wex, "Post", FILE_TAG, target_url & vbCrLf & body, True)

            Return (-1)

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Post", FILE_TAG, target_url & vbCrLf & body, True)

            Return (-1)
        End Try


    End Function
    ''' <summary>
    ''' Asynchronous form of Post__Fetch_Data: each network step is awaited, and a failure again
    ''' comes back as the exception message in place of a body.
    ''' </summary>
    Public Shared Async Function Post__Fetch_DataAsync(target_url As String, body As String, title_headers() As String, headers() As String, Optional Method_Type As String = "POST") As Task(Of String)

        Dim request As HttpWebRequest = TryCast(HttpWebRequest.Create(target_url), HttpWebRequest)
        request.ContentType = "application/json"
        request.Method = Method_Type

        Dim i As Integer
        For i = 0 To headers.GetUpperBound(0)
            If title_headers(i) = "Accept" Then
                request.Accept = headers(i)
            ElseIf title_headers(i) = "Host" Then
                request.Host = headers(i)
            Else
                request.Headers.Add(title_headers(i), headers(i))
            End If
        Next

        If Not String.IsNullOrEmpty(body) Then
            request.ContentLength = System.Text.Encoding.UTF8.GetByteCount(body)

            Using streamWriter As StreamWriter = New StreamWriter(Await request.GetRequestStreamAsync())
                Await streamWriter.WriteAsync(body)
            End Using
        End If

        Dim response As HttpWebResponse

        Try
            ' An HTTP error status faults the awaited task with a WebException, which is caught
            ' here as in the synchronous version.
            response = CType(Await request.GetResponseAsync(), HttpWebResponse)
        Catch wex As WebException
            Return wex.Message
        Catch ex As Exception
            Return ex.Message
        End Try

        'SECOND 'LISTEN'
        Dim responseStream As Stream = response.GetResponseStream

        Dim reader As StreamReader = New StreamReader(responseStream)
        ' The reader and the stream are closed only on this success path, after the whole body has
        ' been read.
        Dim sResponse_Data As String = Await reader.ReadToEndAsync
        reader.Close()
        responseStream.Close()

        Return sResponse_Data

    End Function

End Class

End Namespace
