''' <summary>
''' The program-wide state and helpers that the forms reach as mod_Local.X or unqualified: the
''' signed-in user's settings, the active service copy, the legacy TCP connection, the SOAP
''' proxies, the single-instance report windows, the legacy form registry and the sounds.
''' </summary>
Module mod_Local

#Region "User and services"
    ''' <summary>
    ''' The one settings object of the program: sign-in sets MeMe and the settings from the server
    ''' (WCF_Engine.Login_Attempt), and every screen reads them from here.
    ''' </summary>
    Public My_Settings As New strucMy_Settings(True)

    ''' <summary>
    ''' Which copy of the SOAP services is used: 0 the primary (_p), 1 the backup (_b), 2 the third
    ''' (_t).
    ''' </summary>
    Public IP_Active_Now As Integer = 0

    Public Enum enumIP_Active
        PRIMARY = 0
        BACKUP = 1
    End Enum

    Public Enum enum_IP_Type
        prirelor_213 = 0
        prirelor_1113 = 1
        prirelor_3113 = 2
    End Enum

    ''' <summary>
    ''' As 003's SigCheck.Sig_Check: the check fails, so the call screen keeps its reduced tool set.
    ''' </summary>
    Public Function Sig_Check() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The legacy TCP connection (cls_WelroTra). Its server is gone and nothing calls Connect, so
    ''' Send_Data queues up to five messages and raises TCP_Disconnected.
    ''' </summary>
    Public TCP_Con As New cls_WelroTra("127.0.0.1", 0)

    Public ReadOnly Property ws_torbeRia As torbeRia_p.Service1
        Get
            Return My.WebServices.WelroTra_torbeRia_p_Service1
        End Get
    End Property

    Public ReadOnly Property ws_pReports As Reports_p.reports
        Get
            Return My.WebServices.WelroTra_Reports_p_reports
        End Get
    End Property

    Public ReadOnly Property ws_fennoTec As Other_p.other
        Get
            Return My.WebServices.WelroTra_Other_p_other
        End Get
    End Property

    ''' <summary>
    ''' Base address of the files the program downloads (templates, interop libraries) and of the
    ''' parts services: the folder above the configured reports service (TPop_Reports_p_reports).
    ''' </summary>
    Public Path_Web As String = New Uri(New Uri(My.Settings.TPop_Reports_p_reports), "../").ToString

    ''' <summary>
    ''' Default report range: the last seven days, today included.
    ''' </summary>
    Public ReadOnly Property oDefault_Date__Start As Date
        Get
            Return Today.AddDays(-6)
        End Get
    End Property

    Public ReadOnly Property oDefault_Date__End As Date
        Get
            Return Today
        End Get
    End Property

    Public Delegate Sub PassStringDelegate(ByVal s As String)
    Public Delegate Sub PassIntDelegate(ByVal i As Integer)
    Public Delegate Sub PassLongDelegate(ByVal l As Long)

    ''' <summary>
    ''' Excel palette indexes (Range.Interior.ColorIndex).
    ''' </summary>
    Public Enum Excel_Color
        Light_Grey = 15
        Grey = 48
    End Enum
#End Region

#Region "Sounds"
    Public Enum snd
        import_complete = 1
    End Enum

    Public Enum eSounds
        Alert_1 = 1
    End Enum

    ''' <summary>
    ''' 1 is the "finished" sound of reports and imports, 2 the click of a main-window button.
    ''' </summary>
    Public Sub Play_Sound(ByVal Sound As Integer)
        If My_Settings.Disable_Sound Then Exit Sub
        Try
            Select Case Sound
                Case 1 : My.Computer.Audio.Play(My.Resources.sound_tada, AudioPlayMode.Background)
                Case 2 : My.Computer.Audio.Play(My.Resources.clong_1, AudioPlayMode.Background)
            End Select
        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "Play_Sound", "mod_Local", False)
        End Try
    End Sub
#End Region

#Region "Event log window"
    Public ELog_Active As Boolean = False

    ''' <summary>
    ''' Adds a line to the open event-log window (frm_ELog), from any thread.
    ''' </summary>
    Public Sub ELog_Note(ByVal sSource As String, ByVal sResponce As String)
        Try
            For Each f As frm_ELog In System.Windows.Forms.Application.OpenForms.OfType(Of frm_ELog)().ToList
                f.BeginInvoke(New Action(Of String, String)(AddressOf f.Add_To_Log), sSource, sResponce)
            Next
        Catch
        End Try
    End Sub
#End Region

#Region "Single-instance windows"
    Public Lookup_Map As frm_Map_Lookup
    Public Master_Account_Mgr As frm_Master_Account

    Public frmNewReports As frm_Report
    Public frmR_AC As frm_Report__Account_Compare
    Public frmR_AdminCTB As frm_Report__Admin_Call_Type_Billing
    Public frmR_Comm As frm_Report__Commissions
    Public frmR_CS As frm_Report__CallStats
    Public frmR_DTS As frm_Report__DailyTimeScale
    Public frmR_EComm As frm_Report__Lookup_Requests
    Public frmR_EI__Detail As frm_Report__EI__Detail
    Public frmR_Eval As frm_Report__Evaluation
    Public frmR_Mark As PRIRELOR.Reports.frm_Marketing
    Public frmR_Part As frm_Report__Parts
    Public frmR_Part_Totals As frm_Report__Parts_Totals
    Public frmR_Quote As frm_Report__Quote
    Public frmR_Tax As frm_Report__Tax
    Public frmR_TC As frm_Report__TechCompare
#End Region

#Region "Legacy form registry"
    ''' <summary>
    ''' The kinds of forms the registry opens. 8 is the accounting manager (FormArray_GetID(8)).
    ''' </summary>
    Public Enum Forms
        Billing = 1
        Unit_Manager = 2
        Report_Accounting__Tech_Detail = 3
        Report_Accounting__Drop_Detail = 4
        Report_Accounting__Drop_Detail2 = 5
        Accounting_Manager = 8
    End Enum

    ''' <summary>
    ''' form_shell holds the open forms by ID, form_shell_ID the kind of form in each slot (0 =
    ''' free). ID 0 is "no slot": forms opened outside the registry carry it. Each form frees its
    ''' slot when it is disposed.
    ''' </summary>
    Public form_shell(255) As Form
    Public form_shell_ID(255) As Integer

    Private Function FormArray_NewID(ByVal Kind As Forms) As Byte
        For i As Integer = 1 To 255
            If form_shell_ID(i) = 0 OrElse form_shell(i) Is Nothing OrElse form_shell(i).IsDisposed Then
                form_shell_ID(i) = Kind
                Return CByte(i)
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The ID of the open form of this kind, or 0 when there is none.
    ''' </summary>
    Public Function FormArray_GetID(ByVal Kind As Forms) As Byte
        For i As Integer = 1 To 255
            If form_shell_ID(i) = Kind AndAlso form_shell(i) IsNot Nothing AndAlso Not form_shell(i).IsDisposed Then Return CByte(i)
        Next
        Return 0
    End Function

    Public Sub FormArray_Load(ByVal Kind As Forms)
        Dim id As Byte = FormArray_NewID(Kind)
        Select Case Kind
            Case Forms.Billing : form_shell(id) = New frm_Report_Billing
            Case Forms.Unit_Manager : form_shell(id) = New frm_Units(id)
            Case Forms.Accounting_Manager : form_shell(id) = New frm_Accounting_Manager(id)
            Case Else : Exit Sub
        End Select
        form_shell(id).Show()
    End Sub

    Public Sub FormArray_Load_Report(ByVal Kind As Forms, ByVal sData As String, ByVal Report As frm_Reports_Chart.tReports)
        Dim id As Byte = FormArray_NewID(Kind)
        form_shell(id) = New frm_Reports_Chart(id, Report, sData)
        form_shell(id).Show()
    End Sub
#End Region

End Module
