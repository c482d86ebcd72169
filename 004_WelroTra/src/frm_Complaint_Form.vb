''' <summary>
''' Takes a new customer complaint (board "Complaint Form", the complaint list's "New Complaint", the
''' call screen's complaint button) and stores it through the Complaints__Insert web method. The new
''' complaint starts as Dispatched and shows up in the complaint list on its next pull.
''' </summary>
Public Class frm_Complaint_Form

    ''' <summary>The location the complaint is for; a caller may set it before the form shows.</summary>
    Public Selected_Location As IDSS.Location.Location__Detail
    ''' <summary>The call the complaint is about, when it is opened from a call.</summary>
    Public Call_UID As Guid = Guid.Empty

    Private Sub frm_Complaint_Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        cmbLocation.Items.Clear()
        For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            cmbLocation.Items.Add(l.Loc_Name__Full)
        Next
        If IsNothing(Selected_Location) = False Then cmbLocation.Text = Selected_Location.Loc_Name__Full
        dtpIncident.Value = Now
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        Dim loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
        If IsNothing(loc) Then
            MessageBox.Show("Select the location the complaint is for.", "New Complaint")
            cmbLocation.DroppedDown = True
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtCustomerName.Text.Trim) Or String.IsNullOrEmpty(txtIncident.Text.Trim) Then
            MessageBox.Show("The customer's name and the incident are required.", "New Complaint")
            Exit Sub
        End If

        Dim c As New IDSS.Complaints.Complaint__Detail
        With c
            .DT_Entered = Now.ToUniversalTime
            .UID = Guid.NewGuid
            .Entered_By = My_Settings.MeMe.Display_Name
            .Complaint_Status = IDSS.Complaints.Complaint_Status.Dispatched
            .C_Date_Of_Incident = dtpIncident.Value.ToUniversalTime
            .C_Customer_Name = txtCustomerName.Text.Trim
            .C_Number_Home = txtNumber_Home.Text.Trim
            .C_Number_Work = txtNumber_Work.Text.Trim
            .C_Number_Cell = txtNumber_Cell.Text.Trim
            .C_Email_Address = txtEmail.Text.Trim
            .C_Job = txtJob.Text.Trim
            .C_Invoice = txtInvoice.Text.Trim
            .C_Tech = txtTech.Text.Trim
            .C_Task = txtTask.Text.Trim
            .C_Job_Location = txtJobLocation.Text.Trim
            .C_Type = txtType.Text.Trim
            .C_Incident = txtIncident.Text.Trim
            .C_CarYear = txtCarYear.Text.Trim
            .C_CarMake = txtCarMake.Text.Trim
            .C_CarModel = txtCarModel.Text.Trim
            .Loc_ID = loc.Loc_ID
            .C_Location = loc.Loc_Name__Full
            .Resolution_Date = Now
            .First_Contact = Now
            .Followup_Date = Now
            .Call_UID = Call_UID
        End With

        Dim id As Long = 0
        Try
            id = ws_fennoTec.Complaints__Insert("YOUR_SERVICE_KEY", c.Compile)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Complaints__Insert", "Complaint Form", False)
        End Try

        If id <= 0 Then
            MessageBox.Show("The complaint could not be saved.", "New Complaint")
            Exit Sub
        End If

        MessageBox.Show("Complaint saved.", "New Complaint")
        Me.Close()
    End Sub

End Class
