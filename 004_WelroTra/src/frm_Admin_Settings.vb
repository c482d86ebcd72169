' Runs an admin settings form that shows and toggles a "force connections to backup" flag and
' launches other admin tools and maintenance jobs. On load it sends request 4000, tagged with
' myid, and listens on the shared WCF_Engine.Req.Response event. Replies for this form are passed
' to Connection__Response__Action on the form's thread, which updates the toggle button. Clicking
' the toggle sends request 4010 with the Force_Login GUID and the new value. Other buttons open
' forms, update personnel records on a background thread, request index cleanup, or copy every
' account from one location to another.
Option Explicit On
Imports WelroTra.Per
Imports WelroTra.PRIRELOR


Public Class frm_Admin_Settings
    Private Const FILE_TAG As String = "frm Admin Settings"


    Private Sub frm_Admin_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The handler is attached before the request is sent so the 4000 reply cannot arrive
        ' unheard; the event is shared, so replies for other pages also reach it.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        WCF_Engine.Send_Data__Phaseout(4000, 0L, WCF_Engine.Sections.Advanced, myid, Nothing, Nothing, Nothing)
    End Sub

    Private Sub frm_Admin_Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaching on closing stops the shared event from calling into a closed form.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' The field initializer runs at construction, before Load, so one ID tags every request this
    ''' form sends and filters every reply it receives.
    ''' </summary>
    Private myid As Long = Misc.Get_Special_ID()
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        ' Invoke runs the action on the form's thread so it can change controls; replies with any
        ' other Page_ID are ignored.
        If r.Page_ID = myid Then Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub
    Private Force_Login As Guid = sGuid("28F63F78-1125-48C9-B3CA-FB7787B8C48F")
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        ' The header echoes the request code: 4000 answers the initial load and 4010 answers a
        ' toggle.
        Select Case r.header
            Case 4000
                Dim s As String = r.Results

                ' Results is a "!"-separated list of "guid*value" entries, and the loop relies on
                ' Cut shortening s until it is empty. For example, an entry with the Force_Login
                ' GUID and value "1" shows ON, and any other value shows OFF.
                Do While Not String.IsNullOrEmpty(s)
                    Dim m As String = Cut(s, "!")
                    If sGuid(Cut(m, "*")) = Force_Login Then
                        If m = "1" Then
                            buttForce_Login.Text = "Force Connections to Backup: ON"
                        Else
                            buttForce_Login.Text = "Force Connections to Backup: OFF"
                        End If
                        ' The button is enabled only if a matching entry is present.
                        buttForce_Login.Enabled = True
                    End If
                Loop
            Case 4010
                ' On a failed result the button stays disabled, as the click left it.
                If r.Result_to_Boolean Then
                    ' s(0) carries the stored value: "0" shows OFF and anything else shows ON.
                    If r.s(0) = "0" Then
                        buttForce_Login.Text = "Force Connections to Backup: OFF"
                    Else
                        buttForce_Login.Text = "Force Connections to Backup: ON"
                    End If
                    buttForce_Login.Enabled = True
                End If

        End Select
    End Sub


    Private Sub buttForce_Login_Click(sender As Object, e As EventArgs) Handles buttForce_Login.Click
        ' The button stays disabled until a successful 4010 reply re-enables it, which blocks a
        ' second toggle while one is pending.
        buttForce_Login.Enabled = False
        Dim s As String
        ' The current state is read from the button text, so these strings must match the ones the
        ' response handler writes exactly. The value sent is the opposite of what is shown.
        If buttForce_Login.Text = "Force Connections to Backup: ON" Then
            s = "0"
        Else
            s = "1"
        End If
        ' The new value goes in the string array and the setting's GUID in the GUID array; myid
        ' routes the reply back here.
        WCF_Engine.Send_Data__Phaseout(4010, 0L, WCF_Engine.Sections.Advanced, myid, {s}, Nothing, {Force_Login})

    End Sub

    Private Sub buttCenter_Click(sender As Object, e As EventArgs) Handles buttCenter.Click
        Dim DC As New frm_DispatchCenter
        DC.Visible = True
    End Sub

    Private Sub buttRoadside_Veh_Click(sender As Object, e As EventArgs) Handles buttRoadside_Veh.Click
        Dim V As New frm_Veh__Roadside(True)
        V.Visible = True
    End Sub

    Private Sub buttLocksmith_Veh_Click(sender As Object, e As EventArgs) Handles buttLocksmith_Veh.Click
        Dim V As New frm_Veh__Roadside(False)
        V.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Fix Personnel Records waits 4 seconds a person, so it runs beside the screen.
        Dim th As New Threading.Thread(AddressOf Process_This) With {.IsBackground = True}
        th.Start()
    End Sub


    '*****************************Fix Personnel Records 
    Private Sub Process_This()
        Dim P As Personnel.Personnel__Detail
        Dim StaffAdvanced As String = ""
        Dim Count As Integer = 0
        Dim Remaining As Integer = 0
        For Each P In Personnel.Mgr.Personnel_List()
            ' Only staff with Opt_Operations who lack Opt_AccReports are changed. The flag is set
            ' on the detail before Compile_v5 serialises it.
            If P.Opt_Operations And Not P.Opt_AccReports Then
                Count += 1
                P.Opt_AccReports = True
                ' Page ID 0 means no reply is routed to this form.
                WCF_Engine.Send_Data__Phaseout(5111,
                                    P.Master_Location_New, WCF_Engine.Sections.Personnel, 0,
                                    {P.Compile_v5, False.ToString, StaffAdvanced}, Nothing, Nothing)
                System.Threading.Thread.Sleep(4000)
            End If
        Next
        ' A second pass applies the same test to count the records still lacking the flag.
        For Each P In Personnel.Mgr.Personnel_List()
            If P.Opt_Operations And Not P.Opt_AccReports Then
                Remaining += 1

            End If
        Next
        MsgBox(CStr(Count) & "updated, " & Remaining & " remaining")

    End Sub
    Private Sub buttCleanupDateIndex_Click(sender As Object, e As EventArgs) Handles buttCleanupDateIndex.Click
        ' Request 1500 carries the single Long argument 3 and is tagged with myid, but the
        ' response handler has no case for it.
        WCF_Engine.Send_Data__Phaseout(1500, 0L, WCF_Engine.Sections.Advanced, myid, Nothing,
                       New Long() {3}, Nothing)
    End Sub

    Private Sub ButtDBShiftReport_Click(sender As Object, e As EventArgs) Handles buttDBShiftReport.Click
        Calls.DB_Shift.Test_Function()
        Beep()
    End Sub

    Private Sub ButtLogViewer_Click(sender As Object, e As EventArgs) Handles buttLogViewer.Click
        Dim L As New frm_Log_Viewer
        L.Visible = True
    End Sub

    Private Sub ButtMgr_Click(sender As Object, e As EventArgs) Handles buttMgr.Click
        Dim AC As New frm_Admin_Controls With {
            .Visible = True
        }
        AC.BringToFront()
    End Sub


    Private Sub ButtSwoopControl_Click(sender As Object, e As EventArgs) Handles buttSwoopControl.Click
        Dim SC As New frm_Swoop_Control With {.Visible = True}
        SC.BringToFront()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim L1 As New frm_Location_Selection_Single(Access_Levels.Location) With {.Text = "Source Location /  Location has the accounts you want to copy from"}
        ' The copy goes ahead only if both location dialogs and the confirmation all return Yes.
        If L1.ShowDialog() = DialogResult.Yes Then
            Dim LD1 As IDSS.Location.Location__Detail = L1.Selected_Loc
            Dim L2 As New frm_Location_Selection_Single(Access_Levels.Location) With {.Text = "Target Location /  Location that should receive the accounts"}
            If L2.ShowDialog() = DialogResult.Yes Then
                Dim LD2 As IDSS.Location.Location__Detail = L2.Selected_Loc
                If MessageBox.Show($"All accounts will be duplicated from {LD1.Location_Title} to {LD2.Location_Title}, Continue?", "Copy Accounts", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then


                    Dim AL As List(Of Accountsx.Account__Detail)
                    AL = Accounts.get_Account_List(LD1.Loc_ID)
                    Dim IDcol As New List(Of Long)
                    Dim id As Long
                    ' Each account loaded from the source is changed in place to belong to the
                    ' target, with a new UID and Acc_ID, and then sent as a new record.
                    For Each A As Accountsx.Account__Detail In AL
                        A.Locs_Vis = ""
                        A.Loc_ID__Old = LD2.ID_Num
                        A.Loc_ID = LD2.Loc_ID
                        A.Location = LD2.Loc_Name
                        A.UID = System.Guid.NewGuid()
                        id = Misc.Get_Special_ID()
                        ' IDcol keeps two copies in this run from sharing an Acc_ID; a repeated ID
                        ' is drawn again after a 100 ms pause.
                        Do While IDcol.Contains(id)
                            id = Misc.Get_Special_ID()
                            System.Threading.Thread.Sleep(100)
                        Loop
                        IDcol.Add(id)
                        A.Acc_ID = id
                        ' The account is sent under the target Loc_ID. Nothing waits for a reply,
                        ' so "done" only means every account was sent.
                        WCF_Engine.SendData(5050, WCF_Engine.Sections.Location_Settings, A.Loc_ID, 0L, {A.Compile_v5}, Nothing, Nothing)
                    Next
                    MsgBox("done")
                End If
            End If
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim SS As New frm_Skill_Set
        SS.Show()
    End Sub


    Private Sub buttMassEmail_Click(sender As Object, e As EventArgs) Handles buttMassEmail.Click
        Dim f As New frm_Mass_Email
        f.Visible = True
    End Sub

End Class
