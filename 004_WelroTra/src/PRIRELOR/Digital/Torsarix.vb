' Produces the bodies for GOA, new-ETA and provider-cancel events, maps GOA reason phrases to
' codes, and re-logs every enabled Torsarix account on its own thread. Each event builder first
' clamps the minutes-since-last-ping value and strips double asterisks from the response ID. It
' then stamps the current UTC time in round-trip format. It appends additionalInfo only when a
' description is given.
Namespace PRIRELOR.Digital
''' <summary>
''' Builds the Torsarix event bodies as JSON member lists with no enclosing braces, so the caller
''' must wrap them. Values go in as-is, so po, reasonCode, reasonDescription, sender_Name and the
''' IDs must not contain double quotes, except reasonDescription and sender_Name in the GOA
''' request, which are escaped.
''' </summary>
Public Class Torsarix

    Private Const FILE_TAG As String = "Torsarix"

    ''' <summary>
    ''' Puts Vendor_ID unescaped into contractorId and sends userName and password as JSON null.
    ''' </summary>
    Friend Shared Function get_LOG(toggle As Boolean, Vendor_ID As String) As String

        If toggle Then
            Return "{" & vbCrLf &
                   "  ""logMessage"":{" & vbCrLf &
                   "    ""apiVersion""" & ":""1.0""," & vbCrLf &
                   "    ""key""" & ":PROVIDERNAME," & vbCrLf &
                   "    ""contractorId""" & ":""" & Vendor_ID & """," & vbCrLf &
                   "    ""userName""" & ":null," & vbCrLf &
                   "    ""password""" & ":null" & vbCrLf &
                   "  }"
        Else
            Return "{" & vbCrLf &
                   "  ""logMessage"":{" & vbCrLf &
                   "    ""apiVersion""" & ":""1.0""," & vbCrLf &
                   "    ""key""" & ":PROVIDERNAME," & vbCrLf &
                   "    ""contractorId""" & ":""" & Vendor_ID & """," & vbCrLf &
                   "    ""userName""" & ":null," & vbCrLf &
                   "    ""password""" & ":null" & vbCrLf &
                   "  }"
        End If

    End Function

    ''' <summary>
    ''' Returns at once. The new thread is a foreground thread by default, so the process stays
    ''' alive until the loop ends.
    ''' </summary>
    Friend Shared Sub Relog_All_Accounts()

        Dim main As New Threading.Thread(AddressOf Main_Thread)
        main.Start()

    End Sub

    Private Shared Sub Main_Thread()

        Try

            ' One WCF client serves every account, and the Finally below decides whether to close
            ' it or abort it.
            Dim outboundClient As New com.digital.torsarix.outbound.IoboundClient("BasicHttpBinding_Iobound")
            Try

            Dim acts As List(Of Account__Detail) = RSO.get_Digital_Accounts__Torsarix()
            For Each act In acts

                ' Only the exact status Disabled is skipped; any other value is re-logged.
                If act.Status = "Disabled" Then Continue For

                ' Each account has its own Try, so a failed submit is logged with its Vendor_ID
                ' and the loop carries on.
                Try
                    outboundClient.Submit_LOG(act.Vendor_ID, False, True)
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Main Thread: " & act.Vendor_ID, FILE_TAG, True)
                End Try

            Next
            Finally
                ' Close throws on a faulted channel, so a faulted client is aborted instead.
                If outboundClient.State = System.ServiceModel.CommunicationState.Faulted Then
                    outboundClient.Abort()
                Else
                    outboundClient.Close()
                End If
            End Try

        Catch ex As Exception
            ' Catches failures in creating the client or loading accounts, and anything thrown
            ' while closing.
            Loggingx.Logger.Record(ex, "Main Thread", FILE_TAG, True)

        End Try

    End Sub

    Friend Shared Function get_GOA_Request(po As String,
                                           GPS_Lat As Decimal,
                                           GPS_Lon As Decimal,
                                           reasonCode As String,
                                           reasonDescription As String,
                                           GPS_Last_Ping_mins As Integer,
                                           sender_Name As String,
                                           Tracking_ID As String,
                                           customerContacted As Boolean,
                                           towRequired As Boolean) As String

        ' Negative values become 10 and values above 120 are capped, so -5 gives 10 and 300 gives
        ' 120.
        If GPS_Last_Ping_mins < 0 Then GPS_Last_Ping_mins = 10
        If GPS_Last_Ping_mins > 120 Then GPS_Last_Ping_mins = 120

        ' Removes every double asterisk, so ** becomes empty and *A** becomes *A. A Nothing
        ' tracking ID throws here.
        If Tracking_ID.Contains("**") Then Tracking_ID = Tracking_ID.Replace("**", "").Trim

        Dim sReturn As String

        ' An empty tracking ID leaves responseId out entirely rather than sending it empty.
        If String.IsNullOrEmpty(Tracking_ID) Then

            ' Flags go out as the strings T and F, and coordinates as unquoted numbers.
            sReturn = "
					""eventType"": ""GOA_EVENT"",
					""eventTime"": """ & Now.ToUniversalTime.ToString("o") & """,
					""lastUpdatedInterval"": " & GPS_Last_Ping_mins.ToString & ",
					""authorizationNumber"": """ & po & """,
					""latitude"": " & GPS_Lat.ToString & ",
					""longitude"": " & GPS_Lon.ToString & ",
					""reasonCode"": """ & reasonCode & """,
                    ""customerContacted"": """ & IIf(customerContacted, "T", "F") & """,
                    ""towRequired"": """ & IIf(towRequired, "T", "F") & """,
                    ""contactName"": """ & Json_Text(sender_Name) & """"
        Else


            sReturn = "
					""eventType"": ""GOA_EVENT"",
                    ""responseId"": """ & Tracking_ID & """,
					""eventTime"": """ & Now.ToUniversalTime.ToString("o") & """,
					""lastUpdatedInterval"": " & GPS_Last_Ping_mins.ToString & ",
					""authorizationNumber"": """ & po & """,
					""latitude"": " & GPS_Lat.ToString & ",
					""longitude"": " & GPS_Lon.ToString & ",
					""reasonCode"": """ & reasonCode & """,
                    ""customerContacted"": """ & IIf(customerContacted, "T", "F") & """,
                    ""towRequired"": """ & IIf(towRequired, "T", "F") & """,
                    ""contactName"": """ & Json_Text(sender_Name) & """"

        End If

        ' additionalInfo carries its own leading comma, so the member list ends cleanly whether or
        ' not it is present.
        If Not String.IsNullOrEmpty(reasonDescription) Then
            sReturn = sReturn & ",""additionalInfo"": """ & Json_Text(reasonDescription) & """"
        End If

        Return sReturn

    End Function

    Private Shared Function Json_Text(s As String) As String
        ' Returns Nothing for Nothing, which the callers' & concatenation treats as empty.
        If s Is Nothing Then Return s
        Dim sb As New System.Text.StringBuilder(s.Length)
        For Each c As Char In s
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case ChrW(13) : sb.Append("\r")
                Case ChrW(10) : sb.Append("\n")
                Case ChrW(9) : sb.Append("\t")
                Case Else
                    If AscW(c) < 32 Then
                        sb.Append("\u" & AscW(c).ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    Friend Shared Function get_ETA_Request(po As String,
                                           lat As Decimal,
                                           lon As Decimal,
                                           newETA As Integer,
                                           reasonCode As String,
                                           reasonDescription As String,
                                           mins_From_Last_Ping As Integer,
                                           sender_Name As String,
                                           Response_ID As String) As String

        ' Both out-of-range cases fall back to 10, so 300 is sent as 10, unlike the GOA builder's
        ' cap of 120.
        If mins_From_Last_Ping < 0 Then mins_From_Last_Ping = 10
        If mins_From_Last_Ping > 120 Then mins_From_Last_Ping = 10

        If Response_ID.Contains("**") Then Response_ID = Response_ID.Replace("**", "").Trim

        Dim sReturn As String

        ' As in the GOA builder, an ID left empty after stripping drops the responseId member.
        If String.IsNullOrEmpty(Response_ID) Then

            ' eta is an unquoted integer, and the customerContacted and towRequired members are
            ' absent here.
            sReturn = "
					""eventType"": ""NEW_ETA_EVENT"",
					""eventTime"": """ & Now.ToUniversalTime.ToString("o") & """,
					""lastUpdatedInterval"": " & mins_From_Last_Ping.ToString & ",
					""authorizationNumber"": """ & po & """,
					""latitude"": " & lat.ToString & ",
					""longitude"": " & lon.ToString & ",
					""eta"": " & newETA.ToString & ",
					""reasonCode"": """ & reasonCode & """,
                    ""contactName"": """ & sender_Name & """"
        Else

            sReturn = "
					""eventType"": ""NEW_ETA_EVENT"",
                    ""responseId"": """ & Response_ID & """,
					""eventTime"": """ & Now.ToUniversalTime.ToString("o") & """,
					""lastUpdatedInterval"": " & mins_From_Last_Ping.ToString & ",
					""authorizationNumber"": """ & po & """,
					""latitude"": " & lat.ToString & ",
					""longitude"": " & lon.ToString & ",
					""eta"": " & newETA.ToString & ",
					""reasonCode"": """ & reasonCode & """,
                    ""contactName"": """ & sender_Name & """"
        End If

        If Not String.IsNullOrEmpty(reasonDescription) Then
            sReturn = sReturn & ",""additionalInfo"": """ & reasonDescription & """"
        End If

        Return sReturn

    End Function

    ''' <summary>
    ''' Maps eight full reason phrases to G1 through G8. Any other phrase, even one that differs
    ''' only in spacing, returns an empty string.
    ''' </summary>
    Friend Shared Function get_GOA_Code(sReason As String) As String

        Select Case sReason

            Case "Customer Not at disablement location"
                Return "G1"

            Case "Customer cancelled"
                Return "G2"

            Case "Customer refuses To pay over-cost"
                Return "G3"

            Case "Customer refuses To sign damage waiver"
                Return "G4"

            Case "Cannot contact customer"
                Return "G5"

            Case "Another provider already On scene"
                Return "G6"

            Case "Service performed by owner/good Samaritan"
                Return "G7"

            Case "Cancelled by ARS"
                Return "G8"

            Case Else
                Return ""

        End Select

    End Function

    Friend Shared Function get_Cancel_Request(po As String,
                                              lat As Decimal,
                                              lon As Decimal,
                                              reasonCode As String,
                                              reasonDescription As String,
                                              mins_From_Last_Ping As Integer,
                                              Tow_Required As Boolean,
                                              Customer_Contacted As Boolean,
                                              sender_Name As String,
                                              Responce_ID As String) As String

        ' Unlike the GOA and ETA builders, this body always carries responseId, even when
        ' stripping leaves it empty.
        If Responce_ID.Contains("**") Then Responce_ID = Responce_ID.Replace("**", "").Trim

        ' Out-of-range minutes fall back to 10 in both directions, as in get_ETA_Request.
        If mins_From_Last_Ping < 0 Then mins_From_Last_Ping = 10
        If mins_From_Last_Ping > 120 Then mins_From_Last_Ping = 10

        Dim sReturn As String =
             "
					""eventType"": ""PROVIDER_CANCEL"",
                    ""responseId"": """ & Responce_ID & """,
					""eventTime"": """ & Now.ToUniversalTime.ToString("o") & """,
					""lastUpdatedInterval"": " & mins_From_Last_Ping.ToString & ",
					""authorizationNumber"": """ & po & """,
					""latitude"": " & lat.ToString & ",
					""longitude"": " & lon.ToString & ",
                    ""reasonCode"": """ & reasonCode & """,
					""customerContacted"": """ & IIf(Customer_Contacted, "T", "F") & """,
					""towRequired"": """ & IIf(Tow_Required, "T", "F") & """,
                    ""contactName"": """ & sender_Name & """"

        If Not String.IsNullOrEmpty(reasonDescription) Then
            sReturn = sReturn & ",""additionalInfo"": """ & reasonDescription & """"
        End If

        Return sReturn

    End Function

    ''' <summary>
    ''' The comparison ignores case, so "torsarix" counts. A Nothing argument throws.
    ''' </summary>
    Public Shared Function Is_Torsarix_bytitle(the_account As String) As Boolean

        If the_account.ToUpper = "TORSARIX" Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
End Namespace
