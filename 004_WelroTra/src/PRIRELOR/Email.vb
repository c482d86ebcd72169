' Builds job-dispatch emails for calls and sends them through a shared service client, and also
' packs and unpacks a small header string. Setup creates the client that every send uses, so it
' must run before ReSend, Mass_Broadcast or Send_Email; ReSend and Send_Email run it again after
' an exception. ReSend mails the call's directly assigned technician, while Mass_Broadcast mails
' each person listed for the location who passes the task filter. The body comes from
' Ready_Body_Email__v2 with a TECHIDBLANK placeholder that is replaced by each recipient's ID.
' After a send, both methods report the event through WCF_Engine or the activity log.
Namespace PRIRELOR
Public Class Email
    Private Const FILE_TAG As String = "Email"

    Friend Const Email_ServerAddress As String = "@dispatchmail.example"
    Friend Const Cloud_ServerAddress As String = "https://emailactions.example/"

    ''' <summary>
    ''' Passed as the first argument of every Email_Submit__Fire call in this class.
    ''' </summary>
    Private Const SigCode As String = "YOUR_SIGNATURE_CODE"
    ''' <summary>
    ''' Shared by all send methods. It stays Nothing until Setup succeeds, so a send made before
    ''' that throws inside the sender's Try block.
    ''' </summary>
    Private Shared Brivator2 As WelroTra.com.pulsar.emailport.Service1Client = Nothing

    ''' <summary>
    ''' The string argument names an endpoint configuration. If the constructor throws, the
    ''' assignment never happens and the previous client, or Nothing, stays in place, while the
    ''' error is logged and False is returned.
    ''' </summary>
    Public Shared Function Setup() As Boolean
        Try
            Brivator2 = New WelroTra.com.pulsar.emailport.Service1Client("BasicHttpsBinding_IService13")
            Return True
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Setup", FILE_TAG, True)
            Return False
        End Try
    End Function

#Region "SENDOUTS"
    ''' <summary>
    ''' Mass_Broadcast picks the subject prefix and opening body text from this value. Regular falls
    ''' through to its final Else branch.
    ''' </summary>
    Enum Email_Type
        Regular
        Resend_Reminder
        Accepted_Broadcast_Reminder
        Roadside_Activate
    End Enum

#Region "API Use"
    ''' <summary>
    ''' Packs ID, Data and Data_Type into one delimited string and reads them back in the same
    ''' order.
    ''' </summary>
    Class Response_Header
        Public ID As Guid
        Public Data As String
        Public Data_Type As Integer

        Private Const key_mid As String = "hygz"
        Private Const key_end As String = "gbt{a"

        ''' <summary>
        ''' Each field is followed by key_mid and the string ends with key_end. For example, ID g,
        ''' Data "abc" and Data_Type 3 give g &amp; key_mid &amp; "abc" &amp; key_mid &amp; "3"
        ''' &amp; key_mid &amp; key_end.
        ''' </summary>
        Public Function Compile() As String
            '###  [Response_Partial_Header]
            '###  [key_mid]
            '###  [Data_Tag]
            '###  [key_mid]
            '###  [end_key]
            Return "" & ID.ToString & key_mid & Data & key_mid & Data_Type & key_mid & key_end
        End Function

        ''' <summary>
        ''' Reads the fields in the order Compile wrote them: first the block up to key_end, then
        ''' the three key_mid-separated parts from that working string.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            '###  [Response_Partial_Header]
            '###  [key_mid]
            '###  [Data_Tag]
            '###  [key_mid]
            '###  [end_key]
            Dim Working As String = Cut(sBlock, key_end)
            ID = sGuid(Cut(Working, key_mid))
            Data = Cut(Working, key_mid)
            ' The result of Cut is converted implicitly to Integer, so text that is not numeric in
            ' this position throws.
            Data_Type = Cut(Working, key_mid)
        End Sub


    End Class

    ''' <summary>
    ''' Returns True only when at least one email went to the tech in c.Tech_Direct. It returns
    ''' False if the call is Nothing, the tech is not found, no outbound slot holds an email, or the
    ''' send throws.
    ''' </summary>
    Friend Shared Function ReSend(ByRef l As Location.Location__Detail, ByRef c As Calls.Call__Detail, Optional LS_Reminder As Boolean = False) As Boolean
        ' When email is disabled, this reports success so callers carry on as if the mail went
        ' out.
        If Core.DISABLE_EMAIL = True Then Return True

        Dim t As Personnel.Personnel__Detail
        If IsNothing(c) Then Loggingx.Logger.Record(New Exception("Call Detail = Nothing"), "ReSend", FILE_TAG, True) : Return False
        t = Personnel.Mgr.Get_Per(c.Tech_Direct)

        If IsNothing(t) Then Loggingx.Logger.Record(New Exception("Tech Direct, but not found: " & c.Tech_Direct), "ReSend", FILE_TAG, True) : Return False

        Try
            Dim Attempt As Integer = 0
            Dim Subject As String = String.Concat(c.Task, "-", c.LocCity)

            ' The visible subject is the address, prefixed with "Cancel: " for cancelled calls.
            ' The Task-City string built above goes into the last text argument instead.
            Dim f_Subject As String = CStr(IIf(c.Cancelled, "Cancel: ", "") & c.Address)

            Dim Body As String = ""
            If Attempt <> 0 Then
                Body = DateDiff(DateInterval.Minute, c.StatusGMTDate.Dispatched, Now.ToUniversalTime) & " mins old and noone has accepted it!!" & vbCrLf & vbCrLf & Ready_Body_Email__v2(c, l)
            Else
                If LS_Reminder Then
                    Body = "45 Min Reminder for your scheduled job." & vbCrLf & vbCrLf & Ready_Body_Email__v2(c, l)
                Else
                    Body = Ready_Body_Email__v2(c, l)
                End If
            End If

            Dim FireSent As Boolean = False
            ' Personnel have four outbound slots. Only slots that are marked used and hold an
            ' email address are mailed, and every qualifying slot gets its own copy.
            For i = 1 To 4
                If t.OutBound_Used(i) AndAlso is_Email(t.OutBound(i)) Then
                    Dim send_Subject As String = f_Subject
                    ' Targets on this messaging domain get an empty subject. Send_Email and
                    ' Mass_Broadcast apply the same rule.
                    If t.OutBound(i).ToLower.Contains("messaging.sprintpcs.com") = True Then send_Subject = ""
                    ' The placeholder in the control link is replaced with this tech's ID, so the
                    ' link identifies who clicked it.
                    Brivator2.Email_Submit__Fire(SigCode, t.OutBound(i), send_Subject, Body.Replace("TECHIDBLANK", t.ID & ""), Subject, False)
                    FireSent = True
                End If
            Next

            If FireSent = True Then
                ' A reminder resend is recorded as an automated tech action. Otherwise an
                ' Active_Jobs notification carries the tech and call UIDs.
                If LS_Reminder Then
                    Logging.Tech_Activity__Insert(c.Call_UID, c.Call_ID, t.ID, Calls.Mgr.Tech_Actions.Automated_Resend__LS_Reminder, "Server", "")
                Else
                    WCF_Engine.Send_Data__Phaseout(97003, l.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0L, Nothing, New Long() {200L}, New Guid() {t.UID, c.Call_UID})
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "ReSend", FILE_TAG, True)
            ' Rebuilds the shared client so the next send gets a fresh one. This attempt still
            ' returns False.
            Setup()
        End Try

        Return False
    End Function


    ''' <summary>
    ''' Sends one email per qualifying slot to each person in the location list whose block passes
    ''' the task. For each person who received at least one email, it pushes an Active_Jobs
    ''' notification. Errors are logged, the client is not rebuilt, and an exception stops the
    ''' remaining recipients.
    ''' </summary>
    Friend Shared Sub Mass_Broadcast(ByRef l As Location.Location__Detail, ByRef c As Calls.Call__Detail, EmailType As Email_Type)
        If IsNothing(c) = True Then Exit Sub
        If Core.DISABLE_EMAIL = True Then Exit Sub

        Try
            Dim Subject As String = String.Concat(c.Task, "-", c.LocCity)

            Dim f_Subject As String
            Dim Body As String = ""
            Dim Emailed As Boolean

            ' The email type sets both the subject prefix and the first body line. For example, a
            ' Resend_Reminder dispatched 30 minutes ago opens with "30 mins old and noone has
            ' accepted it!!".
            If EmailType = Email_Type.Resend_Reminder Then
                f_Subject = CStr(IIf(c.Cancelled, "Cancelled:Reminder: ", "Reminder: ") & c.Address)
                Body = DateDiff(DateInterval.Minute, c.StatusGMTDate.Dispatched, Now.ToUniversalTime) & " mins old and noone has accepted it!!" & vbCrLf & vbCrLf & Ready_Body_Email__v2(c, l) & vbCrLf & "YOURID:"
            ElseIf EmailType = Email_Type.Accepted_Broadcast_Reminder Then
                f_Subject = "Accepted: " & c.Address
                Body = c.Tech_Displayed_ID & " has Accepted this call!" & vbCrLf & vbCrLf & Ready_Body_Email__v2(c, l)
            ElseIf EmailType = Email_Type.Roadside_Activate Then
                If c.Cancelled = True Then
                    f_Subject = "Activated:Cancelled: " & c.Address
                Else
                    f_Subject = "Activated: " & c.Address
                End If
                ' For an activation, the body says whether a tech is assigned, judged by an empty
                ' Tech_Direct.
                If String.IsNullOrEmpty(c.Tech_Direct) = True Then
                    Body = "Scheduled Job has been activated and noone is assigned." & vbCrLf & vbCrLf
                Else
                    Body = "Scheduled Job has been activated and " & c.Tech_Displayed_ID & " is assigned to this call." & vbCrLf & vbCrLf
                End If


                Body &= Ready_Body_Email__v2(c, l)
            Else
                f_Subject = CStr(IIf(c.Cancelled, "Cancelled: ", "") & c.Address)
                Body = Ready_Body_Email__v2(c, l)
            End If


            ' The list is built from the location's ID string, with True passed as the second
            ' argument.
            Dim ppl_l As List(Of Personnel.Personnel__Detail) = Personnel.Mgr.Build_List(l.ID_String, True)
            For Each p In ppl_l
                Dim Allowed As Boolean = p.Pass_Block(c.Task)
                If Allowed Then
                    'bypass letting techs_assigned get the reminder email
                    If EmailType = Email_Type.Accepted_Broadcast_Reminder AndAlso p.ID = c.Tech_Direct Then Continue For

                    ' Reset for each person, so the notification after the slot loop goes out only
                    ' for people with at least one email fired. It uses a different code for
                    ' Accepted broadcasts than for all other types.
                    Emailed = False
                    For i = 1 To 4
                        If p.OutBound_Used(i) AndAlso is_Email(p.OutBound(i)) Then
                            Dim send_Subject As String = f_Subject
                            If p.OutBound(i).ToLower.Contains("messaging.sprintpcs.com") = True Then send_Subject = ""
                            Brivator2.Email_Submit__Fire(SigCode, p.OutBound(i), send_Subject, Body.Replace("TECHIDBLANK", p.ID & ""), Subject, False)
                            Emailed = True
                        End If
                    Next
                    'only alert the method we came from and only if atleast 1 phone number was fired at. 
                    If Emailed = True Then WCF_Engine.Send_Data__Phaseout(97003, l.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0L, Nothing, New Long() {CLng(IIf(EmailType = Email_Type.Accepted_Broadcast_Reminder, 202, 201))}, New Guid() {p.UID, c.Call_UID})
                End If

            Next


        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Mass_Broadcast", FILE_TAG, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sends one email to a single target. Here the caller supplies the sender text and chooses
    ''' HTML; ReSend and Mass_Broadcast always pass False for HTML.
    ''' </summary>
    Friend Shared Sub Send_Email(ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal is_HTML As Boolean)
        If Core.DISABLE_EMAIL = True Then Exit Sub

        Try
            If sTarget.ToLower.Contains("messaging.sprintpcs.com") = True Then sSubject = ""
            Brivator2.Email_Submit__Fire(SigCode, sTarget, sSubject, sBody, sFrom, is_HTML)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Send Email", FILE_TAG, True)
            Setup()
        End Try
    End Sub


    ''' <summary>
    ''' Builds the plain-text job body shared by all sends, using CRLF line breaks. Any exception is
    ''' logged and the text built so far is returned. tCall is passed ByRef and its make and model
    ''' may be rewritten below.
    ''' </summary>
    Private Shared Function Ready_Body_Email__v2(ByRef tCall As Calls.Call__Detail, ByRef l As Location.Location__Detail) As String
        Dim sData As String = ""

        Try
            Dim Primary_Charge As String = ""
            If String.IsNullOrEmpty(tCall.RCName) = False Then
                ' The charge looked up here feeds only the control link.
                Dim acct As Accountsx.Account__Detail = Accounts.Get_Account(tCall.Loc_ID, tCall.RCName)
                If IsNothing(acct) = False Then
                    ' The first match in this order wins. For example, a task "Jump Battery"
                    ' contains "Jump" before it is tested for "Bat", so it gets Charge_JS.
                    If tCall.Task.Contains("CDU") Then
                        Primary_Charge = acct.Charge_CDU
                    ElseIf tCall.Task.Contains("Jump") Then
                        Primary_Charge = acct.Charge_JS
                    ElseIf tCall.Task.Contains("Tire") Then
                        Primary_Charge = acct.Charge_Tire
                    ElseIf tCall.Task.Contains("Pick") Then
                        Primary_Charge = acct.Charge_LockPick
                    ElseIf tCall.Task.Contains("Air") Then
                        Primary_Charge = acct.Charge_Air
                    ElseIf tCall.Task.Contains("Bat") Then
                        Primary_Charge = acct.Charge_Battery
                    ElseIf tCall.Task.Contains("Gas") Then
                        Primary_Charge = acct.Charge_Gas
                    End If
                End If
            End If

            With tCall

                ' Only locksmith tasks get the Scheduled or Call Required tag, based on whether
                ' Scheduled_Date is still in the future.
                If Task_Is_Locksmith(.Task) Then
                    sData = "** " & .Task & " ** " & IIf(tCall.Scheduled_Date > Now, "Scheduled", "Call Required") & " **" & vbCrLf
                Else
                    sData = "** " & .Task & " **" & vbCrLf
                End If

                If tCall.Scheduled_Date > Now And Task_Is_Locksmith(tCall.Task) Then
                    ' DayOfWeek is 0-based, so 1 is added to match WeekdayName's 1-based
                    ' numbering.
                    sData &= "Scheduled: " & WeekdayName(tCall.Scheduled_Date.DayOfWeek + 1, True) & " " & MonthName(tCall.Scheduled_Date.Month, True) & " " & Gen.Gen.Day_Pretty(tCall.Scheduled_Date.Day) & ", " & tCall.Scheduled_Date.ToShortTimeString & vbCrLf
                End If

                If tCall.Status = Pulsar_Call_Screen.Call_Status.Quote Then
                    sData &= "** QUOTE ONLY **"
                    ' A space is appended so that a Nothing Extra_Notes still gives a string to
                    ' search. PRICE-QUOTE is checked before ETA-QUOTE.
                    If ((tCall.Extra_Notes & " ").IndexOf("PRICE-QUOTE") > -1) Then
                        sData &= "** PRICE QUOTE **"
                    ElseIf ((tCall.Extra_Notes & " ").IndexOf("ETA-QUOTE") > -1) Then
                        sData &= "** ETA QUOTE **"
                    End If
                    sData &= vbCrLf & "Caller ID: " & .Phone_CallID & vbCrLf
                End If

                If tCall.Cancelled = True Then
                    sData &= "** CANCELLED **" & vbCrLf
                End If
                sData &= vbCrLf

                ' The link packs six fields separated by "*": call UID, primary charge, the
                ' TECHIDBLANK placeholder that senders swap for the recipient ID, quoted price,
                ' OOA, and 1 or 0 for the location's Accepts__Blocked setting.
                sData &= "Control Call: " & Cloud_ServerAddress & "action.aspx?x=" & tCall.Call_UID.ToString & "*" & Primary_Charge & "*TECHIDBLANK*" & tCall.Price_Quoted.ToString & "*" & tCall.OOA.ToString & "*" & IIf(l.Setting_Read(Location.Loc_Settings.Accepts__Blocked), "1", "0") & vbCrLf

                sData &= vbCrLf & vbCrLf

                If tCall.Tech_Direct <> "" Then
                    sData &= "Tech Assigned: " & tCall.Tech_Displayed_ID & vbCrLf
                Else
                    sData &= "No Tech Assigned" & vbCrLf
                End If

                If tCall.Cancelled = True Then
                    sData &= "** CANCELLED **" & vbCrLf
                    sData &= "Cancel Reason: " & .Cancel_Reason & vbCrLf
                End If

                ' The price is shown only for non-account calls or account calls whose notes
                ' demand payment from the customer. EDU tasks show No Charge, and other account
                ' calls show nothing.
                If .Task.Contains("EDU.") = True Then
                    sData &= " Quoted: No Charge" & vbCrLf & vbCrLf
                ElseIf .RCName.Trim = "" Then
                    sData &= " Quoted: " & String.Format("{0:c}", .Price_Quoted) & vbCrLf & vbCrLf
                ElseIf (.Extra_Notes & "").ToUpper.IndexOf("MUST COLLECT PAYMENT FROM CUSTOMER") > -1 Then
                    sData &= " Quoted: " & String.Format("{0:c}", .Price_Quoted) & vbCrLf & vbCrLf
                Else
                    sData &= vbCrLf
                End If

                If tCall.Cancelled = True Then
                    sData &= "** CANCELLED **" & vbCrLf
                End If
                sData &= "Call ID: " & .Call_ID_New__PHASEOUT & vbCrLf

                If .Task.Contains("UltLock") Then
                    sData &= vbCrLf & "**New Information Below (please scroll to bottom)**"
                    sData &= vbCrLf
                End If

                If .Sendout_Info <> "" Then
                    sData &= Ready_Body_Email__Build_Sendout(.Sendout_Info) & vbCrLf
                End If

                sData &= "-Job Information-" & vbCrLf
                If (.Call_Type & "") <> "" Then sData &= "DID: " & .Call_Type & vbCrLf
                If .Selected_Zone <> "" Then sData &= "Zone: " & .Selected_Zone & vbCrLf
                sData &= "Customer Name: " & .Cus_Name & vbCrLf
                sData &= "Business: " & .Business & vbCrLf
                sData &= "Phone Number: " & .Phone_CallBack & vbCrLf
                sData &= "Caller ID: " & .Phone_CallID & vbCrLf
                sData &= "Address: " & .Address & vbCrLf
                sData &= "Cross: " & .Add_Cross & vbCrLf
                sData &= "Area: " & .LocCity & vbCrLf
                If .Customer_ZipCode <> "" Then sData &= "Zipcode: " & .Customer_ZipCode & vbCrLf
                ' The ETA line is left out for locations that block ETA in sendouts.
                If l.Block_ETA_Sendouts = False Then sData &= "ETA Given: " & .getETA_Given & vbCrLf
                If .MeetAt <> "" Then sData &= "Meet At: " & .MeetAt & vbCrLf
                sData &= "Extra: " & .Extra_Notes & vbCrLf & vbCrLf

                ' These lines write "?" back into the caller's call detail. The vehicle block
                ' appears only if make or model is something other than "?".
                If .Car_Make = "*ALL*" Or .Car_Make = "" Then .Car_Make = "?"
                If .Car_Model = "" Then .Car_Model = "?"

                If Trim(UCase(.Car_Make)) <> "?" Or Trim(UCase(.Car_Model)) <> "?" Then
                    If tCall.Cancelled = True Then
                        sData &= "** CANCELLED **" & vbCrLf
                    End If
                    sData &= "-Vehicle-" & vbCrLf
                    ' A year of 0 is shown as "?".
                    If .Car_Year = 0 Then
                        sData &= "Year: ?" & vbCrLf
                    Else
                        sData &= "Year: " & .Car_Year & vbCrLf
                    End If
                    sData &= "Make: " & .Car_Make & vbCrLf
                    sData &= "Model: " & .Car_Model & vbCrLf
                    sData &= "Color: " & .Car_Color & vbCrLf & vbCrLf
                End If

                If .RCName <> "" Then
                    If tCall.Cancelled = True Then
                        sData &= "** CANCELLED **" & vbCrLf
                    End If
                    sData &= "-Roadclub/Account-" & vbCrLf
                    sData &= "Account: " & .RCName & vbCrLf
                    sData &= "Member#: " & .RCMem & vbCrLf
                    sData &= "PO: " & .RCPO & vbCrLf & vbCrLf
                End If

                ' A space is appended so that a Nothing make still works. The jump-point warning
                ' needs both a BMW make and a task containing "JS".
                If (.Car_Make & " ").ToUpper.Contains("BMW") AndAlso .Task.Contains("JS") Then
                    sData &= "-Important Message-" & vbCrLf
                    sData &= "!!!!All BMW and Mini vehicles should be jumped using the Positive and Negative ""Jump Points"" located under the hood, not directly from the battery!!!!" & vbCrLf & vbCrLf
                End If

            End With
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Ready_Body_Email", FILE_TAG, True)
        End Try

        Return sData
    End Function

    ''' <summary>
    ''' Turns packed sendout info into a series of headed sections, one per loop pass.
    ''' </summary>
    Private Shared Function Ready_Body_Email__Build_Sendout(ByVal sInfo As String) As String
        Dim s As String = ""
        ' The loop ends only when sInfo becomes empty, so each pass depends on Cut shortening it.
        ' Each piece is split into a header and its data, and the header is shown between **
        ' markers.
        Do Until sInfo = ""
            Dim Header As String = Cut(sInfo, "?6{9")
            Dim sData As String = Cut(Header, "{TC4")

            s &= "**" & Header & "**" & vbCrLf & sData & vbCrLf
        Loop

        Return s
    End Function

#End Region

End Class
End Namespace
