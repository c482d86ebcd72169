Namespace PRIRELOR.Loggingx
Public Class App_Log__Detail
    'stream is easy, key is combining the loginID + section + action into one value 
    Public GMT_Stamp As Date    'SDT
    Public Data As String   'vbTiming is about .2 seconds across 100 lines? makes sense here because padd is on its own
    Public Section As String
    Public Action As String 'action is Opened 123456789, 123456790 OR Opened Job Window 123456789, 123456790 (because they came up with crazy idea of doing multiple jobs in one window!!!)
    Public Indexed As String   'combination of section+action+data(first entry?)
    Public Ver As String
    Public GMT_Reported As Date 'might not need this, but used to note the time that I receive this from padd
    Const key_mid = "piqr"
    Const key_end = "dc]xj"

    Function Compile() As String
        Compile = ""
        Compile &= Date_TS.SDT(GMT_Stamp) & key_mid
        Compile &= Data & key_mid
        Compile &= Section & key_mid
        Compile &= Action & key_mid
        Compile &= key_end
    End Function

    Sub DeCompile(ByRef sBlock As String)
        ' Only the text before key_end is parsed. Holder then gives up one key_mid-ended field per
        ' read, in the order Compile wrote them.
        Dim Holder As String = Cut(sBlock, key_end)
        GMT_Stamp = Date_TS.set_SDT(Cut(Holder, key_mid))
        Data = Cut(Holder, key_mid)
        Section = Cut(Holder, key_mid)
        Action = Cut(Holder, key_mid)
        ' Indexed is rebuilt from the freshly parsed fields, with both markers turned into spaces.
        ' For stamp S and fields A, B, C the text passed on is "S A B C" followed by two trailing
        ' spaces, one from the last key_mid and one from key_end.
        Indexed = Misc.Index_This((Compile().Replace(key_end, " ").Replace(key_mid, " ")))
    End Sub

End Class
''' <summary>
''' Error record with five fields, including the stack trace. Inside Logger the name Log_Detail
''' binds to the nested class instead, so Logger's list never holds this type.
''' </summary>
Public Class Log_Detail

    Public Exception_Message, Section, File As String
    Public DT As Date
    Public STrace As String

    Const key_mid = "]g~z"
    Const key_end = "ifevq"

    Function Compile() As String
        Compile = ""
        Compile &= Exception_Message & key_mid
        Compile &= Section & key_mid
        Compile &= File & key_mid
        Compile &= Date_TS.SDT(DT) & key_mid
        Compile &= STrace & key_mid
        Compile &= key_end 'only use in OUTPUT; not when reading
    End Function

    Sub DeCompile(ByRef sBlock As String)
        ' The fields are read back in Compile's order: message, section, file, date, trace. Adding
        ' a field means changing both methods together.
        Dim Holder As String = Cut(sBlock, key_end)
        Exception_Message = Cut(Holder, key_mid)
        Section = Cut(Holder, key_mid)
        File = Cut(Holder, key_mid)
        DT = Date_TS.set_SDT(Cut(Holder, key_mid))
        STrace = Cut(Holder, key_mid)

        ' The limits apply to the string's length. A 600-character message keeps its first 499
        ' characters and is then trimmed, so it can end up shorter still. Section is cut the same
        ' way, to 49 characters, once it passes 50.
        If Exception_Message.Length > 500 Then Exception_Message = Exception_Message.Substring(0, 499).Trim
        If Section.Length > 50 Then Section = Section.Substring(0, 49).Trim
    End Sub

    Sub DeCompile_NOLIMIT(ByRef sBlock As String)
        Dim Holder As String = Cut(sBlock, key_end)
        Exception_Message = Cut(Holder, key_mid)
        Section = Cut(Holder, key_mid)
        File = Cut(Holder, key_mid)
        DT = Date_TS.set_SDT(Cut(Holder, key_mid))
        STrace = Cut(Holder, key_mid)
    End Sub

End Class
''' <summary>
''' Shared, process-wide logger. All its state lives in shared fields, so every caller writes to the
''' same list and the same Tracer flag.
''' </summary>
Public Class Logger

    ''' <summary>
    ''' Holds the nested Logger.Log_Detail, which has no STrace field, so stack traces are never
    ''' kept here and are only sent alongside an entry. Nothing in this class removes entries, so
    ''' the list grows for the whole life of the process.
    ''' </summary>
    Friend Shared Logs As New List(Of Log_Detail)

    ''' <summary>
    ''' Set once, when the class is first used. It is sent as the ID with every SendData call from
    ''' this class.
    ''' </summary>
    Private Shared My_ID As Long = Get_Special_ID()
    Public Shared Property Tracer As Boolean
        Set(value As Boolean)
            Tracer_Value = value
            If value = True Then
                ' Turning Tracer on sends the whole current report at once as code 97020. Setting
                ' it to False only stores the flag, while setting True again sends the report
                ' again.
                WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                    My_ID, {Collect_Report(), My_Settings.MeMe.Display_Name, ""}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
            End If

        End Set
        Get
            Return Tracer_Value
        End Get
    End Property
    Private Shared Tracer_Value As Boolean

    ''' <summary>
    ''' Stores the exception message with sExtra after a comma. The stack trace is sent only when
    ''' Tracer is on. No message box appears unless Quietly is False, this is not the server, and
    ''' PADD.Mgr.Activated is False.
    ''' </summary>
    Public Shared Sub Record(ByRef ex As Exception, sSection As String, sFile As String, sExtra As String, Optional Quietly As Boolean = True)

        'just keying what happened, not the full message (for example, 404 not found) from web object

        Dim This As New Log_Detail
        This.Exception_Message = ex.Message & ", " & sExtra
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Dim sTrace As String = ""
        ' Reading StackTrace is wrapped so that a failure there still lets the entry be recorded
        ' and sent.
        Try
            sTrace &= " " & ex.StackTrace
        Catch ex2 As Exception

        End Try

        ' The entry is added before sending. If SendData throws, the exception reaches the caller,
        ' but the entry is already in Logs and will appear in later reports.
        Logs.Add(This)
        If Tracer = True Then
            WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sTrace}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
        End If
        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & ex.Message)
        End If
    End Sub

    ''' <summary>
    ''' Unlike Record, this sends every entry as code 97030 whether or not Tracer is on. The third
    ''' element is empty because no trace exists here.
    ''' </summary>
    Public Shared Sub Record_transmit(message As String, sSection As String, sFile As String, sExtra As String, Optional Quietly As Boolean = True)

        'used for messaging that are transmit, not errors.. 

        Dim This As New Log_Detail
        This.Exception_Message = message & ", " & sExtra
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Logs.Add(This)


        WCF_Engine.SendData(97030, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, ""}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})

        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & message)
        End If
    End Sub
    ''' <summary>
    ''' Exception form of Record_transmit. It always sends, as code 97030, with the stack trace as
    ''' the third element.
    ''' </summary>
    Public Shared Sub Record_transmit(ByRef ex As Exception, sSection As String, sFile As String, sExtra As String, Optional Quietly As Boolean = True)

        'used for messaging that are transmit, not errors.. 

        Dim This As New Log_Detail
        This.Exception_Message = ex.Message & ", " & sExtra
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Dim sTrace As String = ""
        Try
            sTrace &= " " & ex.StackTrace
        Catch ex2 As Exception

        End Try


        Logs.Add(This)


        WCF_Engine.SendData(97030, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sTrace}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})

        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & ex.Message)
        End If
    End Sub

    ''' <summary>
    ''' Calls passing a Net.WebException together with an extra string bind to this overload rather
    ''' than the Exception one. The body is the same.
    ''' </summary>
    Public Shared Sub Record(ByRef ex As Net.WebException, sSection As String, sFile As String, sExtra As String, Optional Quietly As Boolean = True)

        'just keying what happened, not the full message (for example, 404 not found) from web object

        Dim This As New Log_Detail
        This.Exception_Message = ex.Message & ", " & sExtra
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Dim sTrace As String = ""
        Try
            sTrace &= " " & ex.StackTrace
        Catch ex2 As Exception

        End Try

        Logs.Add(This)
        If Tracer = True Then
            WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sTrace}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
        End If
        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & ex.Message)
        End If
    End Sub

    ''' <summary>
    ''' There is no sExtra, so the message is ew.Message alone and the trace has no leading space.
    ''' Here the entry is added before the trace is read.
    ''' </summary>
    Public Shared Sub Recordwe(ByRef ew As Net.WebException, sSection As String, sFile As String, Optional Quietly As Boolean = True)
        Dim This As New Log_Detail
        This.Exception_Message = ew.Message
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Logs.Add(This)
        Dim sTrace As String = ""
        Try
            sTrace &= ew.StackTrace
        Catch ex2 As Exception

        End Try


        If Tracer = True Then
            WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sTrace}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
        End If
        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & ew.Message)
        End If
    End Sub

    ''' <summary>
    ''' Plain exception without extra text. It records the message alone and sends the trace only
    ''' while Tracer is on.
    ''' </summary>
    Public Shared Sub Record(ByRef ex As Exception, sSection As String, sFile As String, Optional Quietly As Boolean = True)
        Dim This As New Log_Detail
        This.Exception_Message = ex.Message
        This.Section = sSection
        This.File = sFile
        This.DT = Now().ToUniversalTime

        Logs.Add(This)
        Dim sTrace As String = ""
        Try
            sTrace &= ex.StackTrace
        Catch ex2 As Exception

        End Try


        If Tracer = True Then
            WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sTrace}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
        End If
        If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
            Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & ex.Message)
        End If
    End Sub

    ''' <summary>
    ''' Every step is inside a Try that discards any exception. A failure in SendData or in the
    ''' message box therefore never reaches the caller, unlike the exception overloads.
    ''' </summary>
    Public Shared Sub Record(sException As String, sSection As String, sFile As String, _
                             Optional Quietly As Boolean = True, _
                             Optional Override_Msgbox_Title As String = "")
        Try
            Dim This As New Log_Detail
            This.Exception_Message = sException
            This.Section = sSection
            This.File = sFile
            This.DT = Now().ToUniversalTime

            Logs.Add(This)

            If Tracer = True Then
                WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                    My_ID, {This.Compile, My_Settings.MeMe.Display_Name, ""}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
            End If
            If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
                ' With a title override the box shows just sException under that title. Without
                ' one it uses the standard "OOPS!" wording.
                If String.IsNullOrEmpty(Override_Msgbox_Title) Then

                    Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & sException)
                Else
                    Windows.Forms.MessageBox.Show(sException, Override_Msgbox_Title)
                End If

            End If
        Catch eXC As Exception
            'whoops
        End Try

    End Sub

    ''' <summary>
    ''' A call with four strings binds here rather than treating the fourth string as Quietly. sBody
    ''' is added to the stored message after a space and is also sent as the third element.
    ''' </summary>
    Public Shared Sub Record(sException As String, sSection As String, sFile As String, _
                            sBody As String, _
                             Optional Quietly As Boolean = True, _
                             Optional Override_Msgbox_Title As String = "")
        Try
            Dim This As New Log_Detail
            This.Exception_Message = sException & " " & sBody
            This.Section = sSection
            This.File = sFile
            This.DT = Now().ToUniversalTime

            Logs.Add(This)

            If Tracer = True Then
                WCF_Engine.SendData(97020, WCF_Engine.Sections.Active_Jobs, 0, _
                                    My_ID, {This.Compile, My_Settings.MeMe.Display_Name, sBody}, {My_Settings.MeMe.Emp_ID}, {Core.Session_ID})
            End If
            If Quietly = False AndAlso is_Server = False AndAlso PADD.Mgr.Activated = False Then
                If String.IsNullOrEmpty(Override_Msgbox_Title) Then

                    Windows.Forms.MessageBox.Show("OOPS!  Error in " & sSection & ": " & sException)
                Else
                    Windows.Forms.MessageBox.Show(sException, Override_Msgbox_Title)
                End If

            End If
        Catch eXC As Exception
            'whoops
        End Try

    End Sub

    Public Shared Sub Send_Report()

        '2016-05-05 Submit_Report broke at ~19kb of local logger; on-stream, have seen 35kb days

        Submit_Report()

        ' Shown only after Submit_Report returns. If it throws, the user sees no message.
        MessageBox.Show("Log Sent")

    End Sub

    ''' <summary>
    ''' Builds one unbroken string with no size limit, used by the Tracer setter. Submit_Report
    ''' repeats the same steps but sends the text in chunks.
    ''' </summary>
    Private Shared Function Collect_Report() As String
        'Instead of pulling the logs, the server calls this function when the user asks it to by enabling Tracer
        Dim Report As String = ""
        For Each log In Logs
            Report &= log.Compile
        Next

        Dim Send_This As String
        Send_This = WCF_Engine.Req.Run_Report
        ' The loop ends only when Send_This is empty, so each pass must consume text from it.
        Do Until String.IsNullOrEmpty(Send_This)
            Dim rLog As New Log_Detail
            rLog.DT = Now().ToUniversalTime
            ' Each report line becomes one record. For "Timeout, 3 retries" followed by a line
            ' feed, Section becomes "Timeout" and the message becomes "3 retries".
            rLog.Section = Cut(Send_This, ",").Trim
            rLog.Exception_Message = Cut(Send_This, vbLf).Trim
            rLog.File = "Requester"

            Report &= rLog.Compile
        Loop

        Send_This = WCF_Engine.Syncer.Run_Report

        Do Until String.IsNullOrEmpty(Send_This)
            Dim rLog As New Log_Detail
            rLog.DT = Now().ToUniversalTime
            rLog.Section = Cut(Send_This, ",").Trim
            rLog.Exception_Message = Cut(Send_This, vbLf).Trim
            rLog.File = "Syncer"

            Report &= rLog.Compile
        Loop

        ' If reading the OS details fails, this record is simply left out and the report still
        ' returns.
        Try

            Dim x As New Log_Detail

            x.DT = Now().ToUniversalTime
            x.Section = "Windows"
            x.Exception_Message = My.Computer.Info.OSFullName & ", " & My.Computer.Info.OSPlatform & ", " & My.Computer.Info.OSVersion
            x.File = "System"

            Report &= x.Compile
        Catch ex As Exception

        End Try

        Try

            Dim x As New Log_Detail

            x.DT = Now().ToUniversalTime
            x.Section = "Pulsar"
            x.Exception_Message = Versioning.Current_Version & Versioning.Current_Version_Varient
            x.File = "Version"

            Report &= x.Compile
        Catch ex As Exception

        End Try

        Return Report

    End Function

    ''' <summary>
    ''' Sends a chunk through Send_Data__Phaseout each time the text passes 20000 characters.
    ''' Records are never split, so a chunk can be a little over that size. At 19,500 characters,
    ''' appending a 900-character record makes 20,400, which is sent before Report starts over.
    ''' </summary>
    Private Shared Sub Submit_Report()
        Dim Report As String = ""
        For Each log In Logs
            Report &= log.Compile
            If Report.Length > 20000 Then
                WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
                Report = ""
            End If
        Next

        Dim Send_This As String
        Send_This = WCF_Engine.Req.Run_Report
        Do Until String.IsNullOrEmpty(Send_This)
            Dim rLog As New Log_Detail
            rLog.DT = Now().ToUniversalTime
            rLog.Section = Cut(Send_This, ",").Trim
            rLog.Exception_Message = Cut(Send_This, vbLf).Trim
            rLog.File = "Requester"

            Report &= rLog.Compile
            If Report.Length > 20000 Then
                WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
                Report = ""
            End If
        Loop

        Send_This = WCF_Engine.Syncer.Run_Report

        Do Until String.IsNullOrEmpty(Send_This)
            Dim rLog As New Log_Detail
            rLog.DT = Now().ToUniversalTime
            rLog.Section = Cut(Send_This, ",").Trim
            rLog.Exception_Message = Cut(Send_This, vbLf).Trim
            rLog.File = "Syncer"

            Report &= rLog.Compile
            If Report.Length > 20000 Then
                WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
                Report = ""
            End If
        Loop

        Try

            Dim x As New Log_Detail

            x.DT = Now().ToUniversalTime
            x.Section = "Windows"
            x.Exception_Message = My.Computer.Info.OSFullName & ", " & My.Computer.Info.OSPlatform & ", " & My.Computer.Info.OSVersion
            x.File = "System"

            Report &= x.Compile
            If Report.Length > 20000 Then
                WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
                Report = ""
            End If
        Catch ex As Exception

        End Try

        Try

            Dim x As New Log_Detail

            x.DT = Now().ToUniversalTime
            x.Section = "Pulsar"
            x.Exception_Message = Versioning.Current_Version & Versioning.Current_Version_Varient
            x.File = "Version"

            Report &= x.Compile
            If Report.Length > 20000 Then
                WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
                Report = ""
            End If
        Catch ex As Exception

        End Try

        ' Sends whatever is left after the last threshold flush. When the total never reached
        ' 20000, this is the only send.
        If Report.Length > 0 Then
            WCF_Engine.Send_Data__Phaseout(10000, Report, My_Settings.MeMe.Get_Name, My_Settings.MeMe.Emp_ID, 0, 0, 0, WCF_Engine.Sections.Reporting, 0)
            Report = ""
        End If

    End Sub

    Friend Shared Function Title_This(title As String) As String
        Title_This = title & vbNewLine
    End Function
    ''' <summary>
    ''' Formats one title and value line. A null or empty value shows "*Removed*", and line breaks
    ''' become spaces. TRUE or FALSE in any case becomes Checked or Unchecked.
    ''' </summary>
    Friend Shared Function Title_This(title As String, value As String) As String
        If String.IsNullOrEmpty(value) = True Then
            Return title & ": *Removed*" & vbNewLine
        End If
        value = value.Replace(vbNewLine, " ").Trim
        If value.ToUpper = "TRUE" Then value = "Checked"
        If value.ToUpper = "FALSE" Then value = "Unchecked"
        ' Long values are cut to their first 17 characters plus "..". A 25-character value
        ' therefore shows as 19 characters.
        If value.Length > 20 Then
            Title_This = title & ": " & value.Substring(0, 17) & ".." & vbNewLine
        Else
            Title_This = title & ": " & value & vbNewLine
        End If
    End Function

    ''' <summary>
    ''' Nested record that Logs holds. It uses the same markers as the namespace-level Log_Detail
    ''' but writes four fields, with no stack trace and no length limits on read.
    ''' </summary>
    Public Class Log_Detail

        Public Exception_Message, Section, File As String
        Public DT As Date

        Const key_mid = "]g~z"
        Const key_end = "ifevq"

        Function Compile() As String
            Compile = ""
            Compile &= Exception_Message & key_mid
            Compile &= Section & key_mid
            Compile &= File & key_mid
            Compile &= Date_TS.SDT(DT) & key_mid
            Compile &= key_end 'only use in OUTPUT; not when reading
        End Function

        Sub DeCompile(ByRef sBlock As String)
            Dim Holder As String = Cut(sBlock, key_end)
            Exception_Message = Cut(Holder, key_mid)
            Section = Cut(Holder, key_mid)
            File = Cut(Holder, key_mid)
            DT = Date_TS.set_SDT(Cut(Holder, key_mid))
        End Sub

    End Class

End Class

End Namespace
Namespace PRIRELOR.LookupRequests
Public Class Lookup__Requests__Detail

    Const key_mid = "dv*_"
    Const key_end = "A&o5["

    Public AutoNum As Long
    Public GMT_Stamp As DateTime
    Public EType As Byte 'lookup, retail update or Quote
    Public SourceID As Source_Types
    Public Loc_ID, MA_ID As Long
    Public wasQuoted As Boolean
    Public Quote_Breakdown As String
    Public Fail_Code As Fail_Codes
    Public Fail_Message As String
    Public OrderID, Request_Data, Response_Data As String
    Public Turned_Into_Job As Boolean
    Public VMake, VModel As String
    Public VYear As Integer

    Public Service_ID As String
    Public GPS_Lat, GPT_Lon As Decimal
    Public Zone As String
    Public TrackingID As String

    Public UniqueID As Integer  'This should be unique for each tracking ID

    ''' <summary>
    ''' Marks the request as not quoted and stores why, in one step, so the flag and the reason stay
    ''' together.
    ''' </summary>
    Sub Failed(Msg As String, Code As Fail_Codes)
        wasQuoted = False
        Fail_Message = Msg
        Fail_Code = Code
    End Sub

    Function Compile() As String

        Compile = ""

        ' Numbers, enums and booleans are written as their default text. So Fail_Code and SourceID
        ' appear as numbers and wasQuoted as "True" or "False".
        Compile &= AutoNum & key_mid
        Compile &= Date_TS.SDT(GMT_Stamp) & key_mid
        Compile &= EType & key_mid
        Compile &= SourceID & key_mid
        Compile &= Loc_ID & key_mid
        Compile &= MA_ID & key_mid
        Compile &= wasQuoted & key_mid
        Compile &= Quote_Breakdown & key_mid
        Compile &= Fail_Code & key_mid
        Compile &= Fail_Message & key_mid
        Compile &= OrderID & key_mid
        Compile &= Request_Data & key_mid
        Compile &= Response_Data & key_mid
        Compile &= Turned_Into_Job & key_mid
        Compile &= VMake & key_mid
        Compile &= VModel & key_mid
        Compile &= VYear & key_mid
        Compile &= Service_ID & key_mid
        ' The Decimal coordinates are turned into text using the current culture. A reader using a
        ' different decimal separator could read them wrongly.
        Compile &= GPS_Lat & key_mid
        Compile &= GPT_Lon & key_mid
        Compile &= Zone & key_mid
        Compile &= TrackingID & key_mid
        Compile &= key_end 'only use in OUTPUT; not when reading

    End Function

    Sub DeCompile(ByRef sBlock As String)

        Dim Holder As String = Cut(sBlock, key_end)

        ' Numeric, enum and boolean fields are converted implicitly from text. An empty or
        ' non-numeric field throws InvalidCastException, which stops the parse part way through.
        AutoNum = Cut(Holder, key_mid)
        GMT_Stamp = Date_TS.set_SDT(Cut(Holder, key_mid))
        EType = Cut(Holder, key_mid)
        SourceID = Cut(Holder, key_mid)
        Loc_ID = Cut(Holder, key_mid)
        MA_ID = Cut(Holder, key_mid)
        ' Reads back the "True" or "False" text that Compile wrote.
        wasQuoted = Cut(Holder, key_mid)
        Quote_Breakdown = Cut(Holder, key_mid)
        Fail_Code = Cut(Holder, key_mid)
        Fail_Message = Cut(Holder, key_mid)
        OrderID = Cut(Holder, key_mid)

        Request_Data = Cut(Holder, key_mid)
        Response_Data = Cut(Holder, key_mid)
        Turned_Into_Job = Cut(Holder, key_mid)
        VMake = Cut(Holder, key_mid)
        VModel = Cut(Holder, key_mid)
        VYear = Cut(Holder, key_mid)
        Service_ID = Cut(Holder, key_mid)
        GPS_Lat = Cut(Holder, key_mid)
        GPT_Lon = Cut(Holder, key_mid)
        Zone = Cut(Holder, key_mid)
        TrackingID = Cut(Holder, key_mid)

    End Sub

End Class
''' <summary>Where a lookup request came from; kept as the number the server stores.</summary>
Public Enum Source_Types As Integer
    ''' <summary>
    ''' Written by Compile as its number, so this member appears as 0 in the record.
    ''' </summary>
    Unknown = 0
End Enum
''' <summary>Why a lookup was refused; 0 when it was not.</summary>
Public Enum Fail_Codes As Integer
    ''' <summary>
    ''' Set by Failed together with the message. Compile writes it as its number.
    ''' </summary>
    None = 0
End Enum
End Namespace
