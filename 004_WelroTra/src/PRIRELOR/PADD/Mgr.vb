Namespace PRIRELOR.PADD
''' <summary>
''' PADD: this workstation working digital offers by itself. Activated switches it on (frm_RSO
''' "Activate PADD"); Hosts are the PADD hosts of the master accounts (server list 15000), which
''' give the name, center and call type a PADD job is dispatched under.
''' </summary>
Public Class Mgr
    Public Shared Activated As Boolean = False
    Public Shared Alert_ME As Boolean = False
    Public Shared Hosts As New List(Of PADD_Host__Detail)

    Private Const Default_SYS As String = "Paddy AI"

    Public Shared Sub Hosts__Decompile(data As String)
        SyncLock Hosts
            Hosts.Clear()
            While Not String.IsNullOrEmpty(data)
                Dim p As New PADD_Host__Detail
                p.Decompile(data)
                Hosts.Add(p)
            End While
        End SyncLock
    End Sub

    ''' <summary>
    ''' The host of the master account itself, else the host whose "*"-separated Assigned_MAs
    ''' holds it; Nothing when there is none.
    ''' </summary>
    Public Shared Function get_Host(MA_ID As Long) As PADD_Host__Detail
        SyncLock Hosts
            For Each h In Hosts
                If h.MA_Host_ID = MA_ID Then Return h
            Next
            For Each h In Hosts
                If Not String.IsNullOrEmpty(h.Assigned_MAs) AndAlso ("*" & h.Assigned_MAs & "*").Contains("*" & MA_ID & "*") Then Return h
            Next
        End SyncLock
        Return Nothing
    End Function

    Public Shared Function get_My_SYS(MA_ID As Long) As String
        Dim h = get_Host(MA_ID)
        If IsNothing(h) OrElse String.IsNullOrEmpty(h.Pseudo_Name) Then Return Default_SYS
        Return h.Pseudo_Name
    End Function
    Public Shared Function My_SYS(MA_ID As Long) As String
        Return get_My_SYS(MA_ID)
    End Function

    Public Shared Function get_My_Center(MA_ID As Long) As String
        Dim h = get_Host(MA_ID)
        If IsNothing(h) Then Return ""
        Return h.Center_Name
    End Function
    Public Shared Function My_Center(MA_ID As Long) As String
        Return get_My_Center(MA_ID)
    End Function

    Public Shared Function get_Call_Type(MA_ID As Long) As String
        Dim h = get_Host(MA_ID)
        If IsNothing(h) Then Return ""
        Return h.Specific_Call_Type
    End Function

    Public Shared Sub set_Names(screen As Screen_MGR, MA_ID As Long)
        screen.SYS_Name = get_My_SYS(MA_ID)
        screen.Center_Name = get_My_Center(MA_ID)
    End Sub

    ''' <summary>
    ''' Follows one call screen that PADD works: it records each step in the PADD log (Logs),
    ''' keeps the results of the locale checks, and ends the screen when the job turns out not to
    ''' be its own.
    ''' </summary>
    Public Class Screen_MGR
        Public Title As String = ""
        Public Target_MA_ID As Long
        Public SYS_Name As String = ""
        Public Center_Name As String = ""

        Public Location_Failed As Boolean
        Public City_Failed As Boolean
        Public GPS_Failed As Boolean
        Public Zone_Failed As Boolean
        Public Needs_To_Decline As Boolean
        Public Decline_Reason As String = ""

        Private Screen As frm_CallScreen_New
        Private Stage As Integer = 0
        Private Submitted As Boolean = False
        Private Ended As Boolean = False

        Public Sub Start(target As frm_CallScreen_New)
            Screen = target
            Stage = 1
            add_Note("Start", "Working " & Title & " as " & SYS_Name & IIf(String.IsNullOrEmpty(Center_Name), "", " (" & Center_Name & ")"))
        End Sub

        Public Sub add_Note(Process As String, Detail As String)
            Dim PADD_ID As Long = 0
            Dim Call_UID As Guid = Guid.Empty
            If Not IsNothing(Screen) AndAlso Not IsNothing(Screen.DInterface) Then
                PADD_ID = Screen.DInterface.PADD_ID
                Call_UID = Screen.DInterface.Digital__UID
            End If
            Logs.Record(Title, Process, Detail, PADD_ID, Stage, 0, Target_MA_ID, Call_UID)
        End Sub

        Public Sub Msg_From_Client(msg As String)
            add_Note("Screen", msg)
        End Sub

        ''' <summary>
        ''' The address checks are done and nothing failed: the job goes on to be submitted by PADD.
        ''' </summary>
        Public Sub Update__Locale_Checks_Complete()
            Stage = 2
            Submitted = Not (Location_Failed Or City_Failed Or Needs_To_Decline)
            add_Note("Locale", IIf(Submitted, "Checks complete", "Checks complete with failures: " & Failures()))
        End Sub

        Public Sub Update__Locale_Checks_Complete_But_Waiting_To_Zone()
            Stage = 2
            add_Note("Locale", "Checks complete, waiting to zone: " & Failures())
        End Sub

        Public Sub Update__Needs_to_Decline(zone As Mapping.Zone__Detail)
            Needs_To_Decline = True
            Decline_Reason = "No coverage in zone " & zone.Zone_Name
            add_Note("Zone", Decline_Reason)
        End Sub

        ''' <summary>
        ''' True when PADD itself went on to submit this job; a club answer to a job it did not
        ''' submit came from someone else.
        ''' </summary>
        Public Function is_This_My_Request() As Boolean
            Return Submitted
        End Function

        Public Sub End_This_Now(reason As String)
            If Ended Then Exit Sub
            add_Note("End", reason)
            Shutdown()
            If Not IsNothing(Screen) AndAlso Not Screen.IsDisposed Then Screen.Close()
        End Sub

        Public Sub Shutdown()
            If Ended Then Exit Sub
            Ended = True
            Stage = 3
            add_Note("Shutdown", "Screen closed")
        End Sub

        Private Function Failures() As String
            Dim s As New List(Of String)
            If Location_Failed Then s.Add("location")
            If City_Failed Then s.Add("area")
            If GPS_Failed Then s.Add("GPS")
            If Zone_Failed Then s.Add("zone")
            If Needs_To_Decline Then s.Add(Decline_Reason)
            Return String.Join(", ", s)
        End Function
    End Class
End Class
End Namespace
