''' <summary>
''' Collects an ETA extension and a delay reason for one call, then sends the change to
''' IDSS.Digital.mgr and broadcasts it through IDSS.WCF_Engine. Setup must run before the dialog is
''' shown, because it supplies the call, the current highest ETA and the form ID that submitting
''' relies on. Every edit to the ETA box, the details box or any reason button reruns
''' refresh_Submit. That method checks the inputs, stores the extension and sets the submit button's
''' text and enabled state. Submitting closes the dialog with OK, and Cancel closes it with Cancel.
''' </summary>
Public Class frm_ETA_Update

    Dim Selected_Call As IDSS.Calls.Call__Detail
    ''' <summary>
    ''' Set only by refresh_Submit when the ETA box parses to a nonzero number.
    ''' </summary>
    Dim new_ETA_Extention As Integer = 0
    ''' <summary>
    ''' Filled by Setup from the call's highest ETA and added to the extension to give the new
    ''' total.
    ''' </summary>
    Dim highest_ETA As Integer = 0

    Dim form_ID As Long

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click

        Dim delay_reason As String = ""
        Dim delay_reason_extened As String = ""
        Dim delay_reason_id As Integer = 0

        ' Each checked button overwrites the reason and id, so the last checked one in this list
        ' wins.
        If RadioButton1.Checked = True Then delay_reason = RadioButton1.Text : delay_reason_id = 0
        If RadioButton2.Checked = True Then delay_reason = RadioButton2.Text : delay_reason_id = 1
        If RadioButton3.Checked = True Then delay_reason = RadioButton3.Text : delay_reason_id = 2
        If RadioButton4.Checked = True Then delay_reason = RadioButton4.Text : delay_reason_id = 3

        ' Ids for buttons 5 to 8 run in reverse (7, 6, 5, 4), unlike buttons 1 to 4, which follow
        ' their order.
        If RadioButton5.Checked = True Then delay_reason = RadioButton5.Text : delay_reason_id = 7
        If RadioButton6.Checked = True Then delay_reason = RadioButton6.Text : delay_reason_id = 6
        If RadioButton7.Checked = True Then delay_reason = RadioButton7.Text : delay_reason_id = 5
        If RadioButton8.Checked = True Then delay_reason = RadioButton8.Text : delay_reason_id = 4

        ' Holds the reason alone when no details are entered, so other workstations then get the
        ' reason text without details.
        If String.IsNullOrEmpty(txtAdditional.Text.Trim) = False Then delay_reason_extened = delay_reason & ": " & txtAdditional.Text.Trim Else delay_reason_extened = delay_reason

        ' SELVATIA providers get the new total ETA (current highest plus extension, e.g. 30 + 15 =
        ' 45), while other providers get only the added minutes (15).
        If IDSS.Digital.SELVATIA.is_SELVATIA(Selected_Call.RCName) Then
            IDSS.Digital.mgr.ETA_Change(Selected_Call.Call_UID, new_ETA_Extention + highest_ETA, delay_reason_id, txtAdditional.Text.Trim, Selected_Call.RCPO, Selected_Call.Account__Tracking_ID, delay_reason, My_Settings.MeMe.Display_Name)
        Else
            IDSS.Digital.mgr.ETA_Change(Selected_Call.Call_UID, new_ETA_Extention, delay_reason_id, txtAdditional.Text.Trim, Selected_Call.RCPO, Selected_Call.Account__Tracking_ID, delay_reason, My_Settings.MeMe.Display_Name)
        End If

        ' The long array carries the new total first and the bare extension last, e.g. {45, ...,
        ' 15} for 30 + 15. The string array carries the reason, with details when there are any,
        ' and the user's display name.
        IDSS.WCF_Engine.Send_Data__Phaseout(1500, Selected_Call.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, form_ID, New String() {delay_reason_extened, My_Settings.MeMe.Display_Name}, New Long() {new_ETA_Extention + highest_ETA, Selected_Call.Get__Account_TID, Selected_Call.Call_ID, new_ETA_Extention}, {Selected_Call.Call_UID})

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub frm_ETA_Update_Load(sender As Object, e As EventArgs) Handles Me.Load
        refresh_Submit()
    End Sub

    ''' <summary>
    ''' One shared handler for all eight reason buttons; only RadioButton1 makes the details field
    ''' required, and the label shows that.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged, RadioButton7.CheckedChanged, RadioButton6.CheckedChanged, RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged

        If RadioButton1.Checked = True Then
            lblAdditonial_Details.Text = "Additional Details *Required"
            lblAdditonial_Details.ForeColor = Color.DarkGoldenrod
        Else
            lblAdditonial_Details.Text = "Additional Details"
            lblAdditonial_Details.ForeColor = Color.DimGray
        End If

        refresh_Submit()
    End Sub

    Private Sub refresh_Submit()

        '1) Must have selelcted an etat for A/I for update

        If String.IsNullOrEmpty(txtETA.Text.Trim) Then
            buttSubmit.Enabled = False
            buttSubmit.Text = "No New ETA Entered"
            Exit Sub
        End If

        Dim ha As Integer = 0

        Try
            ' A parse failure is swallowed and leaves ha at 0, so non-numeric text and zero are
            ' both rejected below. A negative value passes and shortens the ETA.
            ha = sInt(txtETA.Text.Trim)
        Catch ex As Exception

        End Try

        If ha = 0 Then
            buttSubmit.Enabled = False
            buttSubmit.Text = "No New ETA Entered, only numbers accepted."
            Exit Sub
        Else
            new_ETA_Extention = ha
        End If

        '2) Must have a selected A QUALFIED reason (Added in 4.21.0)

        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = False And RadioButton5.Checked = False And RadioButton6.Checked = False And RadioButton7.Checked = False And RadioButton8.Checked = False And RadioButton1.Checked = False Then
            buttSubmit.Enabled = False
            buttSubmit.Text = "ETA Delay Reason is required."
            Exit Sub
        End If

        ' RadioButton1's reason needs non-blank details before Submit is allowed.
        If RadioButton1.Checked = True AndAlso String.IsNullOrEmpty(txtAdditional.Text.Trim) = True Then
            buttSubmit.Enabled = False
            buttSubmit.Text = "Additional Details is required."
            Exit Sub
        End If


        ' A "+" is shown only for positive values, e.g. -10 with a highest ETA of 30 gives
        ' "Submit: -10 mins for a new ETA of 20".
        buttSubmit.Text = "Submit: " & IIf(new_ETA_Extention > 0, "+", "") & new_ETA_Extention.ToString & " mins for a new ETA of " & (new_ETA_Extention + highest_ETA).ToString

        buttSubmit.Enabled = True

    End Sub

    ''' <summary>
    ''' Must run before the dialog is shown. formID is passed unchanged to the broadcast on submit.
    ''' </summary>
    Friend Overloads Sub Setup(x As IDSS.Calls.Call__Detail, formID As Long)

        Me.Selected_Call = x
        Me.highest_ETA = x.ETA_to_Int__Highest
        Me.txtCurrent_ETA.Text = highest_ETA
        Me.form_ID = formID
    End Sub

    Private Sub txtETA_TextChanged(sender As Object, e As EventArgs) Handles txtETA.TextChanged
        refresh_Submit()
    End Sub

    Private Sub txtAdditional_TextChanged(sender As Object, e As EventArgs) Handles txtAdditional.TextChanged
        refresh_Submit()
    End Sub
End Class
