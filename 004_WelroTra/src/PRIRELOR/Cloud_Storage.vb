Namespace PRIRELOR

    Public Class Cloud_Storage
        Const FILE_TAG As String = "Cloud_Storage"

        Public Shared Sub Download_File(sFile As String)

            Try
                Dim tdes As New cls_TripleDes("YOUR_TRIPLEDES_KEY")
                ' The request token is 18 characters from Generate_Fluff followed by the employee
                ' ID, UTF-8 encoded, Triple DES encrypted, and URL-token encoded for the query
                ' string.
                Dim converted As Byte() = System.Text.Encoding.UTF8.GetBytes(Encryption.Misc.Generate_Fluff(18) & My_Settings.MeMe.Emp_ID)
                Dim converted__string As String = System.Web.HttpServerUtility.UrlTokenEncode(tdes.Encrypt(converted))

                Dim con As Integer = WCF_Engine.Req.Active_Connection

                ' Connection 1 selects the first storage host; any other value selects the second.
                If con = 1 Then
                    My.Computer.Network.DownloadFile("http://storage-one.example/fetchfile.ashx?sid=" & converted__string, sFile)
                Else
                    My.Computer.Network.DownloadFile("http://storage-two.example/fetchfile.ashx?sid=" & converted__string, sFile)
                End If

            Catch ex As System.Exception
                ' Failures are logged, not rethrown, so the caller gets no exception and sFile may
                ' not exist.
                Loggingx.Logger.Record(ex, "Download_File", FILE_TAG, True)
            End Try
        End Sub


    End Class

End Namespace
