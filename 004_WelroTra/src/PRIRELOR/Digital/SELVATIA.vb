' Builds JSON message text for dispatch exchanges with a fixed set of accounts, and sends such
' text through Outbound.Actions.send_Packet, with each send_ function using its own numeric code.
' get_Client_ID maps account names to client codes, and is_SELVATIA accepts exactly the same seven
' names, so the two lists must be edited together. Each builder takes a call detail, a
' Digital__Detail, or loose fields plus a SELVATIA_Account_Tracking_ID whose Disp_ID becomes the
' DispatchID. It returns a plain string, which the matching send_ function accepts. No state is
' shared between calls; every send_ function catches its own exceptions, logs them under FILE_TAG
' and reports False.
Namespace PRIRELOR.Digital
Class SELVATIA
    ''' <summary>
    ''' Identifies this class as the source in every Logger.Record call below.
    ''' </summary>
    Const FILE_TAG As String = "SELVATIA"
    Friend Shared Sub Setup()

    End Sub
    ''' <summary>
    ''' get_Packet__Initiated_Requests maps each member to a MessageType string of the same spelling
    ''' and also uses the member to decide which optional fields follow; a new member needs its own
    ''' Case there or that builder throws.
    ''' </summary>
    Public Enum Initiated_Request___Message_Type
        ProviderCancel
        GOANeeded
        ExtendETA
        AdditionalService
        ServiceFailed
        SetETA
    End Enum
    ''' <summary>
    ''' send_Resource picks a packet code from this value, one code per member; a value with no
    ''' matching Case sends nothing and returns False.
    ''' </summary>
    Public Enum Resource_Type
        Resource_Available
        Resource_Unavailable
        Resource_Location
    End Enum
    ''' <summary>
    ''' Matching is case-insensitive because the input is upper-cased first, so "road america"
    ''' becomes "ROAD AMERICA" and returns "RDAM". A name that is not listed returns an empty
    ''' string, and a Nothing account throws on ToUpper. The names here must match those in
    ''' is_SELVATIA.
    ''' </summary>
    Friend Shared Function get_Client_ID(account As String) As String
        Select Case account.ToUpper
            Case "ALLIED" : Return "ADS"
            Case "OBNOLIO" : Return "GCOAPI"
            Case "ROAD AMERICA" : Return "RDAM"
            Case "QUEST" : Return "QUEST"
            Case "NATION SAFE DRIVERS" : Return "NSD"
            Case "USAC" : Return "USAC"
            Case "ROADSIDE PROTECT" : Return "RP"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' True for exactly the seven names that get_Client_ID maps, so is_SELVATIA(x) is True whenever
    ''' get_Client_ID(x) is non-empty; for example "Usac" upper-cases to "USAC" and passes.
    ''' </summary>
    Friend Shared Function is_SELVATIA(account As String) As Boolean
        Select Case account.ToUpper
            Case "ALLIED", "OBNOLIO", "ROAD AMERICA", "QUEST", "NATION SAFE DRIVERS", "USAC", "ROADSIDE PROTECT"
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Case-insensitive single-name test; "obnolio" returns True. A Nothing account throws on
    ''' ToUpper rather than returning False.
    ''' </summary>
    Friend Shared Function is_OBNOLIO(account As String) As Boolean
        Return account.ToUpper = "OBNOLIO"
    End Function

#Region "Output Packets"
    ''' <summary>
    ''' The send_ functions share one pattern: pass the packet, with False as the second array
    ''' element, to send_Packet under a fixed code, then convert the reply text with sBool. rtrn
    ''' starts False, so any exception is logged and the caller sees False.
    ''' </summary>
    Friend Shared Function send_DispResp(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            ' Code 12200 is used only here; each sender in this class has a distinct code, and
            ' changing one reroutes that message.
            Dim xRtrn As String = Outbound.Actions.send_Packet(12200, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Packet", FILE_TAG, True)
        End Try
        Return rtrn
    End Function

    ''' <summary>
    ''' Same send pattern as send_DispResp, under code 12100.
    ''' </summary>
    Friend Shared Function send_Channel(packet As String, quietly As Boolean) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12100, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Channel", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    ''' <summary>
    ''' Same send pattern, under code 12300.
    ''' </summary>
    Friend Shared Function send_DispatchStatus(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12300, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_DispatchStatus", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    ''' <summary>
    ''' Same send pattern, under code 12610; get_Service_Provider uses the neighbouring code 12620.
    ''' </summary>
    Friend Shared Function send_Service_Provider(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12610, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Service_Provider", FILE_TAG, True)
        End Try
        Return rtrn
    End Function

#Region " Contractor Functions "
    ''' <summary>
    ''' This function and the others in this region keep the send pattern, with codes 12630 through
    ''' 12690 in steps of ten, each name having its own code.
    ''' </summary>
    Friend Shared Function send_Pre_Registrations(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12630, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Pre_Registrations", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_Login(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12640, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Login", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_Logout(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12650, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Logout", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_DeRegister(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12660, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_DeRegister", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_Disconect(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12670, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Disconect", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_Connect(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12680, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Connect", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    Friend Shared Function send_Register(packet As String) As Boolean
        Dim rtrn As Boolean = False
        Try
            Dim xRtrn As String = Outbound.Actions.send_Packet(12690, {packet, False})
            rtrn = sBool(xRtrn)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Register", FILE_TAG, True)
        End Try
        Return rtrn
    End Function
    ''' <summary>
    ''' Unlike the other senders, this returns the raw reply text from send_Packet instead of a
    ''' Boolean, so the caller parses it. An exception leaves the initial empty string, which
    ''' callers cannot tell apart from an empty reply.
    ''' </summary>
    Friend Shared Function get_Service_Provider(packet As String) As String
        Dim rtrn As String = ""
        Try
            rtrn = Outbound.Actions.send_Packet(12620, {packet, False})
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "get_Service_Provider", FILE_TAG, True)
        End Try

        Return rtrn
    End Function

#End Region

    ''' <summary>
    ''' rtrn stays False if rType matches no Case, and nothing is sent then. Otherwise each resource
    ''' kind goes out under its own code and the result follows the same sBool conversion as the
    ''' other senders.
    ''' </summary>
    Friend Shared Function send_Resource(packet As String, rType As Resource_Type) As Boolean
        Dim rtrn As Boolean = False
        Try
            Select Case rType
                Case Resource_Type.Resource_Available
                    Dim xRtrn As String = Outbound.Actions.send_Packet(12400, {packet, False})
                    rtrn = sBool(xRtrn)

                Case Resource_Type.Resource_Location
                    Dim xRtrn As String = Outbound.Actions.send_Packet(12500, {packet, False})
                    rtrn = sBool(xRtrn)

                Case Resource_Type.Resource_Unavailable
                    Dim xRtrn As String = Outbound.Actions.send_Packet(12600, {packet, False})
                    rtrn = sBool(xRtrn)

            End Select
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "send_Resource", FILE_TAG, True)
        End Try
        Return rtrn
    End Function

#End Region
#Region "Packets"
    ''' <summary>
    ''' Builds a DriverAssigned status packet for a call. DispatchID comes from the call's tracking
    ''' ID through SELVATIA_Account_Tracking_ID.Disp_ID, LocationID is the full vendor ID, and
    ''' ContractorID is the result of Cut on that vendor ID with ":". ClientID, position, driver and
    ''' phone are literal values in the string. cd is passed ByRef but is only read.
    ''' </summary>
    Friend Shared Function get_DriverAssigned(ByRef cd As Calls.Call__Detail) As String
        Dim a As New SELVATIA_Account_Tracking_ID(cd.Account__Tracking_ID)
        Dim Vendor_ID As String = cd.Account__Vendor_ID
        Dim Contractor_ID As String = Cut(Vendor_ID, ":")
        ' Each timestamp uses the "o" round-trip format in UTC. EventTimeUTC and SentTimeUTC call
        ' Now separately, so they can differ by a few ticks. GPSLastUpdateTimeUTC is set 30
        ' seconds before the current time. Latitude and Longitude are written unquoted, as JSON
        ' numbers.
        Dim rtrn As String = "{  " & vbCrLf &
                "" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & "GCOAPI" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Contractor_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & a.Disp_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "EventTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "SentTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Source" & Chr(34) & ": " & Chr(34) & "Automated" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "StatusType" & Chr(34) & ":" & Chr(34) & "DriverAssigned" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Latitude" & Chr(34) & ": " & "30.122499" & "," & vbCrLf &
                "" & Chr(34) & "Longitude" & Chr(34) & ": " & "-92.055292" & "," & vbCrLf &
                "" & Chr(34) & "GPSLastUpdateTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.AddSeconds(-30).ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Driver" & Chr(34) & ": " & Chr(34) & "driver01" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "DriverCellPhone" & Chr(34) & ": " & Chr(34) & "5550100123" & Chr(34) & " } "

        ' The text ends with " } " and has no trailing comma after DriverCellPhone, so it stays
        ' well-formed as long as none of the inserted IDs contains a quote.
        Return rtrn
    End Function
    ''' <summary>
    ''' Identical to get_DriverAssigned except that StatusType is "DispatchAccepted"; a change to
    ''' the shared fields should be made in both builders.
    ''' </summary>
    Friend Shared Function get_Dispatch_Assigned(ByRef cd As Calls.Call__Detail) As String
        Dim a As New SELVATIA_Account_Tracking_ID(cd.Account__Tracking_ID)
        Dim Vendor_ID As String = cd.Account__Vendor_ID
        ' ContractorID is derived from the vendor ID in the same way as in get_DriverAssigned,
        ' while LocationID keeps the whole vendor ID.
        Dim Contractor_ID As String = Cut(Vendor_ID, ":")
        'OBNOLIO
        Dim rtrn As String = "{  " & vbCrLf &
                "" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & "GCOAPI" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Contractor_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & a.Disp_ID & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "EventTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "SentTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Source" & Chr(34) & ": " & Chr(34) & "Automated" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "StatusType" & Chr(34) & ":" & Chr(34) & "DispatchAccepted" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Latitude" & Chr(34) & ": " & "30.122499" & "," & vbCrLf &
                "" & Chr(34) & "Longitude" & Chr(34) & ": " & "-92.055292" & "," & vbCrLf &
                "" & Chr(34) & "GPSLastUpdateTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.AddSeconds(-30).ToString("o") & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "Driver" & Chr(34) & ": " & Chr(34) & "driver01" & Chr(34) & "," & vbCrLf &
                "" & Chr(34) & "DriverCellPhone" & Chr(34) & ": " & Chr(34) & "5550100123" & Chr(34) & " } "

        Return rtrn
    End Function
    ''' <summary>
    ''' Takes no inputs; every value is a literal. CallsInProgress is an unquoted number and
    ''' Services is a JSON array of two strings, so this text is meant for send_Resource with
    ''' Resource_Available.
    ''' </summary>
    Friend Shared Function get_Packet__Resource_Available() As String
        Dim rtrn As String =
        "{     " & Chr(34) & "TaxID" & Chr(34) & ": " & Chr(34) & "11-1100110" & Chr(34) & ", " & vbCrLf &
            Chr(34) & "Driver" & Chr(34) & ": " & Chr(34) & "driver01" & Chr(34) & ", " & vbCrLf &
           Chr(34) & "DriverCellPhone" & Chr(34) & ": " & Chr(34) & "555-010-0123" & Chr(34) & ", " & vbCrLf &
           Chr(34) & "CallsInProgress" & Chr(34) & ": " & "1" & ", " & vbCrLf &
           Chr(34) & "Equipment" & Chr(34) & ": " & Chr(34) & "MinorRoadService" & Chr(34) & "," & vbCrLf &
           Chr(34) & "Services" & Chr(34) & ": " & "[" & Chr(34) & "Lockout" & Chr(34) & "," & Chr(34) & "FlatTire" & Chr(34) & "     ]" & " }"

        Return rtrn
    End Function
    ''' <summary>
    ''' Minimal two-field packet built from literals, matching the Resource_Unavailable case of
    ''' send_Resource.
    ''' </summary>
    Friend Shared Function get_Packet__Resource_Unavailable() As String
        Dim rtrn As String =
        "{   " & vbCrLf &
            Chr(34) & "TaxID" & Chr(34) & ": " & Chr(34) & "11-1100110" & Chr(34) & "," & vbCrLf &
            Chr(34) & "Driver" & Chr(34) & ": " & Chr(34) & "driver01" & Chr(34) & " } "

        Return rtrn
    End Function
    ''' <summary>
    ''' Only GPSLastUpdateTimeUTC changes between calls; it holds the current UTC time in round-trip
    ''' format, and the coordinates are unquoted numbers.
    ''' </summary>
    Friend Shared Function get_Packet__Resource_Location() As String
        Dim rtrn As String =
        "{  " & vbCrLf &
            Chr(34) & "TaxID" & Chr(34) & ": " & Chr(34) & "11-1100110" & Chr(34) & ",  " & vbCrLf &
            Chr(34) & "Driver" & Chr(34) & ": " & Chr(34) & "driver01" & Chr(34) & ",   " & vbCrLf &
            Chr(34) & "GPSLastUpdateTimeUTC" & Chr(34) & ": " & Chr(34) & Now.ToUniversalTime.ToString("o") & Chr(34) & ",   " & vbCrLf &
            Chr(34) & "Latitude" & Chr(34) & ": " & "30.122499" & ",  " & vbCrLf &
            Chr(34) & "Longitude" & Chr(34) & ": " & "-92.055292" & " } "

        Return rtrn
    End Function
    ''' <summary>
    ''' Builds one of six driver-initiated messages from caller-supplied values. ClientID and
    ''' ContractorID come from da, with ContractorID taken as da.Vendor_ID unchanged rather than
    ''' through Cut, and MessageKey is always empty. The fields after MessageText depend on sType.
    ''' </summary>
    Friend Shared Function get_Packet__Initiated_Requests(ByVal DispatchID As String, ByVal da As Account__Detail, ByVal zipcode As String, ByVal reason As String, ByVal description As String, ByVal eta_extended_by As Integer, service As String, ByVal sType As Initiated_Request___Message_Type) As String
        Dim rtrn As String = ""
        Dim Message_Type As String = ""
        ' The enum-to-text mapping runs before any text is built, so an out-of-range sType, for
        ' example an integer cast to the enum, throws here without producing partial output.
        Select Case sType
            Case Initiated_Request___Message_Type.AdditionalService
                Message_Type = "AdditionalService"
            Case Initiated_Request___Message_Type.ExtendETA
                Message_Type = "ExtendETA"
            Case Initiated_Request___Message_Type.GOANeeded
                Message_Type = "GOANeeded"
            Case Initiated_Request___Message_Type.ProviderCancel
                Message_Type = "ProviderCancel"
            Case Initiated_Request___Message_Type.ServiceFailed
                Message_Type = "ServiceFailed"
            Case Initiated_Request___Message_Type.SetETA
                Message_Type = "SetETA"
            Case Else
                Throw New Exception("Invalid Message_Type")
        End Select

        'Begin Packet
        rtrn = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & da.Client_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & da.Vendor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & "" & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & DispatchID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageText" & Chr(34) & ": " & Chr(34) & description & Chr(34)

        ' Field selection traced by type: AdditionalService adds only ServiceName. SetETA adds
        ' neither branch. GOANeeded, ProviderCancel, ServiceFailed and ExtendETA add Reason and
        ' ZipCode.
        If sType = Initiated_Request___Message_Type.AdditionalService Then
            rtrn &= "," & Chr(34) & "ServiceName" & Chr(34) & ": " & Chr(34) & service & Chr(34)
        ElseIf sType <> Initiated_Request___Message_Type.SetETA Then
            rtrn &= "," & Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & reason & Chr(34)

            rtrn &= "," & Chr(34) & "ZipCode" & Chr(34) & ": " & Chr(34) & zipcode & Chr(34)
        End If

        ' Only ExtendETA and SetETA add ETA, and it is written as a quoted string. For example,
        ' ExtendETA with eta_extended_by 10 ends with Reason, ZipCode and "ETA": "10".
        If sType = Initiated_Request___Message_Type.ExtendETA Or sType = Initiated_Request___Message_Type.SetETA Then rtrn &= "," & Chr(34) & "ETA" & Chr(34) & ": " & Chr(34) & eta_extended_by.ToString() & Chr(34)

        'end packet
        rtrn &= "}"

        Return rtrn
    End Function

    ''' <summary>
    ''' ClientID comes from get_Client_ID(cd.RCName), so an RCName outside the seven known names
    ''' writes an empty ClientID. DispatchID and LocationID follow on the same line of text, and
    ''' ServiceName is the literal "Lockout".
    ''' </summary>
    Friend Shared Function get_Packet__AdditionalService(ByVal cd As Calls.Call__Detail) As String
        Dim a As New SELVATIA_Account_Tracking_ID(cd.Account__Tracking_ID)
        Dim Vendor_ID As String = cd.Account__Vendor_ID
        Dim Contractor_ID As String = Cut(Vendor_ID, ":")
        ' The string is closed by the "}" appended in the Return, so a field added later must go
        ' before that point and start with a comma.
        Dim Message_Type As String = "AdditionalService"
        'Begin Packet
        Dim rtrn As String = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & get_Client_ID(cd.RCName) & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Contractor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & "" & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & a.Disp_ID & Chr(34) & "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) &
            "," & Chr(34) & "ServiceName" & Chr(34) & ": " & Chr(34) & "Lockout" & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' Same envelope as get_Packet__AdditionalService, but with MessageType "ServiceFailed" and a
    ''' literal Reason in place of ServiceName.
    ''' </summary>
    Friend Shared Function get_Packet__ServiceFailed(ByVal cd As Calls.Call__Detail) As String
        Dim a As New SELVATIA_Account_Tracking_ID(cd.Account__Tracking_ID)
        Dim Vendor_ID As String = cd.Account__Vendor_ID
        Dim Contractor_ID As String = Cut(Vendor_ID, ":")
        Dim Message_Type As String = "ServiceFailed"
        'Begin Packet
        Dim rtrn As String = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & get_Client_ID(cd.RCName) & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Contractor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & "" & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & a.Disp_ID & Chr(34) & "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) &
            "," & Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & "No Spare" & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' ClientID comes from get_Client_ID(cd.RCName), as in the other cd-based builders.
    ''' ContractorID is the Cut of the vendor ID.
    ''' </summary>
    Friend Shared Function get_Packet__SetETA(cd As Calls.Call__Detail) As String
        Dim a As New SELVATIA_Account_Tracking_ID(cd.Account__Tracking_ID)
        Dim Vendor_ID As String = cd.Account__Vendor_ID
        Dim Contractor_ID As String = Cut(Vendor_ID, ":")
        Dim rtrn As String = ""
        Dim Message_Type As String = "SetETA"
        'Begin Packet
        rtrn = If("{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & get_Client_ID(cd.RCName) & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Contractor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & "" & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34), "")

        ' LocationID is added only for a non-empty vendor ID, and it is appended with a leading
        ' comma, so the object stays valid either way.
        If Not String.IsNullOrEmpty(Vendor_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34)

        ' ZipCode and ETA are literal quoted strings, not values taken from cd.
        rtrn &= "," & Chr(34) & "ZipCode" & Chr(34) & ": " & Chr(34) & "70508" & Chr(34)
        rtrn &= "," & Chr(34) & "ETA" & Chr(34) & ": " & Chr(34) & "55" & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' ContractorID is the Vendor_ID argument as given. There is no MessageKey field here, unlike
    ''' the other message builders. Reason is always the literal "Traffic".
    ''' </summary>
    Friend Shared Function get_Packet__ExtendETA(ByVal x As SELVATIA_Account_Tracking_ID,
                                            ByVal reason As String,
                                            ByVal description As String,
                                            ByVal eta_extended_by As Integer, '10
                                            ByVal Client_ID As String,
                                            ByVal Vendor_ID As String,
                                            ByVal Club_Loc_ID As String) As String
        Dim rtrn As String = ""
        Dim Message_Type As String = "ExtendETA"
        'Begin Packet
        rtrn = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & x.Disp_ID & Chr(34)

        rtrn &= "," & Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & "Traffic" & Chr(34)
        ' The extension is written as a quoted string; eta_extended_by 10 becomes "ETA": "10".
        rtrn &= "," & Chr(34) & "ETA" & Chr(34) & ": " & Chr(34) & eta_extended_by.ToString & Chr(34)
        ' LocationID is appended last and only when Club_Loc_ID is non-empty; because every
        ' addition starts with its own comma, skipping it leaves valid text.
        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' Builds the common envelope and then a nested Message object with Version 1 and RequestType
    ''' "AdditionalService". MessageKey carries Call_UID. Fields are joined without line breaks,
    ''' unlike most other builders here.
    ''' </summary>
    Friend Shared Function get_Packet__Additional_Service_Request(ByVal x As SELVATIA_Account_Tracking_ID,
                                                         ByVal Category As String,
                                                         ByVal Service As String,
                                                         ByVal Reason As String,
                                                         ByVal Client_ID As String,
                                                         ByVal Vendor_ID As String,
                                                         ByVal Club_Loc_ID As String,
                                                         Call_UID As String) As String

        'Message ->
        '    (Common)
        '    “ClientID”:
        '    “ContractorID”:
        '    “LocationID”:
        '    “MessageKey”:
        '    “DispatchID”:
        '    (Individual)
        '    “Message”:
        '    {
        '        “Version”: 1
        '        “RequestType”: Infolail - Initiated by Carrier Driver to indicate something is wrong (OOB condition for instance) at the Carrier Driver’s location OR Alert - an unexpected and un documented carrier driver activity
        '        Alert: GPSDisable, GPSLow, DriverEnteringOOBCL, DriverExitingOOBCL
        '        (Alert has no other data fields)
        '        One or more of the following exist Infofall or empty if Alert
        '        “ServiceCategory”: NA, Lockout, Tow, Starting/Battery, RD, Tire, Other NA = No Category Selected
        '        “ServiceName”: Any string matching a service that can be requested by the Service Provider
        '        “Reason”:
        '    }
        Dim rtrn As String = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & Call_UID & Chr(34) & "," &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & x.Disp_ID & Chr(34) & ""

        ' The optional LocationID is placed before the nested object, so it stays a top-level
        ' field.
        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)
        ' Only Reason goes through JSON.XML_or_JSON before insertion; Category and Service are
        ' inserted as given.
        Reason = JSON.XML_or_JSON(Reason)
        rtrn &= ",""Message"":  { "
        rtrn &= Chr(34) & "Version" & Chr(34) & ": 1," &
               Chr(34) & "RequestType" & Chr(34) & ": " & Chr(34) & "AdditionalService" & Chr(34) & "," &
               Chr(34) & "ServiceCategory" & Chr(34) & ":" & Chr(34) & Category & Chr(34) & "," &
               Chr(34) & "ServiceName" & Chr(34) & ": " & Chr(34) & Service & Chr(34) & "," &
               Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & Reason & Chr(34)
        ' Closes the nested Message; the Return then adds the outer closing brace, so two braces
        ' end the text.
        rtrn &= "}"
        'end packet
        Return rtrn & "}"
    End Function

    ''' <summary>
    ''' Same envelope and nesting as get_Packet__Additional_Service_Request, but RequestType is
    ''' "InfoRequest" and only Reason is written inside Message; Category and Service do not appear
    ''' in the output.
    ''' </summary>
    Friend Shared Function get_Packet__Message_General_Request(ByVal x As SELVATIA_Account_Tracking_ID,
                                                     ByVal Category As String,
                                                     ByVal Service As String,
                                                     ByVal Reason As String,
                                                     ByVal Client_ID As String,
                                                     ByVal Vendor_ID As String,
                                                     ByVal Club_Loc_ID As String,
                                                     Call_UID As String) As String

        'Message ->
        '    (Common)
        '    “ClientID”:
        '    “ContractorID”:
        '    “LocationID”:
        '    “MessageKey”:
        '    “DispatchID”:
        '    (Individual)
        '    “Message”:
        '    {
        '        “Version”: 1
        '        “RequestType”: Infolail - Initiated by Carrier Driver to indicate something is wrong (OOB condition for instance) at the Carrier Driver’s location OR Alert - an unexpected and un documented carrier driver activity
        '        Alert: GPSDisable, GPSLow, DriverEnteringOOBCL, DriverExitingOOBCL
        '        (Alert has no other data fields)
        '        One or more of the following exist Infofall or empty if Alert
        '        “ServiceCategory”: NA, Lockout, Tow, Starting/Battery, RD, Tire, Other NA = No Category Selected
        '        “ServiceName”: Any string matching a service that can be requested by the Service Provider
        '        “Reason”:
        '    }
        Dim rtrn As String = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & Call_UID & Chr(34) & "," &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & x.Disp_ID & Chr(34) & ""

        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)

        ' Reason goes through the same JSON.XML_or_JSON call as in the additional-service builder
        ' before being placed in quotes.
        Reason = JSON.XML_or_JSON(Reason)
        rtrn &= ",""Message"":  { "
        rtrn &= Chr(34) & "Version" & Chr(34) & ": 1," &
               Chr(34) & "RequestType" & Chr(34) & ": " & Chr(34) & "InfoRequest" & Chr(34) & "," &
               Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & Reason & Chr(34)
        rtrn &= "}"
        'end packet
        Return rtrn & "}"
    End Function

    ''' <summary>
    ''' A GOANeeded message with Call_UID as MessageKey and the caller's reason. The optional
    ''' LocationID comes last, so absent and present cases both close cleanly with the final brace.
    ''' </summary>
    Friend Shared Function get_Packet__GOA(ByVal x As SELVATIA_Account_Tracking_ID,
                                      ByVal reason As String,
                                      ByVal description As String,
                                      ByVal Client_ID As String,
                                      ByVal Vendor_ID As String,
                                      ByVal Club_Loc_ID As String,
                                      Call_UID As String) As String
        Dim rtrn As String = ""
        Dim Message_Type As String = "GOANeeded"
        'Begin Packet
        rtrn = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & Call_UID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & x.Disp_ID & Chr(34)

        rtrn &= "," & Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & reason & Chr(34)
        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' A ProviderCancel message that, unlike the GOA builder, also carries description as
    ''' MessageText and takes MessageKey directly from the caller.
    ''' </summary>
    Friend Shared Function get_Packet__ProviderCancel(ByVal x As SELVATIA_Account_Tracking_ID,
                                      ByVal reason As String,
                                      ByVal description As String,
                                      ByVal Client_ID As String,
                                      ByVal Vendor_ID As String,
                                      ByVal Club_Loc_ID As String,
                                      ByVal MessageKey As String) As String
        Dim rtrn As String = ""
        Dim Message_Type As String = "ProviderCancel"
        'Begin Packet
        rtrn = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & MessageKey & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & x.Disp_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageText" & Chr(34) & ": " & Chr(34) & description & Chr(34)

        ' Reason always follows MessageText, and LocationID is appended after it only when
        ' Club_Loc_ID is non-empty.
        rtrn &= "," & Chr(34) & "Reason" & Chr(34) & ": " & Chr(34) & reason & Chr(34)
        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function
    ''' <summary>
    ''' Builds a ServiceFailed message from a raw tracking ID string. The tracking ID is wrapped in
    ''' SELVATIA_Account_Tracking_ID here to obtain Disp_ID. Only the envelope, MessageText and an
    ''' optional LocationID are written, with MessageKey left empty.
    ''' </summary>
    Friend Shared Function get_Packet__Job_Failed(ByVal Tracking_ID As String,
                                      ByVal zipcode As String,
                                      ByVal reason As String,
                                      ByVal description As String,
                                      ByVal eta_extended_by As Integer,
                                      service As String,
                                      ByVal sType As Initiated_Request___Message_Type,
                                      ByVal Client_ID As String,
                                      ByVal Vendor_ID As String,
                                      ByVal Club_Loc_ID As String) As String
        Dim rtrn As String = ""
        Dim Message_Type As String = ""
        Dim a As New SELVATIA_Account_Tracking_ID(Tracking_ID)
        ' MessageType is always "ServiceFailed" whatever sType is passed.
        Message_Type = "ServiceFailed"
        'Begin Packet
        rtrn = "{" & Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & Client_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & Vendor_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageKey" & Chr(34) & ": " & Chr(34) & "" & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageType" & Chr(34) & ": " & Chr(34) & Message_Type & Chr(34) & "," & vbCrLf &
            Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & a.Disp_ID & Chr(34) & "," & vbCrLf &
            Chr(34) & "MessageText" & Chr(34) & ": " & Chr(34) & description & Chr(34)

        If Not String.IsNullOrEmpty(Club_Loc_ID) Then rtrn &= "," & Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & Club_Loc_ID & Chr(34)

        'end packet
        Return rtrn & "}"
    End Function

    ''' <summary>
    ''' Builds the manual acceptance reply for an offered job from da, naming the provider by the
    ''' local display name and phone contact. ETA is inserted without quotes, so the caller must
    ''' pass text that is already a valid JSON value, for example "45" yields "ETA": 45.
    ''' </summary>
    Friend Shared Function get_Packet__Accepted(ByVal da As Digital__Detail, ByVal ETA As String, Optional Offer_Amt As Decimal = 0) As String
        Dim rtrn As String = ""
        ' If() turns a Nothing setting into an empty string, so the next line handles both Nothing
        ' and empty with the same fixed fallback number.
        Dim contact As String = If(My.Settings.Center_Contact, "")
        If String.IsNullOrEmpty(contact) Then contact = "111-111-1111"
        rtrn &= "{"

        rtrn &= Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & da.Client_ID & Chr(34) & ","
        rtrn &= Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & da.Contractor_ID & Chr(34) & ","
        ' LocationID is written only for a non-empty Club_Loc_ID and carries its own trailing
        ' comma, so the comma sequence stays valid either way.
        If Not String.IsNullOrEmpty(da.Club_Loc_ID) Then rtrn &= Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & da.Club_Loc_ID & Chr(34) & ","
        rtrn &= Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & da.DispatchID & Chr(34) & ","
        rtrn &= Chr(34) & "JobID" & Chr(34) & ": " & Chr(34) & da.JobID & Chr(34) & ","
        rtrn &= Chr(34) & "Source" & Chr(34) & ": " & Chr(34) & "Manual" & Chr(34) & ","
        rtrn &= Chr(34) & "ProviderPhoneNumber" & Chr(34) & ": " & Chr(34) & contact & Chr(34) & ","
        rtrn &= Chr(34) & "ProviderContactName" & Chr(34) & ": " & Chr(34) & mod_Local.My_Settings.MeMe.Display_Name & Chr(34) & ","
        rtrn &= Chr(34) & "ServiceProviderResponse" & Chr(34) & ": " & Chr(34) & "Accepted" & Chr(34) & ","
        ' ETA is the last mandatory field and has no trailing comma; any optional field must
        ' therefore begin with its own comma, as the offer amount does.
        rtrn &= Chr(34) & "ETA" & Chr(34) & ": " & ETA & ""

        ' An offer of 0, the default, or any negative amount is omitted. A positive one is written
        ' as an unquoted number from Decimal.ToString, for example 75.50 becomes
        ' "ProviderJobOfferAmount": 75.50.
        If Offer_Amt > 0 Then
            rtrn &= "," & Chr(34) & "ProviderJobOfferAmount" & Chr(34) & ": " & Offer_Amt.ToString
        End If
        rtrn &= "}"

        Return rtrn
    End Function
    ''' <summary>
    ''' Mirrors get_Packet__Accepted up to ServiceProviderResponse, then writes "Rejected" and a
    ''' literal RejectDescription of "Other" in place of ETA and offer.
    ''' </summary>
    Friend Shared Function get_Packet__Reject(ByVal da As Digital__Detail, Rejection As String) As String
        Dim rtrn As String = ""
        Dim contact As String = If(My.Settings.Center_Contact, "")
        If String.IsNullOrEmpty(contact) Then contact = "111-111-1111"
        rtrn &= "{"

        rtrn &= Chr(34) & "ClientID" & Chr(34) & ": " & Chr(34) & da.Client_ID & Chr(34) & ","
        rtrn &= Chr(34) & "ContractorID" & Chr(34) & ": " & Chr(34) & da.Contractor_ID & Chr(34) & ","
        If Not String.IsNullOrEmpty(da.Club_Loc_ID) Then rtrn &= Chr(34) & "LocationID" & Chr(34) & ": " & Chr(34) & da.Club_Loc_ID & Chr(34) & ","
        rtrn &= Chr(34) & "DispatchID" & Chr(34) & ": " & Chr(34) & da.DispatchID & Chr(34) & ","
        rtrn &= Chr(34) & "JobID" & Chr(34) & ": " & Chr(34) & da.JobID & Chr(34) & ","
        rtrn &= Chr(34) & "Source" & Chr(34) & ": " & Chr(34) & "Manual" & Chr(34) & ","
        rtrn &= Chr(34) & "ProviderPhoneNumber" & Chr(34) & ": " & Chr(34) & contact & Chr(34) & ","
        rtrn &= Chr(34) & "ProviderContactName" & Chr(34) & ": " & Chr(34) & mod_Local.My_Settings.MeMe.Display_Name & Chr(34) & ","
        rtrn &= Chr(34) & "ServiceProviderResponse" & Chr(34) & ": " & Chr(34) & "Rejected" & Chr(34) & ","
        ' This is the final field, so it has no trailing comma before the closing brace that
        ' follows.
        rtrn &= Chr(34) & "RejectDescription" & Chr(34) & ": " & Chr(34) & "Other" & Chr(34)


        rtrn &= "}"

        Return rtrn
    End Function
#End Region
End Class
End Namespace
