Imports System.Xml.Serialization
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Outbound
Imports System.IO

Namespace PRIRELOR.Extern
    ''' <summary>
    ''' Sends jobs, account and location setup requests to a remote service through one shared
    ''' client, and sends close notices through Outbound.Actions.
    ''' </summary>
    Public Class Lanmenix

        ''' <summary>
        ''' Target user ID that direct_Direct_Tech always sends to.
        ''' </summary>
        Friend Const Lanmenix_Direct_ID = "27382"

        Private Const JID As String = "LANMENIX_APP_ID_PLACEHOLDER"
        Private Shared lanmenixOut As com.lanmenix.outbound.oboundiClient = Nothing


        ''' <summary>
        ''' Builds the client from the named endpoint configuration on first use and returns that
        ''' same instance on every later call.
        ''' </summary>
        Private Shared ReadOnly Property LanmenixConnection As com.lanmenix.outbound.oboundiClient
            Get
                If IsNothing(lanmenixOut) = True Then
                    lanmenixOut = New com.lanmenix.outbound.oboundiClient("BasicHttpsBinding_oboundi")
                End If
                Return lanmenixOut
            End Get
        End Property

#Region "Receive From LANMENIX"

        ''' <summary>
        ''' Sends request code 200 with targetUserID, reason and the piece of LocData that Cut
        ''' returns for the "*" marker, in that order.
        ''' </summary>
        Friend Shared Sub send_Cancel(ByVal reason As String, ByVal Call_UID As Guid, ByVal targetUserID As String, ByVal LocData As String)
            Const ENDING_MID As String = "*"
            Dim sJobID As String = Cut(LocData, ENDING_MID)
            If LanmenixConnection.Submit_Request(JID, 200, {targetUserID, reason, sJobID}) = "True" Then

            End If

        End Sub

        ''' <summary>
        ''' Sends packet 10000 with the tracking data cut at "*", the full address, the call GUID,
        ''' the location ID and the master account ID, in that order. When no master account maps to
        ''' the call's location (ID 0), nothing is sent.
        ''' </summary>
        Friend Shared Sub send_Close(ByVal c As Calls.Call__Detail)
            Const ENDING_MID As String = "*"
            Dim sLocData = c.Account__Tracking_ID

            sLocData = Cut(sLocData, ENDING_MID)
            Dim MA_ID As Long = MA_Mgr.getMA_ID__By_Loc_ID(c.Loc_ID)
            If MA_ID <> 0 Then

                Outbound.Actions.send_Packet(10000, {sLocData, c.Address_Full(), c.Call_UID.ToString(), CStr(c.Loc_ID), CStr(MA_ID)})


            End If
        End Sub

#End Region

#Region "Interact with WEB SERVICE"

        ''' <summary>
        ''' Code 100 request with an empty first field followed by targetnumber; the service reply
        ''' text is returned unchanged.
        ''' </summary>
        Friend Shared Function setup_User(ByVal locdata As String,
                                     ByVal targetnumber As String) As String

            Return LanmenixConnection.Submit_Request(JID, 100, {"", targetnumber})

        End Function

        ''' <summary>
        ''' Code 400 carries the created ID and the four-digit code; the reply string is left for
        ''' the caller to interpret.
        ''' </summary>
        Friend Shared Function Verify_Account(ByVal txtCreatedID As String, ByVal txt4DigitCode As String) As String
            Return LanmenixConnection.Submit_Request(JID, 400, {txtCreatedID, txt4DigitCode})

        End Function

        ''' <summary>
        ''' Code 300 carries, in order, the temporary ID, phone number, first name, last name and
        ''' address.
        ''' </summary>
        Friend Shared Function setup_Location(txtTempID As String, sPhoneNumber As String, txtFirstName As String, txtLastName As String, txtAddress As String) As String

            Return LanmenixConnection.Submit_Request(JID, 300, {txtTempID, sPhoneNumber, txtFirstName, txtLastName, txtAddress})

        End Function


        ''' <summary>
        ''' Job record sent as one delimited string; every field is text except MA_ID, Call_UID and
        ''' Loc_ID.
        ''' </summary>
        Private Class Lanmenix_New_Job

            Public description As String
            Public LANMENIX_Fraction As String
            Public LANMENIX_Fee As String
            Public targetID As String
            Public status As String
            Public myid As String


            Public priceToQuote As String
            Public notes As String
            Public address As String

            Public client_name As String
            Public client_phonenumber As String

            Public sched_active As String
            Public sched_date As String
            Public sched_date_timezone As String

            Public sched_duration As String
            Public sched_range As String
            Public sched_notes As String

            Public MA_ID As Long
            Public Call_UID As Guid
            Public Loc_ID As Long

            ''' <summary>
            ''' key_mid follows every field including the last, and key_end closes the record, so a
            ''' compiled job ends with key_mid then key_end.
            ''' </summary>
            Private Const key_mid As String = "oIw&"
            Private Const key_end As String = "V:Uuv"
            Function Compile() As String


                Return "" & description & key_mid & LANMENIX_Fraction & key_mid & LANMENIX_Fee & key_mid & targetID & key_mid & status & key_mid & myid & key_mid & priceToQuote & key_mid & notes & key_mid & address & key_mid & client_name & key_mid & client_phonenumber & key_mid & sched_active & key_mid & sched_date & key_mid & sched_date_timezone & key_mid & sched_duration & key_mid & sched_range & key_mid & sched_notes & key_mid & MA_ID & key_mid & Call_UID.ToString & key_mid & Loc_ID & key_mid & key_end
            End Function

            ''' <summary>
            ''' Takes the text up to key_end from sBlock, then pulls each field at key_mid in
            ''' Compile's order. The last three fields go through CLng, sGuid and CLng, so
            ''' non-numeric IDs make CLng throw.
            ''' </summary>
            Sub DeCompile(ByRef sBlock As String)

                Dim sData As String = Cut(sBlock, key_end)

                Me.description = Cut(sData, key_mid)
                Me.LANMENIX_Fraction = Cut(sData, key_mid)
                Me.LANMENIX_Fee = Cut(sData, key_mid)
                Me.targetID = Cut(sData, key_mid)
                Me.status = Cut(sData, key_mid)
                Me.myid = Cut(sData, key_mid)

                Me.priceToQuote = Cut(sData, key_mid)
                Me.notes = Cut(sData, key_mid)
                Me.address = Cut(sData, key_mid)

                Me.client_name = Cut(sData, key_mid)
                Me.client_phonenumber = Cut(sData, key_mid)
                Me.sched_active = Cut(sData, key_mid)

                Me.sched_date = Cut(sData, key_mid)
                Me.sched_date_timezone = Cut(sData, key_mid)
                Me.sched_duration = Cut(sData, key_mid)
                Me.sched_range = Cut(sData, key_mid)
                Me.sched_notes = Cut(sData, key_mid)
                Me.MA_ID = CLng(Cut(sData, key_mid))
                Me.Call_UID = sGuid(Cut(sData, key_mid))
                Me.Loc_ID = CLng(Cut(sData, key_mid))
            End Sub

        End Class

        ''' <summary>
        ''' Chooses the job's status text: Create gives "CREATE", Release gives "RELEASE" and
        ''' ReDirect gives "REDIRECT".
        ''' </summary>
        Enum Create_Types
            Create = 0
            Release = 1
            ReDirect = 2
        End Enum

        ''' <summary>
        ''' Sends the job to one Lanmenix user (targetID) as a new job: a tech of ours (p) with
        ''' his fee and fraction, or, without p, the direct account with neither.
        ''' </summary>
        Friend Shared Function direct_Tech(ByVal locjid As String, ByVal targetID As String, ByVal c As Calls.Call__Detail, Optional ByVal p As Personnel.Personnel__Detail = Nothing) As Boolean
            ' This path always sends with Create_Types.Create; the blank record gives
            ' direct_Specific_Tech a fee and a fraction to read.
            If IsNothing(p) Then
                p = New Personnel.Personnel__Detail
                p.LANMENIX_Fee = 0
                p.LANMENIX_Fraction_NEVERSEND = 0
            End If
            Return direct_Specific_Tech(locjid, targetID, c, p, Create_Types.Create)
        End Function

        ''' <summary>
        ''' Uses the same zero fee and fraction as direct_Tech without p, but always targets
        ''' Lanmenix_Direct_ID and lets the caller choose the status.
        ''' </summary>
        Friend Shared Function direct_Direct_Tech(ByVal locjid As String, ByVal c As Calls.Call__Detail, ct As Create_Types) As Boolean

            Dim p As New Personnel.Personnel__Detail
            p.LANMENIX_Fee = 0
            p.LANMENIX_Fraction_NEVERSEND = 0
            Dim targetID As String = Lanmenix_Direct_ID


            Return direct_Specific_Tech(locjid, targetID, c, p, ct)
        End Function

        ''' <summary>
        ''' Returns False without sending when the location has no master account (ID 0), the
        ''' location can't be loaded, or Peek finds no ID in locjid at "*". Otherwise it returns
        ''' sBool of the service reply.
        ''' </summary>
        Friend Shared Function direct_Specific_Tech(ByVal locjid As String, ByVal targetID As String, ByVal c As Calls.Call__Detail, ByVal p As Personnel.Personnel__Detail, ByVal ct As Create_Types) As Boolean

            Dim MA_ID As Long = MA_Mgr.getMA_ID__By_Loc_ID(c.Loc_ID)
            If MA_ID = 0 Then
                Return False
            End If

            Dim l As Location.Location__Detail = Location.Locations.Get_Location(c.Loc_ID)
            If IsNothing(l) = True Then
                Return False
            End If

            Dim myid As String = Peek(locjid, "*")
            If String.IsNullOrEmpty(myid) = True Then
                Return False
            End If
            ' The description starts from the task text for this location, falling back to c.Task
            ' when that is empty; vehicle details, extra notes and the caller ID are appended
            ' after it.
            Dim sNotes As String = c.Task__ID__to_String(l)
            If String.IsNullOrEmpty(sNotes) = True Then
                sNotes = c.Task
            End If

            ' Vehicle text is added only when there is a make and the year is above 0. Trim drops
            ' spaces from empty parts, so color Red, year 2010, make M and an empty model give
            ' "Red 2010 M".
            If String.IsNullOrEmpty(c.Car_Make) = False AndAlso c.Car_Year > 0 Then
                sNotes &= " " & (c.Car_Color & " " & c.Car_Year & " " & c.Car_Make & " " & c.Car_Model).Trim

            End If

            sNotes &= " " & c.Extra_Notes


            If String.IsNullOrEmpty(c.Phone_CallID) = False Then
                ' Dashes and spaces are stripped from the caller ID, so "555-12 34" becomes
                ' "5551234".
                sNotes &= " CallID " & c.Phone_CallID.Replace("-", "").Replace(" ", "").Trim
            End If

            ' Runs on the schedule before its Duration, Range and Notes are read below.
            If IsNothing(c.Schedule_Detail) = False Then
                c.Schedule_Detail.check_Parent(c)
            End If

            ' The "EDU EDU " prefix goes ahead of everything else; the following Trim removes
            ' spaces left at either end by empty parts.
            If c.is_EDU = True Then
                sNotes = "EDU EDU " & sNotes
            End If

            sNotes = sNotes.Trim

            Dim j As New Lanmenix_New_Job()

            j.description = sNotes
            j.LANMENIX_Fraction = p.LANMENIX_Fraction_NEVERSEND.ToString
            j.LANMENIX_Fee = p.LANMENIX_Fee.ToString
            j.targetID = targetID

            ' Case Else maps any other number cast to Create_Types to "CREATE".
            Select Case ct

                Case Create_Types.Create
                    j.status = "CREATE"

                Case Create_Types.ReDirect
                    j.status = "REDIRECT"

                Case Create_Types.Release
                    j.status = "RELEASE"

                Case Else
                    j.status = "CREATE"


            End Select

            j.myid = myid
            j.priceToQuote = CStr(c.Price_Quoted)


            ' Only the notes field has double quotes and colons removed; the description keeps
            ' Extra_Notes as it is.
            j.notes = c.Extra_Notes.Replace("""", "").Replace(":", "").Trim

            j.address = c.Address_Full
            j.client_name = c.Cus_Name

            j.client_phonenumber = Misc.PhoneNumber_Clean(c.Phone_CallBack)

            ' Scheduled jobs send the location's time zone, the scheduled date passed through
            ' l.get_UTC_Time and Date_TS.TimeToUnix, and the schedule's duration, range and notes;
            ' this branch reads Schedule_Detail. Unscheduled jobs send "0" and leave the other
            ' schedule fields Nothing, which Compile joins as empty text.
            If c.is_Scheduled = True Then
                j.sched_active = "1"

                j.sched_date_timezone = l.TimeZone
                j.sched_date = Date_TS.TimeToUnix(l.get_UTC_Time(c.Scheduled_Date))
                j.sched_duration = CStr(c.Schedule_Detail.Duration)
                j.sched_range = CStr(c.Schedule_Detail.Range)
                j.sched_notes = c.Schedule_Detail.Notes
            Else


                j.sched_active = "0"

            End If

            j.MA_ID = MA_ID
            j.Loc_ID = c.Loc_ID
            j.Call_UID = c.Call_UID


            ' The whole job goes out as one compiled string, and sBool turns the service reply
            ' into the Boolean result.
            Return sBool(LanmenixConnection.Submit_Lanmenix(JID, j.Compile))

        End Function
#End Region
    End Class

End Namespace
