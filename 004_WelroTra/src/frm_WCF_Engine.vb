' Builds an administrative diagnostics form, open only to users whose JobTitle is 100. It shows a
' field/value grid of system counts and report lines, a grid of logged exceptions, and menu
' commands that send numbered requests to the server or start admin jobs. On load the form
' subscribes to Req.Response, and replies come back through Connection__Response, which keeps only
' the Advanced section and marshals them to the UI thread. FormClosing removes that subscription.
' Refresh_Screen rebuilds both grids from scratch on every run.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_WCF_Engine
    Private my_ID As Long = Misc.Get_Special_ID()
    Private Sub frm_WCF_Engine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2

        ' Columns are defined in code before any rows, so Add_Value and the log loop can address
        ' cells by these exact names.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("Field")
        gx.RootTable.Columns.Add("Value")

        gxLog.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxLog.RootTable.Columns.Add("Datetime")
        gxLog.RootTable.Columns.Add("File")
        gxLog.RootTable.Columns.Add("Section")
        ' Lets long exception messages wrap over up to 20 lines within one row.
        gxLog.RootTable.Columns.Add("Msg").MaxLines = 20

        ' Other users return here before Refresh_Screen and AddHandler, so nothing is loaded or
        ' subscribed for them.
        If My_Settings.MeMe.JobTitle <> 100 Then
            Me.Close()
            Exit Sub
        End If

        Refresh_Screen()

        AddHandler Req.Response, AddressOf Connection__Response
        sLong("")
    End Sub

    ''' <summary>
    ''' May be raised off the UI thread; Invoke runs the action on the form's thread and waits for
    ''' it to finish.
    ''' </summary>
    Private Sub Connection__Response(r As Request_Details)
        If r.Section = Sections.Advanced Then
            Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), {r})
        End If
    End Sub

    Private Sub Connection__Response__Action(r As Request_Details)
        ' Headers 100 and 200 match the request codes sent by X_Thread and the Fix Admin menu;
        ' replies to other codes, such as 500 or 1000, are ignored.
        Select Case r.header
            Case 100
                MsgBox(r.Results)

            Case 200
                MsgBox(r.Results)

        End Select
    End Sub

    ''' <summary>
    ''' Both parameters are String, so callers passing Now or Count values rely on implicit
    ''' conversion.
    ''' </summary>
    Private Sub Add_Value(field As String, value As String)
        With gx.AddItem
            .BeginEdit()
            .Cells("Field").Value = field
            .Cells("Value").Value = value
            .EndEdit()
        End With
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Refresh_Screen()
    End Sub

    Private Sub Refresh_Screen()
        ' Clearing first keeps repeated refreshes from stacking duplicate rows.
        gx.ClearItems()
        gxLog.ClearItems()

        Add_Value("Last Refresh", Now)
        Add_Value("Pulsar Version", Versioning.Current_Version & Versioning.Current_Version_Varient)
        Add_Value("Total Vehicles", Vehicles.Vehicle_List.Count)
        Add_Value("Total Pricing Groups", Pricing.Pricing_Groups.Count)
        Add_Value("Total Master Accounts", Master_Account.MA_Mgr.Master_Accounts.Count)

        ' The loop ends only once Cut has shortened s to empty. Arguments are evaluated left to
        ' right, so if Cut strips what it returns, a line "Queue,5" gives Field "Queue" and Value
        ' "5".
        Dim s As String = WCF_Engine.Req.Run_Report & Syncer.Run_Report
        While Not String.IsNullOrEmpty(s)
            Dim line As String = Cut(s, vbNewLine)
            Add_Value(Cut(line, ","), line)
        End While

        For Each l In Loggingx.Logger.Logs
            ' Inserting at index 0 puts each entry on top, so the grid lists Logs in reverse
            ' order.
            With gxLog.AddItem(0)
                .BeginEdit()
                .Cells("Datetime").Value = l.DT.ToLocalTime
                .Cells("File").Value = l.File
                .Cells("Section").Value = l.Section
                .Cells("Msg").Value = l.Exception_Message
                .EndEdit()
            End With
        Next

        ' Sizing runs after both grids are filled so widths fit the loaded content.
        gx.AutoSizeColumns()
        gxLog.AutoSizeColumns()
    End Sub

    Private Sub ExportLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportLogToolStripMenuItem.Click
        Export_PHASEOUT.v2(gx, "System Details", "", "", False, False, False, False)
        Export_PHASEOUT.v2(gxLog, "System Log", "", "", False, False, False, False)
    End Sub

#Region "Client__________"

    Private Sub X_Thread()
        ' Sends request code 100 in the Advanced section; its reply is shown by case 100 of the
        ' response handler.
        Send_Data__Phaseout(100, 0, Sections.Advanced, 0, Nothing, Nothing, Nothing)
        MessageBox.Show("done")
    End Sub

    Private Sub FixAdminToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FixAdminToolStripMenuItem1.Click
        ' Its reply is displayed by case 200 of Connection__Response__Action.
        Send_Data__Phaseout(200, 0, Sections.Advanced, 0, Nothing, Nothing, Nothing)
    End Sub
#End Region

    Private Sub frm_WCF_Engine_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaching stops Req.Response from calling Invoke on this form once it has closed.
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub

#Region "Run__Test_Function"

    Private Sub RunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunToolStripMenuItem.Click
        ' Runs on the UI thread, so "done" appears only after Test_Function returns.
        Calls.DB_Shift.Test_Function()
        MsgBox("done")
    End Sub

    Private Sub BuildAccountsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BuildAccountsToolStripMenuItem1.Click
        ' Create_Set runs on its own thread to keep the form responsive; nothing reports when it
        ' ends.
        Dim t As New Threading.Thread(AddressOf Accounts.Admin.Create_Set)
        t.Start()
    End Sub

    Private Sub BuildSubAreasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuildSubAreasToolStripMenuItem.Click
        Sub_Areas.Sub_Area_Mgr.Sync__Start(False, True)
    End Sub

    Private Sub ClippyClippyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClippyClippyToolStripMenuItem.Click
        ' Code 500 has no case in the response handler, so a reply to it is not shown.
        Send_Data__Phaseout(500, 0, Sections.Advanced, 0, Nothing, Nothing, Nothing)
    End Sub

#End Region

    Private Sub CreateNewLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewLocationToolStripMenuItem.Click
        Dim stateX As String = InputBox("Enter State", "").Trim
        Dim locX As String = InputBox("Enter Loc", "").Trim

        ' Any answer except Yes, including Cancel, aborts. Empty entries are not rejected and are
        ' sent as trimmed.
        If MessageBox.Show("Continue with this?" & vbNewLine & stateX & vbNewLine & locX, "Create Loc", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' State and location travel as a two-element string array with request code 1000.
        Send_Data__Phaseout(1000, 0, Sections.Advanced, 0, New String() {stateX, locX}, Nothing, Nothing)
    End Sub

#Region "testing"
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim f As New frm_Mass_Email
        f.Visible = True
    End Sub

    Private Sub AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AToolStripMenuItem.Click
        For Each c In Calls.Mgr.Active_Call__List
            If c.Cus_Name.Contains("552234") Then
                Dim z = c.Schedule_Details
            End If
        Next
    End Sub

    Private Sub BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BToolStripMenuItem.Click
    End Sub

    Private Sub B_Thread()
        ' Sleeps after every send, including the last, so the thread is blocked about 4 × 30 s =
        ' 120 s before "done".
        For i = 1 To 4
            Digital.SELVATIA.send_Resource(Digital.SELVATIA.get_Packet__Resource_Location, Digital.SELVATIA.Resource_Type.Resource_Location)
            Threading.Thread.Sleep(30000)
        Next
        MsgBox("done")
    End Sub

    Private Sub CToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CToolStripMenuItem.Click

    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click

    End Sub
#End Region

    Private Sub TorsarixRelogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TorsarixRelogToolStripMenuItem.Click
        Digital.Torsarix.Relog_All_Accounts()
    End Sub

    Private Sub DORDAVIOReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DORDAVIOReportToolStripMenuItem.Click
        Dim f As New frm_Report__DORDAVIO
        f.Visible = True
    End Sub

    Private Sub ResetEveryonesSyncFlagsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetEveryonesSyncFlagsToolStripMenuItem.Click
        ' People with no Location are counted and skipped rather than sent.
        Dim ctr_errors As Integer = 0
        For Each p In Personnel.Mgr.Personnel_List
            If String.IsNullOrEmpty(p.Location) Then
                ctr_errors += 1
            Else
                ' CBool converts the direct reply; each False result raises its own message box,
                ' one per failing person.
                If Not CBool(SendData__Direct(5130, Sections.Personnel, p.Master_Location_New, {p.Location, p.ID}, {p.Emp_ID, p.MA_ID}, Nothing)) Then MessageBox.Show("Falesyness")
            End If
        Next

        ' Shows only the number of people skipped for having no Location.
        MsgBox(ctr_errors)
    End Sub
End Class
