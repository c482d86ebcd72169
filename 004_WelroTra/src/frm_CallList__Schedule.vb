Partial Public Class frm_CallList__Schedule

    ''' <summary>
    ''' Schedule control hosted by this form; it is only added and docked once the form loads, and
    ''' its Open_Job, Open_Menu and Reschedule_Job events drive the handlers below.
    ''' </summary>
    Private Sch_Control As uc_Schedule
    Private my_ID As Long = IDSS.Misc.Get_Special_ID()

    Public Sub New(ByRef schControl As uc_Schedule)
        InitializeComponent()
        Sch_Control = schControl
    End Sub

    Private Sub frm_CallList__Schedule_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Controls.Add(Sch_Control)
        Sch_Control.Dock = DockStyle.Fill
        AddHandler Sch_Control.Open_Job, AddressOf Sch_Control__Open_Job
        AddHandler Sch_Control.Open_Menu, AddressOf Sch_Control__Open_Menu
        AddHandler Sch_Control.Reschedule_Job, AddressOf Sch_Control__Reschedule_Job
    End Sub

    Private Sub Sch_Control__Open_Menu(cuid As Guid, loc As Point)
        ' Shared Call_List state is set before menu__Setup, so the menu is built with this form's
        ' ID and the click location.
        IDSS.Callsx.Call_List.my_ID = my_ID
        IDSS.Callsx.Call_List.pLocation = loc
        Dim cd As IDSS.Calls.Call__Detail = IDSS.Calls.Mgr.Get__Call(cuid)
        ' Calls the manager cannot find are ignored, so no menu or screen opens.
        If Not IsNothing(cd) Then
            IDSS.Callsx.Call_List.menu__Setup(cd, Sch_Control)
        End If
    End Sub

    Private Sub Sch_Control__Open_Job(cuid As Guid)
        Dim cd As IDSS.Calls.Call__Detail = IDSS.Calls.Mgr.Get__Call(cuid)
        If Not IsNothing(cd) Then
            ' The open is sent to the server with the user's and call's UIDs before the call
            ' screen is shown.
            IDSS.WCF_Engine.Send_Data__Phaseout(97002, cd.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, New Guid() {My_Settings.MeMe.UID, cd.Call_UID})
            Dim frm As New frm_CallScreen_New(cd, frm_CallScreen_New.CallTypes.Open_Existing, Nothing)
            frm.Visible = True
        End If
    End Sub

    Private Sub Sch_Control__Reschedule_Job(cuid As Guid, dt As Date, slot As Integer)
        Dim cd As IDSS.Calls.Call__Detail = IDSS.Calls.Mgr.Get__Call(cuid)
        If Not IsNothing(cd) Then
            cd.Scheduled_Date = dt
            Dim sd As New IDSS.Calls.Scheduled__Detail
            Dim Enc_Data As String
            sd.DeCompile(cd.Schedule_Details.ToString)
            sd.Slot = slot
            cd.Schedule_Details = sd.Compile
            Dim des As New cls_TripleDes(My.Settings.TripleDES_Key)
            ' The whole compiled call is encrypted and Base64-encoded before sending.
            Enc_Data = des.Encrypt_B64(cd.Compile_5)
            IDSS.WCF_Engine.Send_Data__Phaseout(210, Enc_Data, My_Settings.MeMe.ID, 0, 0, cd.Loc_ID, 0, IDSS.WCF_Engine.Sections.Active_Jobs, 0)
        End If
    End Sub

    Private Sub frm_CallList__Schedule_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Outside application shutdown the close is cancelled and the floater closed instead, so
        ' this form instance is kept.
        If Not IDSS.Core.Shutdown Then
            e.Cancel = True
            IDSS.Calls.Mgr.Scheduled.Close_Floater()
        End If
    End Sub
End Class
