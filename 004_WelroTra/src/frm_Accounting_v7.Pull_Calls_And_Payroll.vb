Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Personnel

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "Pull Digital Invoices"

#End Region

    ''' <summary>
    ''' Handles one server reply for a pulled date range and then requests the next range, or
    ''' finishes. r.s holds the request values: (0) start, (1) end, (2) location or tech ID, (3) the
    ''' table number the request was sent against. With Include_Empty_Note set, an empty reply
    ''' counts as an interruption and "X" means an empty success.
    ''' </summary>
    Private Sub Pull_Calls__Decompile(r As Request_Details, Optional Include_Empty_Note As Boolean = False)

        Try

            Dim Results As String = r.Results

            Dim Return_Code As Integer
            If Include_Empty_Note Then
                Return_Code = 5021

                If String.IsNullOrEmpty(Results) Then
                    'No data was returned in this case we'll turn off the progress bar and finish up. 
                    Pull_Calls__Finished()
                    ' Finished is called first so the progress bar and the pull button leave the
                    ' pulling state; the Catch below finishes only a pull that is still active.
                    Throw New Exception("Connection Interrupted")
                End If

                'X was just a place holder so it wouldn't split the string into an array. Now that we are notified it was successful, reset variable to empty string.
                If Results = "X" Then Results = ""
            Else
                Return_Code = 5001
            End If

            Dim Calls_At_Request As Integer = sInt(r.s(3))

            Dim Current_Target_Table As Integer = 0

            While Not String.IsNullOrEmpty(Results)
                'Take the response information and put it into a call class
                Dim New_Call As New ACall__Detail
                ' Nothing else in the loop touches Results, so the loop ends only if this call
                ' removes the record it reads from Results.
                New_Call.DeCompile_v2(Results, True)

                Dim Call_Tech As Personnel__Detail

                If New_Call.Tax_Area = "null" Then New_Call.Tax_Area = ""
                If New_Call.Pay_Adj_Type = "null" Then New_Call.Pay_Adj_Type = ""

                'Add the tech to the digital invoice pull lists.
                If Not String.IsNullOrEmpty(New_Call.TechID) AndAlso Not Techs_DI_Pulled.Contains(New_Call.TechID) Then
                    Techs_DI_Pulled.Add(New_Call.TechID)
                    Techs_DI_To_Pull.Enqueue(New_Call.TechID)
                End If

                'Check to verify the record has not been pulled before.
                If Not Pulled_Jobs.Contains(New_Call.Call_UID) Then

                    'Add the GUID to the pulled jobs list so re-pulls are avoided.
                    Pulled_Jobs.Add(New_Call.Call_UID)

                    ' In tech mode every job is named after Target_Tech, whatever TechID the
                    ' record carries.
                    If Location__Mode = False Then 'FOR INDIVIDUAL TECH MODE
                        New_Call.TechName = If(Target_Tech.Displayed_ID, "")

                    Else 'FOR LOCATION MODE
                        ' If the tech can't be found, the raw TechID is shown in its place.
                        Call_Tech = Personnel.Mgr.Get_Per(New_Call.TechID)
                        If IsNothing(Call_Tech) Then
                            New_Call.TechName = New_Call.TechID
                        Else
                            New_Call.TechName = If(Call_Tech.Displayed_ID, "")
                        End If

                    End If

                    'Check to see if quotes or other characters made it into the field. If so, let's get rid of them. 
                    New_Call.CustomerName = New_Call.CustomerName.Replace("'", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("""", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("(", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace(")", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace(",", "")

                    New_Call.CustomerName = New_Call.CustomerName.Replace(";", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("{", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("}", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("[", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("]", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("~", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("/", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("\", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("=", "")


                    'Change any pay amounts that are essentially zero to zero.
                    If CDbl(New_Call.Payment_Cash) <= 0.009 Then New_Call.Payment_Cash = 0
                    If CDbl(New_Call.Payment_Account) <= 0.009 Then New_Call.Payment_Account = 0
                    If CDbl(New_Call.Payment_Check) <= 0.009 Then New_Call.Payment_Check = 0
                    If CDbl(New_Call.Payment_CC) <= 0.009 Then New_Call.Payment_CC = 0

                    ' Each relabel is skipped once "LS" appears, so a task gets at most one
                    ' prefix, in the order pick, battery, trunk. Replace changes every match, and
                    ' the matches are case-sensitive.
                    If TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked Then
                        With New_Call
                            If .Task.IndexOf("LS") = -1 And .Task.IndexOf("Pick") > -1 Then
                                .Task = .Task.Replace("Pick", "LS.Pick")
                            End If
                        End With
                    End If

                    If TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked Then
                        If Not New_Call.Task.Contains("LS") AndAlso New_Call.Task.Contains("Bat") Then
                            New_Call.Task = New_Call.Task.Replace("Bat", "LS.Bat")
                        End If
                    End If

                    If TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked Then
                        If Not New_Call.Task.Contains("LS") AndAlso New_Call.Task.Contains("Trunk") Then
                            New_Call.Task = New_Call.Task.Replace("Trunk", "LS.Trunk")
                        End If
                    End If


                    'In this event the job was never authorized, then we'll go ahead and run the operation. 
                    If New_Call.Process_Flag = ACall__Detail.ENUM_PROCESS_FLAG.Not_Authorized_Or_Paid Then
                        Payroll_Run(New_Call)
                    End If

                    'Add the new call to the Auth_Q for use if it is to be authorized.
                    Auth_Q.Enqueue(New_Call.Index)

                    'Add the new call to the working jobs
                    Working_Jobs.Add(New_Call)

                End If
            End While

            Dim r_Start_Date As Date = Date_TS.set_SDT(r.s(1))

            ' The last range is reached when the end of the answered range equals the overall end.
            If r_Start_Date = Pull_Calls__DT_End Then
                'Finished with phase out.
                Current_Target_Table = Storage.get_Target_Table(r_Start_Date)
                If Location__Mode Then
                    ' The table for this date differs from the one queried, so the same range is
                    ' asked for again from the right table, and RServer is used for table 10. Exit
                    ' Sub skips finishing until that reply arrives.
                    If Current_Target_Table <> Calls_At_Request Then
                        Send_Data__Phaseout(5004, r.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, r.Section),
                                            My_Page_ID, {r.s(0), r.s(1), r.s(2), Storage.get_Target_Table(r_Start_Date).ToString}, r.l, r.g)
                        Exit Sub

                    End If
                Else
                    If Current_Target_Table <> Calls_At_Request Then

                        Send_Data__Phaseout(Return_Code, r.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, r.Section),
                           My_Page_ID, {r.s(0), r.s(1), r.s(2), Storage.get_Target_Table(r_Start_Date).ToString}, r.l, r.g)
                        Exit Sub
                    End If
                End If

                Pull_Calls__Finished()

                'Setup environment for working.
                Saved_Workingdetails()

                If My_Settings.Include_Digital_Invoices = 2 Then
                    Pull_Digital_Invoices__By_Loc__Start()
                End If

            Else
                Pull_Calls__Refresh()

                If Location__Mode Then 'FOR LOCATION MODE

                    ' Location mode moves one day at a time from the start of the answered range,
                    ' and each day is sent as a single-day range.
                    Dim Phase_OutDate = Date_TS.set_SDT(r.s(0))
                    Current_Target_Table = Storage.get_Target_Table(Phase_OutDate)
                    If Current_Target_Table <> Calls_At_Request Then
                        Send_Data__Phaseout(5004, r.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, r.Section),
                           My_Page_ID, {r.s(0), r.s(1), r.s(2), Storage.get_Target_Table(Phase_OutDate).ToString}, r.l, r.g)
                        Exit Sub
                    End If
                    Phase_OutDate = Phase_OutDate.AddDays(1)

                    If Phase_OutDate > Pull_Calls__DT_End Then
                        Pull_Calls__Finished()
                        If My_Settings.Include_Digital_Invoices = 2 Then
                            Pull_Digital_Invoices__By_Loc__Start()
                        End If
                    Else

                        Send_Data__Phaseout(5004, Selected_Location.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, Sections.Accounting),
                            My_Page_ID, {Date_TS.get_SDT(Phase_OutDate), Date_TS.get_SDT(Phase_OutDate), Selected_Location.Loc_ID, "1"}, Nothing, Nothing)

                    End If

                Else 'FOR INDIVIDUAL TECH MODE

                    ' Tech mode moves a week at a time. Example: if the answered range starts on
                    ' day 1, the next runs from day 8 to day 14 at 23:59:59, cut off at
                    ' Pull_Calls__DT_End.
                    Dim Phase_OutDate = Date_TS.set_SDT(r.s(1))
                    Current_Target_Table = Storage.get_Target_Table(Phase_OutDate)
                    If Current_Target_Table <> Calls_At_Request Then

                        Send_Data__Phaseout(Return_Code, r.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, r.Section),
                         My_Page_ID, {r.s(0), r.s(1), r.s(2), Storage.get_Target_Table(Phase_OutDate).ToString}, r.l, r.g)

                        Exit Sub
                    End If

                    Dim FROM_DATE As Date = Date_TS.set_SDT(r.s(0))
                    FROM_DATE = FROM_DATE.AddDays(7)


                    Phase_OutDate = CDate(FROM_DATE.AddDays(6).Date & " 23:59:59")
                    If Phase_OutDate > Pull_Calls__DT_End Then
                        Phase_OutDate = Pull_Calls__DT_End
                    End If

                    Send_Data__Phaseout(Return_Code, Selected_Location.Loc_ID, IIf(Current_Target_Table = 10, Sections.RServer, Sections.Accounting),
                             My_Page_ID, {Date_TS.get_SDT(FROM_DATE), Date_TS.get_SDT(Phase_OutDate), Target_Tech.ID, Calls_At_Request.ToString}, Nothing, Nothing)

                End If

            End If

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Pull Calls Decompile", FILE_TAG, False)
            If Pull_Active Then Pull_Calls__Finished()
        End Try

    End Sub

    ''' <summary>
    ''' This is the cloud version of the same step. An empty reply is always treated as an
    ''' interruption. The next range is always requested as 5024 (location) or 5021 (tech), with no
    ''' re-query when the table changes.
    ''' </summary>
    Private Sub Pull_Calls__Decompile__Cloud(r As Request_Details)

        Try

            Dim Results As String = r.Results

            If String.IsNullOrEmpty(Results) Then
                'No data was returned in this case we'll turn off the progress bar and finish up. 
                Pull_Calls__Finished()
                Throw New Exception("Connection Interrupted")
            End If

            'X was just a place holder so it wouldn't split the string into an array. Now that we are notified it was successful, reset variable to empty string.
            If Results = "X" Then Results = ""

            Dim Calls_At_Request As Integer = sInt(r.s(3))

            Dim Current_Target_Table As Integer = 0

            While Not String.IsNullOrEmpty(Results)
                'Take the response information and put it into a call class
                Dim New_Call As New ACall__Detail
                New_Call.DeCompile_v2(Results, True)

                Dim Call_Tech As Personnel__Detail

                If New_Call.Tax_Area = "null" Then New_Call.Tax_Area = ""
                If New_Call.Pay_Adj_Type = "null" Then New_Call.Pay_Adj_Type = ""

                'Add the tech to the digital invoice pull lists.
                If Not String.IsNullOrEmpty(New_Call.TechID) AndAlso Not Techs_DI_Pulled.Contains(New_Call.TechID) Then
                    Techs_DI_Pulled.Add(New_Call.TechID)
                    Techs_DI_To_Pull.Enqueue(New_Call.TechID)
                End If

                'Check to verify the record has not been pulled before.
                If Not Pulled_Jobs.Contains(New_Call.Call_UID) Then

                    'Add the GUID to the pulled jobs list so re-pulls are avoided.
                    Pulled_Jobs.Add(New_Call.Call_UID)

                    If Location__Mode = False Then 'FOR INDIVIDUAL TECH MODE
                        New_Call.TechName = If(Target_Tech.Displayed_ID, "")

                    Else 'FOR LOCATION MODE
                        Call_Tech = Personnel.Mgr.Get_Per(New_Call.TechID)
                        If IsNothing(Call_Tech) Then
                            New_Call.TechName = New_Call.TechID
                        Else
                            New_Call.TechName = If(Call_Tech.Displayed_ID, "")
                        End If

                    End If

                    'Check to see if quotes or other characters made it into the field. If so, let's get rid of them. 
                    New_Call.CustomerName = New_Call.CustomerName.Replace("'", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("""", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("(", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace(")", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace(",", "")

                    New_Call.CustomerName = New_Call.CustomerName.Replace(";", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("{", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("}", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("[", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("]", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("~", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("/", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("\", "")
                    New_Call.CustomerName = New_Call.CustomerName.Replace("=", "")


                    'Change any pay amounts that are essentially zero to zero.
                    If CDbl(New_Call.Payment_Cash) <= 0.009 Then New_Call.Payment_Cash = 0
                    If CDbl(New_Call.Payment_Account) <= 0.009 Then New_Call.Payment_Account = 0
                    If CDbl(New_Call.Payment_Check) <= 0.009 Then New_Call.Payment_Check = 0
                    If CDbl(New_Call.Payment_CC) <= 0.009 Then New_Call.Payment_CC = 0

                    If TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked Then
                        With New_Call
                            If .Task.IndexOf("LS") = -1 And .Task.IndexOf("Pick") > -1 Then
                                .Task = .Task.Replace("Pick", "LS.Pick")
                            End If
                        End With
                    End If

                    If TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked Then
                        If Not New_Call.Task.Contains("LS") AndAlso New_Call.Task.Contains("Bat") Then
                            New_Call.Task = New_Call.Task.Replace("Bat", "LS.Bat")
                        End If
                    End If

                    If TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked Then
                        If Not New_Call.Task.Contains("LS") AndAlso New_Call.Task.Contains("Trunk") Then
                            New_Call.Task = New_Call.Task.Replace("Trunk", "LS.Trunk")
                        End If
                    End If


                    'In this event the job was never authorized, then we'll go ahead and run the operation. 
                    If New_Call.Process_Flag = ACall__Detail.ENUM_PROCESS_FLAG.Not_Authorized_Or_Paid Then
                        Payroll_Run(New_Call)
                    End If

                    'Add the new call to the Auth_Q for use if it is to be authorized.
                    Auth_Q.Enqueue(New_Call.Index)

                    'Add the new call to the working jobs
                    Working_Jobs.Add(New_Call)

                End If
            End While

            Dim r_Start_Date As Date = Date_TS.set_SDT(r.s(1))

            If r_Start_Date = Pull_Calls__DT_End Then
                Pull_Calls__Finished()

                'Setup environment for working.
                Saved_Workingdetails()

                If My_Settings.Include_Digital_Invoices = 2 Then
                    Pull_Digital_Invoices__By_Loc__Start()
                End If

            Else
                Pull_Calls__Refresh()

                If Location__Mode Then 'FOR LOCATION MODE

                    Dim Phase_OutDate = Date_TS.set_SDT(r.s(0))
                    ' The table is taken from the next day, after the date moves ahead,
                    ' and it is sent with the next day's request.
                    Phase_OutDate = Phase_OutDate.AddDays(1)
                    Current_Target_Table = Storage.get_Target_Table(Phase_OutDate)

                    If Phase_OutDate > Pull_Calls__DT_End Then
                        Pull_Calls__Finished()
                        If My_Settings.Include_Digital_Invoices = 2 Then
                            Pull_Digital_Invoices__By_Loc__Start()
                        End If
                    Else
                        SendData(
                            5024, IDSS.WCF_Engine.Sections.Accounting, Target_Location.Loc_ID, My_Page_ID,
                            {Date_TS.get_SDT(Phase_OutDate), Date_TS.get_SDT(Phase_OutDate), Selected_Location.Loc_ID, Current_Target_Table.ToString},
                            {Selected_Location.MA_ID}, Nothing)

                    End If

                Else 'FOR INDIVIDUAL TECH MODE

                    Dim Phase_OutDate = Date_TS.set_SDT(r.s(1))

                    Dim FROM_DATE As Date = Date_TS.set_SDT(r.s(0))
                    FROM_DATE = FROM_DATE.AddDays(7)
                    ' The table is taken from the next week's start, as the first week's is from
                    ' its start, and it is sent with that week's request.
                    Current_Target_Table = Storage.get_Target_Table(FROM_DATE)


                    Phase_OutDate = CDate(FROM_DATE.AddDays(6).Date & " 23:59:59")
                    If Phase_OutDate > Pull_Calls__DT_End Then
                        Phase_OutDate = Pull_Calls__DT_End
                    End If

                    SendData(5021, Sections.Accounting, Selected_Location.Loc_ID, My_Page_ID,
                             {Date_TS.get_SDT(FROM_DATE), Date_TS.get_SDT(Phase_OutDate), Target_Tech.ID, Current_Target_Table.ToString},
                             {Selected_Location.MA_ID}, Nothing)

                End If

            End If

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Pull Calls Decompile", FILE_TAG, False)
            If Pull_Active Then Pull_Calls__Finished()
        End Try

    End Sub

    Private Sub Payroll_Run(ByVal w As ACall__Detail)
        Figure_Account_Amount(w)
        Dim New_Copy = New ACall__Detail
        New_Copy.DeCompile_v2(w.Compile_v2(), True)
        Calculate_Tech_Pay(New_Copy)
        w.Pay_Proposed = New_Copy.Pay

        w.HolHaz_Paid__Proposed = New_Copy.HolHaz_Paid
        w.OOA_Paid__Proposed = New_Copy.OOA_Paid
        w.Parts_Paid__Proposed = New_Copy.Parts_Paid
        w.Labor_Paid__Proposed = New_Copy.Labor_Paid
        w.BasePay__Proposed = New_Copy.BasePay

        ' This runs after the proposed values are saved, so the last calculation on w does not
        ' overwrite them.
        Calculate_Tech_Pay(w)
    End Sub

    Public Sub Pull_Calls__Thread()

    End Sub

#Region "Progress Bar Adjuster"

    Private Sub Pull_Calls__Refresh()

        ' The guard keeps Value from going above Maximum, which the ProgressBar would reject with
        ' an exception.
        If pbPull.Value <> pbPull.Maximum Then pbPull.Value += 1
        lblIncoming.Text = CStr(Working_Jobs.Count) & " calls have arrived"

    End Sub

#End Region

#Region "Turn off Progress Bar"

    Private Sub Pull_Calls__Finished()

        pbPull.Visible = False

        Pull_Active = False
        buttPullRange.Enabled = True
        Refresh_DetailList()
        Refresh_Status_Labels()
        lblIncoming.Text = CStr(Working_Jobs.Count) & " Calls"

        'Start digital invoice pull in auto mode.
        If Pull_DI_Active = False AndAlso Not IsNothing(frmDigital_Invoices) Then
            frmDigital_Invoices.Run_Comparison()
        End If

    End Sub

#End Region

End Class
