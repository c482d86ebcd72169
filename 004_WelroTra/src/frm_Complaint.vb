' Lists customer complaints for the master accounts and locations the user may access, shows one
' complaint's details and notes, and edits them through server requests. Every request carries
' my_page_id, and Connection__Response picks out the replies for this page and runs
' Connection__Response__Action on the UI thread, which acts on the header code. Complaint_List
' holds the pulled complaints and feeds the main grid. Selected_Complaint points at one of those
' entries, and Note_list holds its notes. Several actions disable controls when they send a
' request and rely on the matching reply to enable them again, so a request and its reply handler
' must be changed together.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Complaints
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.Per.mod_Per

Public Class frm_Complaint
    Private Update_This As String
    Private Update_Status As Complaint_Status
    Private Update_Cmb As Boolean = False
    ''' <summary>
    ''' Location filter that was last sent, built as Loc_IDs that are each followed by '*'.
    ''' </summary>
    Private sLocs As String
    Private sReturned As String
    Private iProgress As Integer = 0
    ''' <summary>
    ''' Bounds of the date-range pull. buttPullMonth sets them from the toolbar date buttons.
    ''' </summary>
    Private oSearch_Start As Date = Now()
    Private oSearch_End As Date = Now()
    ''' <summary>
    ''' Tags every request from this form. Connection__Response drops any reply whose Page_ID
    ''' differs, because that reply belongs to another screen.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()
    Private Complaint_List As New List(Of Complaint__Detail)
    ''' <summary>
    ''' Notes of Selected_Complaint only. Each 9010 reply replaces them, and each confirmed 9030
    ''' reply adds one.
    ''' </summary>
    Private Note_list As New List(Of Complaint_Note__Detail)
    Private Const FILE_TAG As String = "frm Complaint"
    ''' <summary>
    ''' Locks the detail editors behind pbItemLock and raises Save when the user commits. The 9060
    ''' reply must then call Save_Success or Save_Failed.
    ''' </summary>
    Private pLock1 As Control_Lock

    ''' <summary>
    ''' Refers to an entry of Complaint_List rather than a copy. Updating that entry, as the 9020
    ''' and 9060 replies do, therefore also updates the selection.
    ''' </summary>
    Private Selected_Complaint As Complaint__Detail = Nothing
    Private Selected_MA As Master_Account__Detail = Nothing
    ''' <summary>
    ''' Tech identifier that gets saved. It is kept apart from txtTech, which shows the resolved
    ''' name, or the raw ID when no name is found.
    ''' </summary>
    Private Tech_ID As String
#Region "   Form"
    ''' <summary>
    ''' The default font is applied after InitializeComponent so that the designer-created controls
    ''' already exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Core.setDefault_Font(Me)
    End Sub
    Private Sub frm_Complaint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the Normal font size needs this splitter and lock-icon placement. Other sizes keep
        ' the designer layout.
        Select Case Settingsx.Core_Settings.Screen_Font_Size
            Case Settingsx.Core_Settings.Screen_Font_Sizes.Normal
                Me.SplitContainer3.Panel1MinSize = 682
                ' .NET moves the splitter up to a larger minimum; Mono leaves it, hiding the lock.
                Me.SplitContainer3.SplitterDistance = 682
                Me.pbItemLock.Left = 650
        End Select
        Me.Icon = My.Resources.icon_dispatcher
        ' Creates pLock1 and the grid columns. Refresh_List writes cells by these column keys, so
        ' the setup must happen before any pull.
        Setup_Screen()
        Me.cmbMA.Sorted = True

        Dim MA_List As New List(Of Long)
        ' The handler is attached before the default account title is assigned below, so that
        ' assignment can select an item and fill cmbLoc through MA_Selected.
        AddHandler cmbMA.SelectedIndexChanged, AddressOf cmbMA_SelectedIndexChanged
        ' The account list is built from locations that pass the complaint access check. A
        ' location whose MA_ID is already in MA_List is skipped, and accounts that cannot be
        ' resolved are left out.
        For Each l In Locations.Loc_List
            If Check_My_Access(Access_Levels.Misc_Complaint, l) = False Then Continue For
            If MA_List.Contains(l.MA_ID) Then Continue For

            Dim ma = MA_Mgr.Get_MA__By_MA_ID(l.MA_ID)
            If IsNothing(ma) = False Then
                MA_List.Add(ma.AutoNum)
                cmbMA.Items.Add(ma.Title)
            End If
        Next

        If IsNothing(Core.Default_MA) = False Then cmbMA.Text = Core.Default_MA.Title

        ' Month entries read like "3) March". The date buttons default to the first and the last
        ' day of the current month, e.g. for April "4/1/<year>" and "4/30/<year>", with
        ' DaysInMonth supplying 30.
        For a = 1 To 12
            Me.cmbMonth.Items.Add(a & ") " & MonthName(a, False))
        Next
        Me.cmbMonth.Text = Now.Month & ") " & MonthName(Now.Month, False)
        Me.tsbuttStart.Text = Now.Month & "/1/" & Now.Year
        Me.tsbuttEndRange.Text = Now.Month & "/" & Date.DaysInMonth(Now.Year, Now.Month) & "/" & Now.Year

        ' Years run from 2000 through next year, so a range just past the end of the year can
        ' still be chosen.
        For a = 2000 To (Now.Year + 1)
            Me.cmbYear.Items.Add(a)
        Next
        Me.cmbYear.Text = Now.Year

        ' Note grid: the Entered On sort shows the newest notes first, and the Details column
        ' stays hidden.
        gxNotes.RootTable = New GridEXTable
        With gxNotes.RootTable.Columns
            .Add("Notes")
            .Add("Entered By")
            .Add("Entered On")
        End With
        gxNotes.RootTable.SortKeys.Add("Entered On", Janus.Windows.GridEX.SortOrder.Descending)
        gxNotes.RootTable.Columns.Add("Details").Visible = False

        ' Both handlers are removed in FormClosing. Without that, a closed form would still
        ' receive server replies and task selections.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler IDSS.Services.Mgr.Task_Selected, AddressOf Task_Selected
        ' The detail pane stays collapsed until Show_Selected_Complaint opens it.
        Me.SplitContainer1.Panel2Collapsed = True
    End Sub
    ''' <summary>
    ''' A blank title is ignored. Otherwise the account is looked up by its title and its accessible
    ''' locations are loaded.
    ''' </summary>
    Private Sub cmbMA_SelectedIndexChanged(sender As Object, e As EventArgs)
        If cmbMA.Text <> "" Then
            Selected_MA = MA_Mgr.Get_MA(cmbMA.Text)
            MA_Selected()
        End If
    End Sub
    Private Sub Setup_Screen()
        ' Every control in this array is locked and unlocked together with pbItemLock. A new
        ' editable detail field must be added here and also read in pLock1__Save.
        pLock1 = New Control_Lock(pbItemLock, {Me.txtCustomerName, txtEmailAddress, txtContactNumber_Cell, cmbCStatus, txtIncident, txtTotalDamages, txtResolution, dtResolutionDate, _
                                               txtRefundedAmt, cbRefunded, cbResolved, cbTechAtFault, txtTask, Me.gbVeh, Me.txtStatusNotes, Me.cbFollowup, Me.txtFollowupNotes, Me.dtFollowup, _
                                               txtTech, Me.buttTechSelection, Me.buttSetInvoice})
        AddHandler pLock1.Save, AddressOf pLock1__Save

        ' Column keys here are the names that Refresh_List, gx_FormattingRow and get_Complaint
        ' read.
        gx.RootTable = New GridEXTable
        With gx.RootTable.Columns
            ' ImageAndText lets gx_FormattingRow put the alert image in this column.
            .Add("Entered On", ColumnType.ImageAndText)
            ' Hidden flag set by Refresh_List when a follow-up is overdue. gx_FormattingRow turns
            ' it into the icon.
            .Add("isAlert").Visible = False
            .Add("Incident Date")
            .Add("Complaint Type")
            .Add("Accepted By")
            .Add("Task")
            .Add("Status")
            .Add("Status Notes").Caption = "Notes"
            .Add("Location")
            .Add("Customer")
            .Add("Make & Model")
            .Add("Tech")
            .Add("Job Location")
            .Add("Contact")
            .Add("Invoice")
            .Add("Entered By")
            .Add("Resolution")
            .Add("Resolution Date")
            .Add("Refunded")
            ' The three sections format positive, negative and zero values. For example, 1234.5
            ' shows as "$1,234.50", -20 as "($20.00)", and 0 as a blank.
            .Add("Refunded Amount").FormatString = "$#,##0.00;($#,##0.00); "
            .Add("Tech at Fault")
            .Add("Total Damages").FormatString = "$#,##0.00;($#,##0.00); "

            .Add("Time of Contact")
            .Add("Next Followup")
            ' Hidden lookup key: the complaint Guid as a string, matched back to Complaint_List by
            ' get_Complaint and gx_SelectionChanged.
            .Add("UID").Visible = False
            ' Hidden colour that Refresh_List chooses and gx_FormattingRow applies as the row's
            ' fore colour.
            .Add("Color").Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds cmbLoc from the selected account's locations that pass the access check. A blank
    ''' cmbLoc later means all of those locations.
    ''' </summary>
    Private Sub MA_Selected()
        If IsNothing(Selected_MA) = False Then
            cmbLoc.Items.Clear()
            For Each l In Selected_MA.Locations
                If Check_My_Access(Access_Levels.Misc_Complaint, l) = False Then Continue For

                cmbLoc.Items.Add(l.Loc_Name__Full)
            Next
            cmbLoc.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Linear search of Complaint_List by the row's UID. It returns Nothing for an empty UID or
    ''' when no entry matches, and every caller checks for that.
    ''' </summary>
    Private Function get_Complaint(ByRef r As GridEXRow) As Complaint__Detail
        Dim tUID As Guid = sGuid(r.Cells("UID").Value)
        If tUID = Guid.Empty Then Return Nothing

        For Each p In Complaint_List
            If p.UID = tUID Then Return p
        Next
        Return Nothing
    End Function
#End Region
#Region "   Refresh List"
    ''' <summary>
    ''' Rebuilds the whole main grid from Complaint_List. It is called after each pull, each status
    ''' change and each saved edit, so the grid always reflects the list rather than being patched
    ''' row by row.
    ''' </summary>
    Private Sub Refresh_List()
        gx.ClearItems()
        For Each o In Complaint_List
            Dim r As GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("Entered On").Value = o.DT_Entered
            ' Shows the incident's date followed by the time as formatted by Pretty_Time.
            r.Cells("Incident Date").Value = o.C_Date_Of_Incident.Date & " " & Pretty_Time(o.C_Date_Of_Incident)
            r.Cells("Complaint Type").Value = o.C_Type
            r.Cells("Accepted By").Value = o.Accepted_By
            r.Cells("Task").Value = o.C_Task
            r.Cells("Status").Value = o.Complaint_Status__To_String
            r.Cells("Status Notes").Value = o.Status_Note
            r.Cells("Location").Value = o.Location
            r.Cells("Customer").Value = o.C_Customer_Name
            r.Cells("Make & Model").Value = o.C_CarYear & " " & o.C_CarMake & " " & o.C_CarModel
            r.Cells("Tech").Value = o.C_Tech
            r.Cells("Job Location").Value = o.C_Job_Location
            r.Cells("Contact").Value = o.Contacts
            r.Cells("Invoice").Value = o.C_Invoice
            r.Cells("Entered By").Value = o.Entered_By
            r.Cells("UID").Value = o.UID.ToString
            r.Cells("Resolution").Value = o.Resolution
            ' The resolution date is shown only when resolution text exists. Otherwise the cell
            ' stays blank even though a date value is stored.
            r.Cells("Resolution Date").Value = IIf(String.IsNullOrEmpty(o.Resolution), "", o.Resolution_Date.ToString)
            r.Cells("Refunded").Value = IIf(o.Refunded, "Refunded", "")
            r.Cells("Refunded Amount").Value = o.Refunded_Amount
            r.Cells("Tech at Fault").Value = IIf(o.Tech_at_Fault, "At Fault", "")
            r.Cells("Total Damages").Value = o.Total_Damages

            ' The first matching branch wins. For example, an incident today is DarkRed even if it
            ' is completed. A complaint 10 days old that is Complaint_Pending gets DarkGoldenrod,
            ' not LightCoral, because that branch comes first. A Dispatched complaint 10 days old
            ' with no pending follow-up gets LightCoral. A follow-up date still in the future
            ' makes the row Gray whatever its status.
            If o.C_Date_Of_Incident.Date = Now.Date Then
                r.Cells("Color").Value = Color.DarkRed
            ElseIf o.Complaint_Status = Complaint_Status.Complaint_Completed Or (o.Followup AndAlso o.Followup_Date > Now()) Then
                r.Cells("Color").Value = Color.Gray
            ElseIf o.Complaint_Status = Complaint_Status.Customer_Needs_Contacted Or o.Complaint_Status = Complaint_Status.Complaint_Pending Then
                r.Cells("Color").Value = Color.DarkGoldenrod
            ElseIf o.C_Date_Of_Incident < Now.AddDays(-7) And o.Complaint_Status <> Complaint_Status.Complaint_Completed Then
                r.Cells("Color").Value = Color.LightCoral
            End If
            ' A first-contact year of 2000 or earlier counts as never contacted, so a default date
            ' shows as blank.
            If o.First_Contact.Year > 2000 Then
                r.Cells("Time of Contact").Value = o.First_Contact.ToString
            Else
                r.Cells("Time of Contact").Value = ""
            End If
            ' A follow-up date that has already passed flags the row as an alert. The date is
            ' shown whether or not it is due.
            If o.Followup Then
                If Now() > o.Followup_Date Then
                    r.Cells("isAlert").Value = True
                Else
                    r.Cells("isAlert").Value = False
                End If
                r.Cells("Next Followup").Value = o.Followup_Date.ToString
            Else
                r.Cells("isAlert").Value = False
                r.Cells("Next Followup").Value = ""
            End If

            r.EndEdit()
            r = Nothing
        Next

        gx.AutoSizeColumns()
    End Sub
    Private Sub Complaint_Selected()
        If IsNothing(Selected_Complaint) Then Return
    End Sub
#End Region
#Region "   Lookup Data"
    ''' <summary>
    ''' Raised for replies from any screen. Replies for other pages are dropped, and the rest are
    ''' marshalled to the UI thread with Invoke because the action updates controls.
    ''' </summary>
    Private Sub Connection__Response(r As Request_Details)
        If r.Page_ID <> my_page_id Then Exit Sub
        Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), {r})
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        ' Dispatches on the request header code. Each case is the reply to a request sent
        ' elsewhere in this form with the same code.
        Select Case r.header
            Case 150
                Dim c As New Calls.Call__Detail() : c.DeCompile__Full(r.Results.ToString)
                Dim n As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Read_Only, Nothing)
                n.Visible = True
                n.fromAccounting = True
            Case 155
                Dim c As New Calls.Call__Detail() : c.DeCompile__Full(r.Results.ToString)
                Dim n As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Read_Only, Nothing)
                n.Visible = True
                n.fromAccounting = True
            ' The reply holds '*'-separated amounts read in order. Only the first three are shown,
            ' and only those above zero, e.g. cash 0, check 25 and card 10 give the lines "Check"
            ' and "CC".
            Case 400    'collected amount
                Dim tmp As String = r.Results
                Dim ca, ck, cc, ct As Decimal
                ca = sDecimal(mod_General.Cut(tmp, "*"))
                ck = sDecimal(mod_General.Cut(tmp, "*"))
                cc = sDecimal(mod_General.Cut(tmp, "*"))
                ct = sDecimal(mod_General.Cut(tmp, "*"))
                tmp = ""
                If ca > 0 Then tmp &= "Cash: " & ca.ToString("c") & vbCrLf
                If ck > 0 Then tmp &= "Check: " & ck.ToString("c") & vbCrLf
                If cc > 0 Then tmp &= "CC: " & cc.ToString("c") & vbCrLf
                If String.IsNullOrEmpty(tmp) Then
                    MessageBox.Show("No amounts collected")
                Else
                    MessageBox.Show("Collected Amounts" & vbCrLf & vbCrLf & tmp)
                End If
            ' An empty reply means no digital invoice exists. Otherwise the reply text is handed
            ' to the invoice form.
            Case 3000   'get invoice digital
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("No Digital Invoice Found")
                Else
                    Dim frmI As New frm_Invoice_Single_v2(r.Results)
                    frmI.Visible = True
                End If
            Case 9000 'Pulled complaints
                Decompile_Pull(r.Results)

            Case 9010   'select complaint, pull notes
                Decompile_Selected(r.Results)
            ' On success the status is taken from r.l1 in the reply. On failure the combo is put
            ' back to the stored status. Either way, the controls disabled in
            ' cmbCStatus_SelectedIndexChanged are enabled again.
            Case 9020   'complaint status update
                If (r.Result_to_Boolean) Then
                    Selected_Complaint.Complaint_Status = r.l1
                    Refresh_List()
                Else
                    Logger.Record("Failed to update complaint", "Response", FILE_TAG, False, "")
                    Me.cmbCStatus.Text = Selected_Complaint.Complaint_Status__To_String
                End If
                Me.gx.Enabled = True
                Me.TabControl1.Enabled = True
                Me.ToolStrip1.Enabled = True
            ' The new note is added locally rather than re-pulled, using the reply's s2 as its
            ' text. Status changes and call-customer notes also send 9030, so they land here as
            ' well and reset the note button to "Add New Note".
            Case 9030   'add new note
                If (r.Result_to_Boolean) Then
                    txtNotes.Visible = False
                    buttSaveChanges.Text = "Add New Note"

                    'create note, add to list, and refresh
                    Dim n As New Complaint_Note__Detail
                    n.Complaint_UID = Selected_Complaint.UID
                    n.Created_By = My_Settings.MeMe.Emp_ID
                    ' Stored in UTC to match the other notes. Refresh_Notes converts all of them
                    ' back to local time.
                    n.Created_On = Now.ToUniversalTime
                    n.Note = r.s2
                    Note_list.Add(n)
                    Refresh_Notes()
                    txtNotes.Text = ""
                Else
                    Logger.Record("Failed to add note", "Response", FILE_TAG, False, "")
                End If
                txtNotes.Enabled = True
                buttSaveChanges.Enabled = True
            ' On success the active list is pulled again, so completed complaints refresh.
            Case 9050   'complete all active complaints
                If (r.Result_to_Boolean) Then
                    Pull_Active_Complaints()
                Else
                    MessageBox.Show("Failed to Update Complaints")
                End If
            Case 9060   'pLock save
                If r.Result_to_Boolean Then
                    Dim ux As New Complaint__Detail : ux.DeCompile(r.s(0).ToString)
                    For Each o In Complaint_List
                        If o.UID = ux.UID Then
                            o.DeCompile(r.s(0).ToString)
                            Refresh_List()
                            pLock1.Save_Success()
                            Exit For
                        End If
                    Next
                Else
                    pLock1.Save_Failed()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Copies Selected_Complaint into the detail editors and opens the pane. pLock1.Reset at the
    ''' end returns the lock to its starting state for the newly shown values.
    ''' </summary>
    Private Sub Show_Selected_Complaint()
        If IsNothing(Selected_Complaint) Then Return

        SplitContainer1.Panel2Collapsed = False
        txtCustomerName.Text = Selected_Complaint.C_Customer_Name
        txtEmailAddress.Text = Selected_Complaint.C_Email_Address
        ' p counts the stored phone numbers. With two or more, the combined Contacts text is
        ' shown. With exactly one, only that number is shown.
        Dim p As Integer = 0
        If String.IsNullOrEmpty(Selected_Complaint.C_Number_Work) = False Then p += 1
        If String.IsNullOrEmpty(Selected_Complaint.C_Number_Cell) = False Then p += 1
        If String.IsNullOrEmpty(Selected_Complaint.C_Number_Home) = False Then p += 1
        If p > 1 Then
            txtContactNumber_Cell.Text = Selected_Complaint.Contacts
        Else
            If String.IsNullOrEmpty(Selected_Complaint.C_Number_Work) = False Then txtContactNumber_Cell.Text = Selected_Complaint.C_Number_Work
            If String.IsNullOrEmpty(Selected_Complaint.C_Number_Cell) = False Then txtContactNumber_Cell.Text = Selected_Complaint.C_Number_Cell
            If String.IsNullOrEmpty(Selected_Complaint.C_Number_Home) = False Then txtContactNumber_Cell.Text = Selected_Complaint.C_Number_Home
        End If
        ' This is set without focus, so cmbCStatus_SelectedIndexChanged does not send a status
        ' change.
        Me.cmbCStatus.Text = Selected_Complaint.Complaint_Status__To_String

        With Selected_Complaint
            txtResolution.Text = .Resolution
            dtResolutionDate.Value = .Resolution_Date
            cbResolved.Checked = .Resolution_Enabled

            txtRefundedAmt.Text = .Refunded_Amount.ToString("c")
            cbRefunded.Checked = .Refunded
            txtTotalDamages.Text = .Total_Damages.ToString("c")
            cbTechAtFault.Checked = .Tech_at_Fault
            txtTask.Text = .C_Task
            Tech_ID = .C_Tech
            ' Shows the personnel name for the stored tech ID and falls back to the ID itself when
            ' no name is found.
            txtTech.Text = Personnel.Mgr.Get_Per__Name(.C_Tech)
            If String.IsNullOrEmpty(txtTech.Text) Then txtTech.Text = .C_Tech
            txtStatusNotes.Text = .Status_Note

            txtCarYear.Text = .C_CarYear
            txtCarMake.Text = .C_CarMake
            txtCarModel.Text = .C_CarModel

            cbFollowup.Checked = .Followup
            txtFollowupNotes.Text = .Followup_Notes
            dtFollowup.Value = .Followup_Date
        End With

        pLock1.Reset()
    End Sub

    Private Sub pLock1__Save()
        Dim c As New Complaint__Detail
        c.DeCompile(Selected_Complaint.Compile)
        c.C_Customer_Name = txtCustomerName.Text.Trim
        c.C_Email_Address = txtEmailAddress.Text.Trim
        c.C_Number_Cell = txtContactNumber_Cell.Text.Trim
        c.Resolution = txtResolution.Text.Trim
        c.Resolution_Date = dtResolutionDate.Value
        c.Resolution_Enabled = cbResolved.Checked

        ' Currency.Cleand reads the text boxes' formatted currency strings back as numbers.
        c.Refunded_Amount = Currency.Cleand(txtRefundedAmt.Text)
        c.Refunded = cbRefunded.Checked
        c.Total_Damages = Currency.Cleand(txtTotalDamages.Text)
        c.Tech_at_Fault = cbTechAtFault.Checked
        c.C_Task = txtTask.Text.Trim
        ' Uses Tech_ID, not txtTech, because the text box holds a display name.
        c.C_Tech = Tech_ID
        c.Status_Note = txtStatusNotes.Text.Trim

        c.C_CarYear = Me.txtCarYear.Text.Trim
        c.C_CarMake = Me.txtCarMake.Text.Trim
        c.C_CarModel = Me.txtCarModel.Text.Trim

        c.Followup = Me.cbFollowup.Checked
        c.Followup_Notes = Me.txtFollowupNotes.Text.Trim
        c.Followup_Date = dtFollowup.Value
        WCF_Engine.SendData(9060, Sections.Location_Settings, 0, my_page_id, {c.Compile}, Nothing, Nothing)
    End Sub

    Private Sub Decompile_Pull(data As String)
        Do While String.IsNullOrEmpty(data) = False
            Dim p As New Complaint__Detail
            p.DeCompile(data)
            Complaint_List.Add(p)
        Loop
        ToolStripButton2.Enabled = True
        Me.buttPullMonth.Enabled = True
        Refresh_List()
    End Sub
    Private Sub Decompile_Selected(data As String)
        Note_list.Clear()

        Selected_Complaint.C_Incident = mod_General.Cut(data, "{`r{m")
        Do While String.IsNullOrEmpty(data) = False
            Dim n As New Complaint_Note__Detail : n.DeCompile(data)
            Note_list.Add(n)
        Loop
        txtIncident.Text = Selected_Complaint.C_Incident
        Refresh_Notes()
        Me.gx.Enabled = True
    End Sub


    Private Sub Menu_Confirm_Call(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub Menu_ReSend_Call(sender As System.Object, e As System.EventArgs)
    End Sub
#End Region
#Region "   Notes"
    ''' <summary>
    ''' Rebuilds the note grid from Note_list, converting UTC times to local time and resolving
    ''' creator IDs to names. Each note is also shown as preview text under its row.
    ''' </summary>
    Private Sub Refresh_Notes()
        gxNotes.ClearItems()
        For Each n In Note_list
            Dim r As GridEXRow = gxNotes.AddItem
            r.BeginEdit()
            r.Cells("Entered On").Value = n.Created_On.ToLocalTime
            r.Cells("Entered By").Value = Personnel.Mgr.Get_Per__Name(n.Created_By)
            r.Cells("Notes").Value = n.Note
            r.Cells("Details").Value = ""
            r.EndEdit()
            r.PreviewRowText = n.Note
            r.PreviewRowVisible = True
        Next
        txtNotes.Text = ""
        gxNotes.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' The same button works in two steps. The first click reveals txtNotes and changes its
    ''' caption. The second click sends the note, prefixed with the user's name, and locks the
    ''' editor until the 9030 reply.
    ''' </summary>
    Private Sub buttSaveChanges_Click(sender As System.Object, e As System.EventArgs) Handles buttSaveChanges.Click
        If IsNothing(Selected_Complaint) Then Exit Sub

        If buttSaveChanges.Text = "Add New Note" Then   'start note process
            buttSaveChanges.Text = "Save Note"
            txtNotes.Visible = True
        Else    'record note
            Dim text As String = txtNotes.Text.Trim
            ' Blank notes are ignored and the button stays in its save state.
            If String.IsNullOrEmpty(text) Then Exit Sub
            text = My_Settings.MeMe.Name_Full & " noted:  " & text

            Send_Data__Phaseout(9030, Selected_Complaint.UID.ToString, text, 0, 0, 0, 0, Sections.Location_Settings, my_page_id)
            txtNotes.Enabled = False
            buttSaveChanges.Enabled = False
        End If
    End Sub
#End Region
#Region "   Menus"
    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub frm_Complaint_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

    End Sub
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Pull_Active_Complaints()
    End Sub

    Private Sub Pull_Active_Complaints()
        If Not IsNothing(Selected_MA) Then
            ToolStripButton2.Enabled = False
            Me.buttPullMonth.Enabled = False
            sLocs = getLocations()
            gx.ClearItems()
            Complaint_List.Clear()
            ' Mode 1 asks for active complaints with no date range. buttPullMonth sends mode 2
            ' with a range.
            Send_Data__Phaseout(9000, sLocs, "", 1, 0, 0, 0, Sections.Location_Settings, my_page_id)
            ToolStripButton2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns '*'-terminated Loc_IDs, e.g. "12*15*". A blank cmbLoc means every accessible
    ''' location of Selected_MA. An unknown location name returns an empty string.
    ''' </summary>
    Private Function getLocations() As String
        Dim tmp As String = ""
        If cmbLoc.Text = "" Then
            For Each p In Selected_MA.Locations
                If Check_My_Access(Access_Levels.Misc_Complaint, p) = False Then Continue For

                tmp &= p.Loc_ID & "*"
            Next
        Else
            Dim l As Location__Detail = Locations.Get_Location__By_FullName(cmbLoc.Text)
            If IsNothing(l) Then
                Return ""
            Else
                tmp &= l.Loc_ID & "*"
            End If
        End If
        Return tmp
    End Function

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Export_PHASEOUT.v2(gx, "Complaints", "", "", False, False, False, False)
    End Sub
#End Region

    Public Sub Complaint_Update_Reply(ByVal sData As String)
    End Sub
    Public Sub Complaint_Update_S_Reply(ByVal sData As String)
    End Sub

    ''' <summary>
    ''' Only a change made while the combo has focus is sent, so programmatic updates from
    ''' Show_Selected_Complaint and the 9020 failure path do not loop back here.
    ''' </summary>
    Private Sub cmbCStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCStatus.SelectedIndexChanged
        If IsNothing(Selected_Complaint) Then Exit Sub

        If cmbCStatus.Focused Then
            If cmbCStatus.Text = Selected_Complaint.Complaint_Status__To_String Then Exit Sub

            Dim status As Complaint_Status
            Select Case cmbCStatus.Text
                Case "Dispatched"
                    status = Complaint_Status.Dispatched
                Case "Customer Needs Contacted"
                    status = Complaint_Status.Customer_Needs_Contacted
                Case "Complaint Pending"
                    status = Complaint_Status.Complaint_Pending
                Case "Complaint Completed"
                    status = Complaint_Status.Complaint_Completed
                Case "Waiting on Customer"
                    status = Complaint_Status.Waiting_on_Customer
            End Select
            ' The status change and a note recording it are sent as two requests. The grid, tabs
            ' and toolbar stay disabled until the 9020 reply.
            Send_Data__Phaseout(9020, Selected_Complaint.UID.ToString, "", status, 0, 0, 0, Sections.Location_Settings, my_page_id)

            Dim text As String = My_Settings.MeMe.Name_Full & " has changed the status to " & cmbCStatus.Text
            Send_Data__Phaseout(9030, Selected_Complaint.UID.ToString, text, 0, 0, 0, 0, Sections.Location_Settings, my_page_id)

            Me.gx.Enabled = False
            Me.TabControl1.Enabled = False
            ToolStrip1.Enabled = False
        End If
    End Sub

    Private Sub bravebexExportCurrent_Click(sender As System.Object, e As System.EventArgs) Handles bravebexExportCurrent.Click
        Export_PHASEOUT.v2(gxNotes, "Complaint Notes", "", "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Pulls complaints in the toolbar date range. For example, start "4/1/&lt;year&gt;" becomes
    ''' midnight and end "4/30/&lt;year&gt;" becomes 23:59:59. Both are converted to UTC and sent as
    ''' two '*'-joined values.
    ''' </summary>
    Private Sub buttPullMonth_Click(sender As System.Object, e As System.EventArgs) Handles buttPullMonth.Click
        If Not IsNothing(Selected_MA) Then
            ToolStripButton2.Enabled = False
            Me.buttPullMonth.Enabled = False
            sLocs = ""
            oSearch_Start = tsbuttStart.Text & " 00:00:00"
            oSearch_End = tsbuttEndRange.Text & " 23:59:59"
            If cmbLoc.Text = "" Then
                For Each p In Selected_MA.Locations
                    If Check_My_Access(Access_Levels.Misc_Complaint, p) = False Then Continue For

                    sLocs &= p.Loc_ID & "*"
                Next
            Else
                Dim l As Location__Detail = Locations.Get_Location__By_FullName(cmbLoc.Text)
                ' An unknown location name cancels the pull and re-enables the buttons here,
                ' because no reply will come to do it.
                If IsNothing(l) Then
                    ToolStripButton2.Enabled = True
                    Me.buttPullMonth.Enabled = True
                    Return
                Else
                    sLocs = l.Loc_ID & "*"
                End If
            End If
            gx.ClearItems()
            Complaint_List.Clear()
            Send_Data__Phaseout(9000, sLocs, oSearch_Start.ToUniversalTime.Get_SDT & "*" & oSearch_End.ToUniversalTime.Get_SDT, 2, 0, 0, 0, Sections.Location_Settings, my_page_id)
        End If
    End Sub

    Private Sub gxNotes_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxNotes.MouseDoubleClick
        TabControl1.SelectTab(tpNote)
    End Sub

    Private Sub gxNotes_SelectionChanged(sender As Object, e As System.EventArgs) Handles gxNotes.SelectionChanged
        If gxNotes.SelectedItems.Count = 0 Then Return
        Me.txtNotes_Selected.Text = gxNotes.SelectedItems(0).GetRow.Cells("Notes").Text
    End Sub

    ''' <summary>
    ''' lblCal's text records which button opened the calendar. buttAccept reads it to decide which
    ''' button receives the date.
    ''' </summary>
    Private Sub tsbuttStart_Click(sender As System.Object, e As System.EventArgs) Handles tsbuttStart.Click
        Me.lblCal.Text = "Start Range"
        mcal.SelectionStart = Me.tsbuttStart.Text
        mcal.SelectionEnd = Me.tsbuttStart.Text
        Me.pMCal.Visible = True
    End Sub
    Private Sub tsbuttEndRange_Click(sender As System.Object, e As System.EventArgs) Handles tsbuttEndRange.Click
        Me.lblCal.Text = "End Range"
        mcal.SelectionStart = Me.tsbuttEndRange.Text
        mcal.SelectionEnd = Me.tsbuttEndRange.Text
        Me.pMCal.Visible = True
    End Sub
    Private Sub buttCancel_Click(sender As System.Object, e As System.EventArgs) Handles buttCancel.Click
        pMCal.Visible = False
    End Sub
    Private Sub buttAccept_Click(sender As System.Object, e As System.EventArgs) Handles buttAccept.Click
        pMCal.Visible = False
        Dim date_selected As Date = Me.mcal.SelectionStart
        If Me.lblCal.Text = "Start Range" Then
            Me.tsbuttStart.Text = date_selected.ToShortDateString
        Else
            Me.tsbuttEndRange.Text = date_selected.ToShortDateString
        End If
    End Sub

    Private Sub frm_Complaint_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler IDSS.Services.Mgr.Task_Selected, AddressOf Task_Selected
    End Sub

    ''' <summary>
    ''' The hidden Color cell sets the row's text colour, and an overdue follow-up adds image 0 to
    ''' Entered On. The Try keeps a formatting error from escaping the grid event.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
        Try
            Dim c As Color = DirectCast(e.Row.Cells("Color").Value, Color)
            e.Row.RowStyle = New GridEXFormatStyle() With {.ForeColor = c}
            If CBool(e.Row.Cells("isAlert").Value) Then
                e.Row.Cells("Entered On").ImageIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gx_SelectionChanged(sender As Object, e As System.EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then Return

        Dim UID As Guid = sGuid(gx.SelectedItems(0).GetRow.Cells("UID").Value)
        For Each c In Complaint_List
            If c.UID = UID Then
                Selected_Complaint = c
                Show_Selected_Complaint()
                Me.gx.Enabled = False
                Send_Data__Phaseout(9010, UID.ToString, "", 0, 0, 0, 0, Sections.Location_Settings, my_page_id)
                Return
            End If
        Next

        Logger.Record("Couldn't locate complaint", "Select Complaint", FILE_TAG, False, "")

    End Sub
    Private Sub gxNotes_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxNotes.FormattingRow

    End Sub

    Private Sub TxtIncident_TextChanged(sender As Object, e As EventArgs) Handles txtIncident.TextChanged

    End Sub

    ''' <summary>
    ''' The menu is shown only when the selected row maps to a complaint. Its first item flips the
    ''' detail pane, with the target collapsed state stored in the item's Tag.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim r As GridEXRow = gx.SelectedItems(0).GetRow
        If IsNothing(get_Complaint(r)) Then Return
        Dim c As New ContextMenu
        If Me.SplitContainer1.Panel2Collapsed = False Then
            c.MenuItems.Add("Hide Complaint", AddressOf menu__Open_Complaint).Tag = True
        Else
            c.MenuItems.Add("Show Complaint", AddressOf menu__Open_Complaint).Tag = False
        End If

        c.MenuItems.Add("-")
        c.MenuItems.Add("Clipboard Email Address", AddressOf menu__Clipboard_Email)
        c.MenuItems.Add("Open Email Address", AddressOf menu__Open_Email)

        c.MenuItems.Add("-")
        c.MenuItems.Add("Resend", AddressOf menu__ReSend)

        c.Show(sender, e.Location)
    End Sub
    Private Sub menu__Open_Complaint(sender As Object, e As EventArgs)
        Me.SplitContainer1.Panel2Collapsed = sender.Tag
    End Sub
    ''' <summary>
    ''' Rebuilds a plain-text summary and emails it to each entry of the location's comma-separated
    ''' complaint list that passes Is_Email. A send that throws is skipped, so the final count is of
    ''' successful sends only.
    ''' </summary>
    Private Sub menu__ReSend(sender As Object, e As EventArgs)
        Dim r As GridEXRow = gx.SelectedItems(0).GetRow
        Dim c As Complaint__Detail = get_Complaint(r)
        If IsNothing(c) Then Return

        Dim l As Location__Detail = Locations.Get_Location(c.Loc_ID)
        If IsNothing(l) Then Exit Sub

        Dim s As String = ""
        s &= c.C_Type & " on " & c.DT_Entered.ToLocalTime & vbCrLf
        s &= c.Location & vbCrLf & vbCrLf
        s &= "Customer Name: " & c.C_Customer_Name & vbCrLf
        s &= "Home Phone: " & c.C_Number_Home & vbCrLf
        s &= "Work Phone: " & c.C_Number_Work & vbCrLf
        s &= "Cell Phone: " & c.C_Number_Cell & vbCrLf
        s &= "Contact Email: " & c.C_Email_Address & vbCrLf
        s &= "Vehicle Make: " & c.C_CarMake & vbCrLf
        s &= "Vehicle Model: " & c.C_CarModel & vbCrLf
        s &= "Vehicle Year: " & c.C_CarYear & vbCrLf
        s &= "Task: " & c.C_Task & vbCrLf
        s &= "Tech: " & c.C_Tech & vbCrLf
        s &= "Invoice: " & c.C_Invoice & vbCrLf & vbCrLf
        s &= "Job Location: " & c.C_Job_Location & vbCrLf & vbCrLf
        s &= "Incident: " & c.C_Incident & vbCrLf & vbCrLf

        Dim arr() As String = l.Complaint_EmailAddresses.Split(",")
        Dim sent As Integer = 0
        For Each p In arr
            If Is_Email(p) = False Then Continue For
            Try
                Email.Send_Email(p, "Pulsar: " & c.C_Type, s, "Dispatch", False)
                sent += 1
            Catch
            End Try
        Next
        MessageBox.Show("Complaint Emailed to " & sent & " address(es)", "Resend Complaint")
    End Sub

    Private Sub menu__Clipboard_Email(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim r As GridEXRow = gx.SelectedItems(0).GetRow
        Dim c As Complaint__Detail = get_Complaint(r)
        If IsNothing(c) Then Return
        If String.IsNullOrEmpty(c.C_Email_Address) = False Then Clipboard.SetText(c.C_Email_Address)
    End Sub

    Private Sub menu__Open_Email(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim r As GridEXRow = gx.SelectedItems(0).GetRow
        Dim c As Complaint__Detail = get_Complaint(r)
        If IsNothing(c) Then Return
        If String.IsNullOrEmpty(c.C_Email_Address) = False Then System.Diagnostics.Process.Start(String.Format("mailto:{0}", c.C_Email_Address))
    End Sub
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Dim f As New frm_Location__Search
        AddHandler f.Location_Selected, AddressOf Location_Filter__Selected
        f.Visible = True
        f.txtFilter.Focus()
    End Sub
    ''' <summary>
    ''' Applies the chosen location by setting the account title first, which reloads cmbLoc through
    ''' the selection handler, and then the location name.
    ''' </summary>
    Private Sub Location_Filter__Selected(loc_id As Long)
        Dim l As Location__Detail = Locations.Get_Location(loc_id)
        If IsNothing(l) Then Return
        Dim ma As Master_Account__Detail = MA_Mgr.Get_MA__By_MA_ID(l.MA_ID)
        If IsNothing(ma) Then Return

        Me.cmbMA.Text = ma.Title
        Me.cmbLoc.Text = l.Loc_Name__Full
    End Sub

    ''' <summary>
    ''' Runs unless both the account and the location are missing. The dialog's default button is
    ''' Cancel, so pressing Enter does not complete anything.
    ''' </summary>
    Private Sub CompleteAllInvoicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompleteAllInvoicesToolStripMenuItem.Click
        If IsNothing(Selected_MA) AndAlso cmbLoc.Text = "" Then Return
        If MessageBox.Show("Are you sure you want to complete all active complaints?", "Complete all Complaints", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = DialogResult.Yes Then
            sLocs = getLocations()
            WCF_Engine.SendData(9050, Sections.Location_Settings, 0, my_page_id, {sLocs}, Nothing, Nothing)
        End If
    End Sub

    Private Sub buttCopyEmail_Click(sender As Object, e As EventArgs) Handles buttCopyEmail.Click
        If String.IsNullOrEmpty(Me.txtEmailAddress.Text.Trim) Then Return
        Clipboard.SetText(Me.txtEmailAddress.Text.Trim)
        Beep()
    End Sub

    Private Sub buttCopyNumber_Click(sender As Object, e As EventArgs) Handles buttCopyNumber_Cell.Click
        If String.IsNullOrEmpty(Me.txtContactNumber_Cell.Text.Trim) Then Return
        Clipboard.SetText(Me.txtContactNumber_Cell.Text.Trim)
        Beep()
    End Sub

    Private Sub buttHide_Click(sender As Object, e As EventArgs) Handles buttHide.Click
        SplitContainer1.Panel2Collapsed = True
    End Sub

    Private Sub txtRefundedAmt_TextChanged(sender As Object, e As EventArgs) Handles txtRefundedAmt.TextChanged
    End Sub

    ''' <summary>
    ''' Shared by both money boxes. On leaving, the text is cleaned to a number and shown again in
    ''' currency format, so pLock1__Save always reads formatted values.
    ''' </summary>
    Private Sub txtRefundedAmt_Leave(sender As Object, e As EventArgs) Handles txtRefundedAmt.Leave, txtTotalDamages.Leave
        sender.Text = Currency.Cleand(sender.Text).ToString("c")
    End Sub

    Private Sub cbRefunded_CheckedChanged(sender As Object, e As EventArgs) Handles cbRefunded.CheckedChanged
        Me.txtRefundedAmt.Enabled = cbRefunded.Checked
    End Sub

    Private Sub buttActions_Click(sender As Object, e As EventArgs) Handles buttActions.Click

    End Sub
    ''' <summary>
    ''' The submenu's Tag holds the sentence that menu__Call_Customer appends after the user's name.
    ''' </summary>
    Private Sub buttActions_MouseUp(sender As Object, e As MouseEventArgs) Handles buttActions.MouseUp
        Dim c As New ContextMenu
        Dim tmM As New MenuItem("Called Customer")
        tmM.MenuItems.Add("Spoke", AddressOf menu__Call_Customer).Tag = "has called and spoke with the customer."
        tmM.MenuItems.Add("Left Message", AddressOf menu__Call_Customer).Tag = "has called and left a message with the customer."
        tmM.MenuItems.Add("Could not leave Message", AddressOf menu__Call_Customer).Tag = "has called and could not leave a message with the customer."
        c.MenuItems.Add(tmM)

        c.Show(sender, e.Location)
    End Sub
    Private Sub menu__Call_Customer(sender As MenuItem, e As EventArgs)
        Dim f As New frm_Prompt_Value(sender.Text, "Enter any notes (" & sender.Text & "): ", "Notes", "", frm_Prompt_Value.Value_Types.String_Value, "", False, False, 0)
        If f.ShowDialog = DialogResult.OK Then
            Dim note As String = f.txtValue.Text.Trim
            ' For example, "<name> has called and left a message with the customer.  Noted: call
            ' back" is sent as a new note. When the prompt is left empty, the "Noted" part is
            ' omitted.
            Dim s As String = My_Settings.MeMe.Name_Full & " " & sender.Tag.ToString.ToLower & IIf(String.IsNullOrEmpty(note), "", "  Noted: " & note)
            Send_Data__Phaseout(9030, Selected_Complaint.UID.ToString, s, 0, 0, 0, 0, Sections.Location_Settings, my_page_id)
        End If
    End Sub
    Private Sub txtResolution_TextChanged(sender As Object, e As EventArgs) Handles txtResolution.TextChanged
        ' Counter of trimmed length against 50 for the resolution notes.
        lblResolutionNotes.Text = txtResolution.Text.Trim.Length.ToString & "/50"
    End Sub

    ''' <summary>
    ''' Only a user click, when the checkbox has focus, stamps the resolution date with now. Loading
    ''' a complaint keeps its stored date.
    ''' </summary>
    Private Sub cbResolved_CheckedChanged(sender As Object, e As EventArgs) Handles cbResolved.CheckedChanged
        Me.lblResolved.Visible = (cbResolved.Checked = False)
        Me.txtResolution.Enabled = cbResolved.Checked
        If sender.Focused Then
            dtResolutionDate.Value = Now
        End If
    End Sub

    Private Sub NewComplaintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewComplaintToolStripMenuItem.Click
        Dim f As New frm_Complaint_Form
        f.Visible = True
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Dim f As New frm_Complaint_Form
        f.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Text = SplitContainer3.SplitterDistance & " " & Me.pbItemLock.Left
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtStatusNotes.TextChanged
        lblStatusNotes.Text = txtStatusNotes.Text.Trim.Length.ToString & "/50"
    End Sub

    Private Sub buttLookup_Invoice_Click(sender As Object, e As EventArgs) Handles buttLookup_Invoice.Click
        ' The invoice lookups below need an attached call. Each sends the account's AutoNum and
        ' the call UID, and the reply is handled under the same header code.
        If Selected_Complaint.Call_UID = Guid.Empty Then
            MessageBox.Show("No attached Call to lookup.")
            Return
        End If
        WCF_Engine.SendData(155, Sections.Active_Jobs, 0, my_page_id, {"1"}, {Selected_MA.AutoNum}, {Selected_Complaint.Call_UID})
    End Sub

    Private Sub buttDigitalInvoice_Click(sender As Object, e As EventArgs) Handles buttDigitalInvoice.Click
        If Selected_Complaint.Call_UID = Guid.Empty Then
            MessageBox.Show("No attached Call to lookup.")
            Return
        End If
        WCF_Engine.SendData(3000, Sections.Active_Jobs, 0, my_page_id, Nothing, {Selected_MA.AutoNum}, {Selected_Complaint.Call_UID})
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles buttLookupCollected.Click
        If Selected_Complaint.Call_UID = Guid.Empty Then
            MessageBox.Show("No attached Call to lookup.")
            Return
        End If
        WCF_Engine.SendData(400, Sections.Active_Jobs, 0, my_page_id, Nothing, {Selected_MA.AutoNum}, {Selected_Complaint.Call_UID})
    End Sub

    Private Sub txtFollowupNotes_TextChanged(sender As Object, e As EventArgs) Handles txtFollowupNotes.TextChanged
        lblFollowup_len.Text = txtFollowupNotes.Text.Trim.Length.ToString & "/50"
    End Sub
    Private Sub cbFollowup_CheckedChanged(sender As Object, e As EventArgs) Handles cbFollowup.CheckedChanged
        Me.lblFollowup_Label.Visible = (cbFollowup.Checked = False)
        Me.txtFollowupNotes.Enabled = cbFollowup.Checked

        ' A user click sets the follow-up to the start of the current hour, e.g. 14:37 becomes
        ' 14:00.
        If sender.Focused Then dtFollowup.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Updates Tech_ID only when the dialog returns OK, and disposes the dialog either way because
    ''' it was shown modally.
    ''' </summary>
    Private Sub buttTechSelection_Click(sender As Object, e As EventArgs) Handles buttTechSelection.Click
        Dim f As New frm_Tech_Selection(Selected_MA.AutoNum, False)
        If f.ShowDialog = DialogResult.OK Then
            Tech_ID = f.Selected_Tech.ID
            Me.txtTech.Text = f.Selected_Tech.Get_Name
        End If
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the call UID that another screen placed in Core.Clipboarded_Call_UID. It changes only
    ''' the in-memory complaint, and nothing is sent here.
    ''' </summary>
    Private Sub buttSetInvoice_Click(sender As Object, e As EventArgs) Handles buttSetInvoice.Click
        If Core.Clipboarded_Call_UID = Guid.Empty Then
            MessageBox.Show("To set a invoice you must open a job and click the Clipboard icon next to the Call ID under the General Tab.")
            Return
        End If
        Selected_Complaint.Call_UID = Core.Clipboarded_Call_UID
        MessageBox.Show("Invoice Assigned")
    End Sub

    Private Sub buttGetTask_Click(sender As Object, e As EventArgs) Handles buttGetTask.Click

    End Sub

    ''' <summary>
    ''' Opens the shared task picker. The choice arrives through Task_Selected, which was registered
    ''' in Load.
    ''' </summary>
    Private Sub buttGetTask_MouseUp(sender As Object, e As MouseEventArgs) Handles buttGetTask.MouseUp
        IDSS.Services.Mgr.show_Task_Selection(sender, e.Location, Selected_MA, txtTask.Text, True)
    End Sub

    Private Sub Task_Selected(newTask As Service_Header__Detail)
        txtTask.Text = newTask.Short_Title
    End Sub
End Class
