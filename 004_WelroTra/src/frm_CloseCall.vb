' Closes out a dispatched call. Setup copies the chosen job's customer, price and adjustment data
' onto the form, and the Load handler builds the authorized-adjustment grid. The close button then
' validates the entries, packs them into a close packet and sends it through WCF_Engine. Setup
' must run before the form first loads, because the Load handler reads the job's task and
' adjustment string that Setup stores. After sending, the form hides and waits on the shared
' response event; Connection__Response matches the reply to this form by My_ID, removes the call
' from the call manager on success and closes, or shows the form again on failure. PriceQ, GOAAmt
' and the close-status radio buttons together decide the amounts prefilled into the payment boxes.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Accounting
Imports Janus.Windows.GridEX


Public Class frm_CloseCall
    ''' <summary>
    ''' Job being closed; set only by Setup and read by the load, close and fetch code.
    ''' </summary>
    Private Selected_Job As IDSS.Calls.Call__Detail
    Public Tech_ID As String

    Public Loc_ID__OLD As Single
    Public Loc_ID As Long

    Public CallID_Tracker As Long
    Public CallID As Long
    Public Task As String

    Public PriceQ As Double
    Public GOAAmt As Double
    Public Auth_Adj As String

    Public cBackColor As Color
    Public cForeColor As Color


    Public Acc_Close_Restriction As Boolean

    ''' <summary>
    ''' Location adjustments offered as unchecked grid rows; stays Nothing when the location has no
    ''' adjustment string. Fetch_Auth_Adj searches it second, by title.
    ''' </summary>
    Private AA_List As List(Of Auth_Adjustment__Detail)
    Private Selected_AA As Auth_Adjustment__Detail = Nothing
    ''' <summary>
    ''' True only when the location found by Loc_ID__OLD requires an adjustment and at least one
    ''' location adjustment was offered; gates the must-select check on close.
    ''' </summary>
    Private Auth_Required As Boolean

    ''' <summary>
    ''' Per-form ID sent with each request and compared with Page_ID in responses, so replies meant
    ''' for other forms are ignored.
    ''' </summary>
    Private My_ID As Long
    Private Const FILE_TAG As String = "frm CloseCall"

    Private Selected_MA As Master_Account__Detail
    Private Selected_Location As Location__Detail
    ''' <summary>
    ''' Master account adjustments parsed by AA__Load; Fetch_Auth_Adj searches them last, by ID.
    ''' </summary>
    Private Auth_Adjustments As New List(Of Auth_Adjustment__Detail)

    ''' <summary>
    ''' Loads the job onto the form and caches its location and master account. Only locksmith tasks
    ''' get the labor, parts, tax, cost and time fields enabled.
    ''' </summary>
    Public Sub Setup(ByRef c As Calls.Call__Detail)
        Me.Selected_Job = c

        Me.My_ID = Misc.Get_Special_ID
        Me.Selected_Location = IDSS.Location.Locations.Get_Location(Me.Selected_Job.Loc_ID)
        Me.Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(c.Loc_ID)

        txtCurrentPO.Text = Me.Selected_Job.RCPO

        Me.txtCustomerName.Text = Me.Selected_Job.Cus_Name
        Me.txtCustomerAddress.Text = Me.Selected_Job.Address

        Tech_ID = Me.Selected_Job.Tech_Direct

        PriceQ = CDbl(Me.Selected_Job.Price_Quoted)
        GOAAmt = CDbl(Me.Selected_Job.GOA_Amt)
        Auth_Adj = Me.Selected_Job.Auth_Adj


        If Task_Is_Locksmith(Me.Selected_Job.Task) Then
            lblTax.Enabled = True
            lblParts.Enabled = True
            lblLabor.Enabled = True
            txtTax.Enabled = True
            txtLabor.Enabled = True
            txtParts.Enabled = True

            txtLSLength.Enabled = True
            txtLSTotal.Enabled = True
            txtCostofGoods.Enabled = True
            Label14.Enabled = True

            ' Work time counts from ten minutes before the enroute time. Example: enroute at 10:00
            ' local and now 10:30 gives 40 minutes, which also seeds txtLSTotal.
            txtLSLength.Text = DateDiff(DateInterval.Minute, Me.Selected_Job.StatusGMTDate.Enroute.ToLocalTime.AddMinutes(-10), Now)
            txtLSTotal.Text = txtLSLength.Text
        Else
            lblTax.Enabled = False
            lblParts.Enabled = False
            lblLabor.Enabled = False
            txtTax.Enabled = False
            txtLabor.Enabled = False
            txtParts.Enabled = False

            txtLSLength.Enabled = False
            txtLSTotal.Enabled = False
            txtCostofGoods.Enabled = False
            Label14.Enabled = False
        End If

        ' A job with an account name starts with Account checked, which raises
        ' cbAccount_CheckedChanged and prefills the account amount.
        If Me.Selected_Job.RCName.Trim <> "" Then
            cbAccount.Checked = True
        End If

    End Sub


    ''' <summary>
    ''' Shows the check amount box only while checked. With Complete selected it is prefilled with
    ''' the quoted price, e.g. 85 becomes 85.00; under GOA or Cancel any earlier text is kept.
    ''' </summary>
    Private Sub cbCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCheck.CheckedChanged
        txtCheck.Visible = cbCheck.Checked
        If txtCheck.Visible Then
            If rbComplete.Checked Then
                txtCheck.Text = Format(PriceQ, "###0.00")
            End If

            txtCheck.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the check box, for cash.
    ''' </summary>
    Private Sub cbCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCash.CheckedChanged
        txtCash.Visible = cbCash.Checked
        If txtCash.Visible Then
            If rbComplete.Checked Then
                txtCash.Text = Format(PriceQ, "###0.00")
            End If

            txtCash.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the check box, for credit card.
    ''' </summary>
    Private Sub cbCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCredit.CheckedChanged
        txtCredit.Visible = cbCredit.Checked
        If txtCredit.Visible Then
            If rbComplete.Checked Then
                txtCredit.Text = Format(PriceQ, "###0.00")
            End If

            txtCredit.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other payment boxes, the account amount follows the close status through
    ''' Refresh_Account_Amt instead of always using the quote.
    ''' </summary>
    Private Sub cbAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccount.CheckedChanged
        txtAccount.Visible = cbAccount.Checked
        Refresh_Account_Amt()

    End Sub

    Private Sub lblComplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblComplete.Click
        ' Clicking the label toggles the radio button, so it can also uncheck it and leave no
        ' status chosen, which the close button then rejects.
        rbComplete.Checked = Not rbComplete.Checked

    End Sub

    Private Sub lblCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCancel.Click
        rbCancel.Checked = Not rbCancel.Checked

    End Sub

    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, then confirms, builds the close
    ''' packet and sends it. The form is only hidden here; it closes when the response arrives.
    ''' </summary>
    Private Sub buttCompleteClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCompleteClose.Click
        Dim CloseStatus As Byte = 0
        Dim Auth_Adj As String
        Dim p As Calls.Call_Close__Packet
        Dim row As Janus.Windows.GridEX.GridEXRow

        ' CloseStatus stays 0 if no status radio is checked; that 0 is what the second check below
        ' catches.
        If rbComplete.Checked Then CloseStatus = Pulsar_Call_Screen.Call_Status.Completed
        If rbCancel.Checked Then CloseStatus = Pulsar_Call_Screen.Call_Status.Canceled
        If rbGOA.Checked Then CloseStatus = Pulsar_Call_Screen.Call_Status.GOA


        'Assigning to a tech  --  Closing jobs --
        If Me.Selected_Job.Tech_Direct <> "Lanmenix" AndAlso (CloseStatus = Pulsar_Call_Screen.Call_Status.Completed Or CloseStatus = Pulsar_Call_Screen.Call_Status.GOA) _
        AndAlso cmbTech.Text.Trim = "" Then
            ' Complete and GOA need a tech picked in cmbTech, except for jobs whose Tech_Direct is
            ' the one excluded value; Cancel needs none.
            MsgBox("You can not Complete or GOA a call unless you have assigned a tech.", MsgBoxStyle.Information, "Close Call")
            cmbTech.Focus()
            Exit Sub
        ElseIf CloseStatus = 0 Then
            MsgBox("You must select Complete, Cancel, or GOA before closing a call out.", MsgBoxStyle.Information, "Complete Close")
            Exit Sub


            'Check for invoice number
        ElseIf (rbComplete.Checked Or rbGOA.Checked) And Val(txtInvoice.Text) = 0 Then
            ' Val turns blank or non-numeric text into 0, so those are refused too for Complete
            ' and GOA.
            MsgBox("You must put in an Invoice Number before closing a call out.", MsgBoxStyle.Information, "Complete Close")
            txtInvoice.Focus()
            Exit Sub

            ' Payment Type
        ElseIf rbComplete.Checked AndAlso (cbCheck.Checked = False And cbCash.Checked = False And cbCredit.Checked = False And cbAccount.Checked = False) Then
            MsgBox("You must select a payment Type!  Cash, Check, Credit or Account Charge.", MsgBoxStyle.Information, "Close Call")
            Exit Sub

        ElseIf Me.Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.LS_Auth_Adj__Required) AndAlso Me.Auth_Required AndAlso gxAA.GetRows.Length > 0 Then
            For Each row In gxAA.GetRows
                ' The GoTo leaves the loop as soon as one checked row is found and skips the error
                ' message.
                If row.Cells("Selected").Value = True Then GoTo AA_Selected

            Next

            'No row was selected
            MsgBox("You must select a Authorized Adjustment.", MsgBoxStyle.Information, "Complete Close")
            Exit Sub

        End If
AA_Selected:

        ' Warns only when a last invoice is known and this one is not exactly next. Example: last
        ' 1041 with this 1042 passes silently, while 1045 asks whether to continue. A blank last
        ' invoice skips the check.
        If Not Val(txtLastInvoice.Text) = 0 And Not Val(txtLastInvoice.Text) + 1 = Val(txtInvoice.Text) + 0 Then
            If MsgBox("Invoice Numbers do not match." & vbCrLf & vbCrLf & "Last Invoice: " & txtLastInvoice.Text & vbCrLf & "This Invoice: " & txtInvoice.Text & vbCrLf & vbCrLf & "Continue?", MsgBoxStyle.YesNo, "Mismatch Invoice") = MsgBoxResult.No Then
                Exit Sub
            End If

        End If

        If MsgBox("Are you sure you want to close this call?", MsgBoxStyle.YesNo, "Complete Close") = MsgBoxResult.No Then
            Exit Sub
        End If

        'default values to 0
        If txtAccount.Visible = False Then txtAccount.Text = 0
        If txtCredit.Visible = False Then txtCredit.Text = 0
        If txtCash.Visible = False Then txtCash.Text = 0
        If txtCheck.Visible = False Then txtCheck.Text = 0


        ' Builds the adjustment string from checked grid rows, using the amounts as shown or
        ' edited in the Amt column.
        Auth_Adj = Me.Fetch_Auth_Adj

        'compile into a packet
        p = New Calls.Call_Close__Packet
        p.Collected_Check = sDecimal(txtCheck.Text)
        p.Collected_Cash = sDecimal(txtCash.Text)
        p.Collected_CC = sDecimal(txtCredit.Text)
        p.Collected_Account = sDecimal(txtAccount.Text)
        p.Close_Status = CloseStatus
        p.Invoice_Number = sLong(txtInvoice.Text)
        ' Out-of-area and holiday amounts come from the job, not from the form.
        p.Collected_OOA = Me.Selected_Job.OOA
        p.Collected_Holiday_Haz = Me.Selected_Job.HoliHaz
        p.Close_Reason = txtCancelReason.Text.Trim
        p.Close_Notes = txtExtraInfo.Text.Trim
        p.Charged_Labor = sDecimal(txtLabor.Text)
        p.Charged_Parts = sDecimal(txtParts.Text)
        p.Collected_Tax = sDecimal(txtTax.Text)
        p.Tech_Mileage = sInt(txtMileage.Text)
        p.Work_Time = sInt(txtLSTotal.Text)
        p.Cost_of_Goods = sDecimal(txtCostofGoods.Text.Trim)
        p.Auth_Adj = Auth_Adj
        p.Closed_By = My_Settings.MeMe.ID
        p.MA_ID = MA_Mgr.getMA_ID__By_Loc_ID(Me.Selected_Job.Loc_ID)

        'Send it out
        If Me.Selected_Job.Call_UID = Guid.Empty Then
            ' Header 5000 is used when the job has no Call_UID and addresses it by Call_ID; 5001
            ' also passes the Call_UID. Connection__Response uses the same header to choose how
            ' the entry is removed.
            WCF_Engine.Send_Data__Phaseout(5000, p.Compile, "", Me.Selected_Job.Call_ID, Me.Selected_Job.Loc_ID, Me.Selected_Job.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, Me.My_ID)
        Else
            WCF_Engine.Send_Data__Phaseout(5001, p.Compile, Me.Selected_Job.Call_UID.ToString, Me.Selected_Job.Call_ID, Me.Selected_Job.Loc_ID, Me.Selected_Job.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, Me.My_ID)
        End If
        ' Hidden rather than closed so it can be shown again if the server reports an error.
        Me.Visible = False


    End Sub

    ''' <summary>
    ''' Returns the Compile_Call strings of checked rows joined in grid order. Each row is looked up
    ''' first by title in the job's own adjustments, then by title in the location list, then by ID
    ''' in the master account list; the first match takes the row's Amt text. Selected_Items keeps a
    ''' title from being added twice.
    ''' </summary>
    Private Function Fetch_Auth_Adj() As String
        Dim sB As String = ""
        Dim Selected_Items As New List(Of String)

        Dim row As Janus.Windows.GridEX.GridEXRow
        For Each row In gxAA.GetRows
            If Not row.Cells("Selected").Value = False Then
                Dim tAuth_Adj = Me.Auth_Adj
                While tAuth_Adj <> ""
                    Dim tAA As New Auth_Adjustment__Detail()
                    tAA.Decompile_Call(tAuth_Adj)
                    If row.Cells("Auth Adj").Text = tAA.Title AndAlso Not Selected_Items.Contains(tAA.Title) Then
                        tAA.Amount = row.Cells("Amt").Text
                        sB = sB & tAA.Compile_Call
                        Selected_Items.Add(tAA.Title)
                        ' Jumps to the next grid row so the later lists are not searched for this
                        ' row.
                        GoTo Next_GX
                    End If
                End While

                'Check the AA's in the list accessed from the location
                If AA_List IsNot Nothing Then
                    For Each tAA As Auth_Adjustment__Detail In AA_List
                        If Not Selected_Items.Contains(tAA.Title) Then
                            If tAA.Title = row.Cells("Auth Adj").Text Then
                                tAA.Amount = row.Cells("Amt").Text

                                Selected_Items.Add(tAA.Title)
                                sB = sB & tAA.Compile_Call
                                Exit For
                            End If
                        End If
                    Next
                End If
                'Check the AA's in the default list accessed in form load
                For Each tAA As Auth_Adjustment__Detail In Me.Auth_Adjustments
                    If Not Selected_Items.Contains(tAA.Title) Then
                        ' This last list is matched on the hidden ID column rather than on title.
                        If tAA.ID = CType(row.Cells("ID").Value, Guid) Then
                            tAA.Amount = row.Cells("Amt").Text
                            Selected_Items.Add(tAA.Title)
                            sB = sB & tAA.Compile_Call
                            GoTo Next_GX
                        End If
                    End If
                Next
            End If
Next_GX:
        Next

        Return sB

    End Function

    Private Sub lblGOA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGOA.Click
        rbGOA.Checked = Not rbGOA.Checked
    End Sub

    ''' <summary>
    ''' Builds the grid columns, then fills rows in three groups: the job's current adjustments
    ''' checked, the location's remaining adjustments unchecked, then the master account's through
    ''' AA__Load.
    ''' </summary>
    Private Sub frm_CloseCall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call IDSS.Core.setDefault_Font(Me)

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        '*** Add columns in gxAA
        gxAA.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim tC As New Janus.Windows.GridEX.GridEXColumn("Selected", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        gxAA.RootTable.Columns.Add(tC)

        tC = New Janus.Windows.GridEX.GridEXColumn("Auth Adj", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        gxAA.RootTable.Columns.Add(tC)

        tC = New Janus.Windows.GridEX.GridEXColumn("Amt", Janus.Windows.GridEX.ColumnType.Text)
        gxAA.RootTable.Columns.Add(tC)

        ' Hidden ID column lets Fetch_Auth_Adj match master account adjustments by ID.
        tC = New Janus.Windows.GridEX.GridEXColumn("ID")
        tC.Visible = False
        gxAA.RootTable.Columns.Add(tC)

        tC = New Janus.Windows.GridEX.GridEXColumn("Affect Gross", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        tC.Visible = False
        gxAA.RootTable.Columns.Add(tC)

        txtCycleTime.Text = ""

        Dim i As Integer
        Dim aAuth_Adj As String = ""
        Dim tAA As Auth_Adjustment__Detail
        Dim selected_Titles As New List(Of String)

        ' Index starts at 1; Auth_Required is read from the location whose ID_Num equals
        ' Loc_ID__OLD, and i is left at that entry for the reads below.
        For i = 1 To UBound(mod_Location.Locs.Location)
            'Set the variables to the Re-Opne call
            If mod_Location.Locs.Location(i).ID_Num = Me.Loc_ID__OLD Then
                Me.Auth_Required = mod_Location.Locs.Location(i).Setting_Read(IDSS.Location.Loc_Settings.LS_Auth_Adj__Required)
                Exit For
            End If
        Next

        aAuth_Adj = Me.Auth_Adj
        selected_Titles = New List(Of String)
        ' Each adjustment already on the job becomes a checked row, and its title is remembered so
        ' the location list does not add it again.
        While aAuth_Adj <> ""
            tAA = New Auth_Adjustment__Detail
            tAA.Decompile_Call(aAuth_Adj)

            selected_Titles.Add(tAA.Title)


            Dim r As Janus.Windows.GridEX.GridEXRow
            r = gxAA.AddItem
            r.BeginEdit()
            r.Cells("Selected").Value = True
            r.Cells("Auth Adj").Value = tAA.Title
            r.Cells("Amt").Value = tAA.Amount
            r.Cells("Affect Gross").Value = IIf(tAA.Affect_Gross = True, "yes", "")
            r.Cells("ID").Value = tAA.ID
            r.EndEdit()
        End While


        aAuth_Adj = mod_Location.Locs.Location(i).Auth_Adj
        ' No location adjustments means none can be required.
        If String.IsNullOrEmpty(aAuth_Adj) = True Then
            Me.Auth_Required = False
        Else

            AA_List = New List(Of Auth_Adjustment__Detail)

            'then fill in board except for the ones that were selected
            While aAuth_Adj <> ""
                tAA = New Auth_Adjustment__Detail
                tAA.Decompile_Call(aAuth_Adj)

                ' Offered only if not already on the job, selectable at closeout, and valid for
                ' this job's task.
                If Not selected_Titles.Contains(tAA.Title) AndAlso tAA.Selectable__Closeout AndAlso tAA.Is_Task(Me.Selected_Job.Task) Then
                    Me.AA_List.Add(tAA)

                    Dim r As Janus.Windows.GridEX.GridEXRow
                    r = gxAA.AddItem
                    r.BeginEdit()
                    r.Cells("Selected").Value = False
                    r.Cells("Auth Adj").Value = tAA.Title
                    r.Cells("Amt").Value = tAA.Amount
                    r.Cells("Affect Gross").Value = IIf(tAA.Affect_Gross = True, "yes", "")
                    r.Cells("ID").Value = tAA.ID
                    r.EndEdit()
                End If
            End While

            ' If filtering left no location adjustment to offer, the requirement is dropped.
            If AA_List.Count = 0 Then Me.Auth_Required = False
        End If


        Me.AA__Load()
        gxAA.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Parses the master account's adjustment settings into Auth_Adjustments and adds a grid row
    ''' for each, default-checked ones first and unchecked ones after, so checked items sit above.
    ''' With no master account the list stays empty.
    ''' </summary>
    Private Sub AA__Load()
        Me.Auth_Adjustments.Clear()
        If IsNothing(Me.Selected_MA) = False Then
            Dim tAuth_Adj As String = Me.Selected_MA.Auth_Adjustments



            Dim tAA As Auth_Adjustment__Detail
            While tAuth_Adj <> ""
                tAA = New Auth_Adjustment__Detail
                tAA.Decompile_Setting(tAuth_Adj)

                Me.Auth_Adjustments.Add(tAA)
            End While

            '   Add all Auth_Adj in the list that are defaulted checked
            For Each oAdj In Me.Auth_Adjustments
                If oAdj.Default_Checked_On_Live_Call_Complete Then
                    Dim r As Janus.Windows.GridEX.GridEXRow
                    r = Me.gxAA.AddItem
                    r.BeginEdit()
                    r.Cells("Selected").Value = oAdj.Default_Checked_On_Live_Call_Complete
                    r.Cells("Auth Adj").Value = oAdj.Title
                    r.Cells("Amt").Value = oAdj.Amount
                    r.Cells("Affect Gross").Value = IIf(oAdj.Affect_Gross = True, "yes", "")
                    r.Cells("ID").Value = oAdj.ID
                    r.EndEdit()


                End If
            Next

            '   Add all Auth_Adj in the list that are defaulted UN CHECKED
            For Each oAdj In Me.Auth_Adjustments
                If oAdj.Default_Checked_On_Live_Call_Complete = False Then
                    Dim r As Janus.Windows.GridEX.GridEXRow
                    r = Me.gxAA.AddItem
                    r.BeginEdit()
                    r.Cells("Selected").Value = oAdj.Default_Checked_On_Live_Call_Complete
                    r.Cells("Auth Adj").Value = oAdj.Title
                    r.Cells("Amt").Value = oAdj.Amount
                    r.Cells("Affect Gross").Value = IIf(oAdj.Affect_Gross = True, "yes", "")
                    r.Cells("ID").Value = oAdj.ID
                    r.EndEdit()

                End If
            Next
        End If

    End Sub



    Private Sub rbCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCancel.CheckedChanged
        Refresh_Account_Amt()

    End Sub

    ''' <summary>
    ''' Sets the account amount only while the box is visible: GOA uses GOAAmt, Complete uses
    ''' PriceQ, anything else 0.00. Each status radio's change handler calls it, so the amount
    ''' follows the selection.
    ''' </summary>
    Private Sub Refresh_Account_Amt()
        If txtAccount.Visible Then
            If rbGOA.Checked Then
                txtAccount.Text = Me.GOAAmt

            ElseIf rbComplete.Checked Then
                'if they select to add account then placing the quote into the account.
                txtAccount.Text = Me.PriceQ
            Else
                txtAccount.Text = "0.00"
            End If
        End If

    End Sub

    Private Sub rbComplete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbComplete.CheckedChanged
        Refresh_Account_Amt()
    End Sub
    Private Sub rbGOA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGOA.CheckedChanged
        Refresh_Account_Amt()
    End Sub

    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        ' Title gradient uses the location color derived from cBackColor.
        DrawFormGradient(e.Graphics, sender, Get_Location_Color(Me.cBackColor), Me.cBackColor, Me.cForeColor)
    End Sub

    Private Sub txtCycleTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCycleTime.TextChanged
        ' Total time is work length plus cycle time; Val treats non-numeric text as 0, so 40 and
        ' 15 give 55, and 40 with a blank cycle gives 40.
        Me.txtLSTotal.Text = Val(Me.txtLSLength.Text) + Val(Me.txtCycleTime.Text)
        If txtCycleTime.Text <> "" Then txtCycleTime.BackColor = Color.White
    End Sub


    Private Sub frm_CloseCall_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared response event so a closed form no longer receives replies.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    ''' <summary>
    ''' Runs for every response raised by WCF_Engine.Req; only replies carrying this form's My_ID
    ''' are handled. Results 1 and 3 both remove the call from the manager, by the GUID in s2 for
    ''' header 5001 or by l1 for 5000. Invoke then moves the form changes onto the form's UI thread.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = Me.My_ID Then

            If r.Result_to_Long = 1 Or r.Result_to_Long = 3 Then
                If r.header = 5001 Then
                    Call IDSS.Calls.Mgr.Remove__Entry(Guid.Parse(r.s2))
                    IDSS.Calls.Mgr.Report_To_old__Close(r.l1)
                ElseIf r.header = 5000 Then
                    Call IDSS.Calls.Mgr.Remove__Entry(r.l1)
                    IDSS.Calls.Mgr.Report_To_old__Close(r.l1)
                End If
            End If

            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})

        End If
    End Sub
    ''' <summary>
    ''' Results 1 and 3 close the form; any other result is logged under FILE_TAG and the hidden
    ''' form is shown again so the user can retry.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Result_to_Long = 3 Then 'No Change noticed.
            Me.Close()

        ElseIf r.Result_to_Long = 1 Then

            Me.Close()
        Else
            Dim ex As New Exception("Error Closing Selected Call, Code: " & r.Results)
            Call IDSS.Loggingx.Logger.Record(ex, "Close Submit", FILE_TAG, False)
            Me.Visible = True
            Me.BringToFront()
        End If

    End Sub

    Private Sub cmbCancel_Reason_Canned_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCancel_Reason_Canned.SelectedIndexChanged
        ' Picking a canned reason overwrites any typed cancel reason.
        txtCancelReason.Text = cmbCancel_Reason_Canned.Text.Trim
    End Sub
End Class
