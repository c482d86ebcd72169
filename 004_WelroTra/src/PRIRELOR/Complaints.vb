Namespace PRIRELOR
Public Class Complaints
    ''' <summary>
    ''' Shared so only one complaints window exists at a time. The reference stays set after the
    ''' window is closed and disposed, which is why Open__Complaints also checks IsDisposed.
    ''' </summary>
    Friend Shared Complaints_form As frm_Complaint = Nothing
    Friend Shared Sub Open__Complaints()
        If IsNothing(Complaints_form) Then
            Complaints_form = New frm_Complaint
        ElseIf Complaints_form.IsDisposed Then
            Complaints_form = New frm_Complaint
        End If
        ' A minimized window is restored first so that BringToFront leaves it visible.
        If Complaints_form.WindowState = FormWindowState.Minimized Then
            Complaints_form.WindowState = FormWindowState.Normal
        End If
        Complaints_form.Show()
        Complaints_form.BringToFront()
    End Sub
    Public Class Complaint__Detail
        Public DT_Entered As Date
        Public UID As Guid
        Public Entered_By As String
        Public Complaint_Status As Complaint_Status
        Public Status_Note As String
        Public Accepted_By As String
        Public C_Date_Of_Incident As Date
        Public C_Customer_Name As String
        Public C_Number_Home As String
        Public C_Number_Work As String
        Public C_Number_Cell As String
        Public C_Job As String
        Public C_Invoice As String
        Public C_Tech As String
        Public C_Location As String
        Public C_Job_Location As String
        Public C_Task As String
        Public C_Type As String
        Public C_Incident As String
        Public C_CarMake As String
        Public C_CarModel As String
        Public C_CarYear As String
        Public Loc_ID As Long
        Public C_Email_Address As String
        Public Resolution As String
        Public Resolution_Date As Date
        Public Refunded As Boolean
        Public Refunded_Amount As Decimal
        Public Tech_at_Fault As Boolean
        Public Total_Damages As Decimal
        Public First_Contact As Date
        Public Followup_Date As Date
        Public Resolution_Enabled As Boolean
        Public Followup_Notes As String
        Public Followup As Boolean

        Public Call_UID As Guid


        ''' <summary>
        ''' key_mid follows every field, including the last, and key_end closes the record, so
        ''' several records can sit in one string.
        ''' </summary>
        Private Const key_mid = "wv|n"
        Private Const key_end = "{`r{m"
        ''' <summary>
        ''' Returns the status name with underscores as spaces, e.g. Customer_Needs_Contacted gives
        ''' "Customer Needs Contacted". A stored number with no enum member comes back as its
        ''' digits.
        ''' </summary>
        Public Function Complaint_Status__To_String() As String
            Return Complaint_Status.ToString.Replace("_", " ")
        End Function

        ''' <summary>
        ''' Each non-empty contact gets a label and a trailing space, e.g. work "111" and cell "222"
        ''' give "Wk: 111 Cell: 222 ". A field left as Nothing equals "" in VB, so it is skipped
        ''' too.
        ''' </summary>
        Public Function Contacts() As String
            Return IIf(C_Number_Work <> "", "Wk: " & C_Number_Work & " ", "") &
                            IIf(C_Number_Home <> "", "Hm: " & C_Number_Home & " ", "") &
                           IIf(C_Number_Cell <> "", "Cell: " & C_Number_Cell & " ", "") &
                            IIf(C_Email_Address <> "", "Email: " & C_Email_Address & " ", "")
        End Function

        Public Function Compile() As String
            Return "" &
           Date_TS.get_SDT(DT_Entered) & key_mid &
           UID.ToString & key_mid &
           Entered_By & key_mid &
            Complaint_Status & key_mid &
            Status_Note & key_mid &
            Accepted_By & key_mid &
            Date_TS.get_SDT(C_Date_Of_Incident) & key_mid &
            C_Customer_Name & key_mid &
            C_Number_Home & key_mid &
            C_Number_Work & key_mid &
            C_Number_Cell & key_mid &
            C_Job & key_mid &
            C_Invoice & key_mid &
            C_Tech & key_mid &
            C_Location & key_mid &
            C_Job_Location & key_mid &
            C_Task & key_mid &
            C_Type & key_mid &
            C_Incident & key_mid &
            C_CarMake & key_mid &
            C_CarModel & key_mid &
            C_CarYear & key_mid &
            Loc_ID & key_mid &
            C_Email_Address & key_mid &
            Resolution & key_mid &
            Date_TS.get_SDT(Resolution_Date) & key_mid &
            Refunded & key_mid &
            Refunded_Amount & key_mid &
            Tech_at_Fault & key_mid &
            Total_Damages & key_mid &
            Date_TS.get_SDT(First_Contact) & key_mid &
            Date_TS.get_SDT(Followup_Date) & key_mid &
            Resolution_Enabled.ToString & key_mid &
            Followup_Notes & key_mid &
            Followup & key_mid &
            Call_UID.ToString & key_mid &
            key_end
        End Function

        ''' <summary>
        ''' sBlock is ByRef so a caller can loop over a string holding several records. Status text
        ''' is converted back to the enum from its number. The incident date is shifted to local
        ''' time after parsing.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s = Cut(sBlock, key_end)
            DT_Entered = Date_TS.set_SDT(Cut(s, key_mid))
            UID = sGuid(Cut(s, key_mid))
            Entered_By = Cut(s, key_mid)
            Complaint_Status = Cut(s, key_mid)
            Status_Note = Cut(s, key_mid)
            Accepted_By = Cut(s, key_mid)
            C_Date_Of_Incident = Date_TS.set_SDT(Cut(s, key_mid))
            C_Date_Of_Incident = C_Date_Of_Incident.ToLocalTime
            C_Customer_Name = Cut(s, key_mid)
            C_Number_Home = Cut(s, key_mid)
            C_Number_Work = Cut(s, key_mid)
            C_Number_Cell = Cut(s, key_mid)
            C_Job = Cut(s, key_mid)
            C_Invoice = Cut(s, key_mid)
            C_Tech = Cut(s, key_mid)
            C_Location = Cut(s, key_mid)
            C_Job_Location = Cut(s, key_mid)
            C_Task = Cut(s, key_mid)
            C_Type = Cut(s, key_mid)
            C_Incident = Cut(s, key_mid)
            C_CarMake = Cut(s, key_mid)
            C_CarModel = Cut(s, key_mid)
            C_CarYear = Cut(s, key_mid)
            Loc_ID = sLong(Cut(s, key_mid))
            C_Email_Address = Cut(s, key_mid)
            Resolution = Cut(s, key_mid)
            Resolution_Date = Date_TS.set_SDT(Cut(s, key_mid))
            Refunded = sBool(Cut(s, key_mid))
            Refunded_Amount = sDecimal(Cut(s, key_mid))
            Tech_at_Fault = sBool(Cut(s, key_mid))
            Total_Damages = sDecimal(Cut(s, key_mid))
            First_Contact = Date_TS.set_SDT(Cut(s, key_mid))
            Followup_Date = Date_TS.set_SDT(Cut(s, key_mid))
            Resolution_Enabled = sBool(Cut(s, key_mid))
            Followup_Notes = Cut(s, key_mid)
            Followup = sBool(Cut(s, key_mid))
            Call_UID = sGuid(Cut(s, key_mid))
        End Sub

        Friend Function Location() As String
            Return PRIRELOR.Location.Locations.Get__Name_Full(Loc_ID)
        End Function
    End Class

    ''' <summary>
    ''' These numbers are stored in compiled records, so existing values must not change.
    ''' Waiting_on_Customer is 8, numerically between Customer_Needs_Contacted and Complaint_Pending
    ''' despite where it is declared.
    ''' </summary>
    Public Enum Complaint_Status As Byte
        Dispatched = 1
        Customer_Needs_Contacted = 5
        Complaint_Pending = 10
        Complaint_Completed = 20
        Waiting_on_Customer = 8
    End Enum

    Public Class Complaint_Note__Detail
        Public Complaint_UID As Guid
        Public Note As String
        Public Created_By As Long
        Public Created_On As Date


        Private Const key_mid = "jvzy"
        Private Const key_end = "~rwup"
        Public Function Compile() As String
            Return "" &
           Complaint_UID.ToString & key_mid &
            Note & key_mid &
             Created_By & key_mid &
             Date_TS.get_SDT(Created_On) & key_mid &
            key_end
        End Function

        Public Sub DeCompile(ByRef sBlock As String)
            Dim s = Cut(sBlock, key_end)
            Complaint_UID = sGuid(Cut(s, key_mid))
            Note = Cut(s, key_mid)
            ' Created_By is a Long filled from text by implicit conversion.
            Created_By = (Cut(s, key_mid))
            Created_On = Date_TS.set_SDT(Cut(s, key_mid))

        End Sub


    End Class
End Class
End Namespace
