' Serializes call-detail records to and from '<'-delimited strings, applies authorization
' adjustments to loaded calls from a background polling loop, sets up the form's first date range,
' settings and employee list, sends manually entered calls to the server, and pulls digital
' invoices in pages from two sources before showing them in a child form. Working_Detail is shared
' by most methods and is read from index 1, because slot 0 is left as the placeholder created by
' Setup_Personnel_List. The digital-invoice pull relies on Pull_DI_Active and Pull_DI__Both_Done
' carrying state between Pull_Digital_Invoices and each reply handled by
' Pull_digital_Invoices__Step.
Imports System.Windows.Forms.DataVisualization.Charting
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Locations
Imports WelroTra.Per

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form


#Region "Compression"

    Private Function Compile_CallDetail(ByRef tCallDetail As strucCallDetail) As String
        Compile_CallDetail = "" & tCallDetail.Account & "<" & tCallDetail.CancelReason & "<" & tCallDetail.CustomerName & "<"
        Compile_CallDetail &=
                tCallDetail.Date_Dispatched & "<" & tCallDetail.Date_PayPeriod & "<" & tCallDetail.ExtraInfo & "<" &
                tCallDetail.HolHaz & "<" & tCallDetail.Index & "<" & tCallDetail.InvoiceNum & "<" & tCallDetail.Labor & "<" &
                tCallDetail.Notes & "<" & tCallDetail.OOA & "<" & tCallDetail.Parts & "<" & tCallDetail.Pay & "<" &
                tCallDetail.Payment_Account & "<" & tCallDetail.Payment_Cash & "<" & tCallDetail.Payment_CC & "<" &
                tCallDetail.Payment_Check & "<" & tCallDetail.Quoted & "<" & tCallDetail.Status & "<" & tCallDetail.Task & "<" &
                tCallDetail.Tax & "<" & tCallDetail.TC & "<" &
                tCallDetail.TechID & "<" & tCallDetail.Process_Flag & "<" & tCallDetail.Processed_By & "<" & tCallDetail.OOA_Paid & "<" &
                tCallDetail.HolHaz_Paid & "<" & tCallDetail.BasePay & "<" & tCallDetail.TaxUsed & "<" & tCallDetail.Location &
                "<" & tCallDetail.Labor_Paid & "<" & tCallDetail.Parts_Paid & "<" & tCallDetail.Mileage & "<" &
                tCallDetail.Pay_Adj_Type & "<" & tCallDetail.Pay_Adj_Amount & "<" & tCallDetail.Pay_Surcharge & "<"

    End Function

    ''' <summary>
    ''' Fields are read in exactly the order Compile_CallDetail writes them, so a mismatch in either
    ''' list shifts every later field into the wrong member.
    ''' </summary>
    Private Function DeCompile_Calldetail(ByRef sBox As String) As strucCallDetail
        Dim Z As New strucCallDetail

        Z.Account = CutIt(sBox, "<")
        Z.CancelReason = CutIt(sBox, "<")
        Z.CustomerName = CutIt(sBox, "<")
        Z.Date_Dispatched = CutIt(sBox, "<")
        Z.Date_PayPeriod = CutIt(sBox, "<")
        Z.ExtraInfo = CutIt(sBox, "<")
        Z.HolHaz = CutIt(sBox, "<")
        Z.Index = CutIt(sBox, "<")
        Z.InvoiceNum = CutIt(sBox, "<")
        Z.Labor = CutIt(sBox, "<")
        Z.Notes = CutIt(sBox, "<")
        Z.OOA = CutIt(sBox, "<")
        Z.Parts = CutIt(sBox, "<")
        Z.Pay = CutIt(sBox, "<")
        Z.Payment_Account = CutIt(sBox, "<")
        Z.Payment_Cash = CutIt(sBox, "<")
        Z.Payment_CC = CutIt(sBox, "<")
        Z.Payment_Check = CutIt(sBox, "<")
        Z.Quoted = CutIt(sBox, "<")
        Z.Status = CutIt(sBox, "<")
        Z.Task = CutIt(sBox, "<")
        ' Tax is converted by sDecimal and then formatted with optional digit placeholders only.
        ' For example, 12.345 becomes "12.35", 0.5 becomes ".5" and 0 becomes an empty string.
        Z.Tax = sDecimal(CutIt(sBox, "<")).ToString("######" + "." + "##")
        Z.TC = CutIt(sBox, "<")
        Z.TechID = CutIt(sBox, "<")
        Z.Process_Flag = CutIt(sBox, "<")
        Z.Processed_By = CutIt(sBox, "<")
        Z.OOA_Paid = CutIt(sBox, "<")
        Z.HolHaz_Paid = CutIt(sBox, "<")
        Z.BasePay = CutIt(sBox, "<")
        Z.TaxUsed = CutIt(sBox, "<")
        Z.Location = CutIt(sBox, "<")
        Z.Labor_Paid = CutIt(sBox, "<")
        Z.Parts_Paid = CutIt(sBox, "<")
        Z.Mileage = CutIt(sBox, "<")
        Z.Pay_Adj_Type = CutIt(sBox, "<")
        Z.Pay_Adj_Amount = CutIt(sBox, "<")
        Z.Pay_Surcharge = CutIt(sBox, "<")
        ' TechName is not part of the serialized string, so it always comes back empty.
        Z.TechName = ""


        Return Z
    End Function

#End Region

#Region "Main Compile Charts"

    ''' <summary>
    ''' Polls every 500 ms while a pull is active or adjustments are still queued, and stops once
    ''' Screen_Closing is set. UI work goes through Invoke, so this loop runs off the UI thread.
    ''' Each pass sends all queued call indexes in one request and applies the returned amounts to
    ''' the matching Working_Detail entries.
    ''' </summary>
    Public Sub Auth_Adj()
        Do While ((Pull_Active) Or (Auth_Q.Count <> 0)) AndAlso (Not Screen_Closing)
            Threading.Thread.Sleep(500)
            If Auth_Q.Count <> 0 Then
                'Process the list
                Dim sBox As String = ""
                Do While Auth_Q.Count <> 0
                    ' Each queued entry gets a trailing '*'. For example, queued indexes 12 and 15
                    ' become "12*15*".
                    sBox &= Auth_Q.Dequeue() & "*"
                Loop
                Try

                    ' The reply bytes are decoded as UTF-8 and reused as sBox, which the loop
                    ' below consumes pair by pair.
                    sBox = System.Text.Encoding.UTF8.GetString(ws_torbeRia.Accounts__Auth_Adjustment__v2("YOUR_API_KEY", sBox))
                    Do Until sBox = ""
                        ' The reply is read as index/amount pairs. For example, "12*25.5*" gives
                        ' lng = 12 and amt = 25.5. Val yields 0 for non-numeric text, so such
                        ' pairs fail the amt > 0 test below.
                        Dim lng As Long = Cut(sBox, "*")
                        Dim amt As Double = Val(Cut(sBox, "*"))
                        Dim i As Integer
                        ' Starts at 1 because slot 0 of Working_Detail is a placeholder.
                        For i = 1 To Working_Detail.GetUpperBound(0)
                            If Working_Detail(i).Index = lng Then
                                With Working_Detail(i)
                                    If amt > 0 Then
                                        ' The amount is added to the call only after the delete
                                        ' request returns True. When it returns False, the call is
                                        ' left unchanged.
                                        If ws_torbeRia.Accounts__Auth_Adjustment__Delete("YOUR_API_KEY",
                                                                                Working_Detail(i).Index) = True Then
                                            Dim A As New Auth_Adjustment
                                            A.Title = "Misc"
                                            A.Affect_Gross = False
                                            A.Amount = amt
                                            ' Appends the compiled adjustment to any existing
                                            ' Auth_Adj text. Setting Changed makes the call count
                                            ' toward "Need Saved" in Refresh_Changes.
                                            .Auth_Adj += A.Compile()
                                            .Changed = True
                                        End If
                                    End If
                                End With
                                Exit For
                            End If
                        Next i
                    Loop
                    ' Marshalled onto the UI thread because this loop runs on a worker thread.
                    ' Counts are refreshed before the list.
                    Me.Invoke(New MethodInvoker(AddressOf Refresh_Changes))
                    Me.Invoke(New MethodInvoker(AddressOf Refresh_DetailList))
                Catch ex As Exception
                    ' The message is shown only while the form still has a live handle, because
                    ' Invoke on a disposed form throws. The loop continues afterwards.
                    If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                        Me.Invoke(New MethodInvoker(Sub() MessageBox.Show(Me, "Error Attempting to download auth adjustments", "Pull Calls", MessageBoxButtons.OK)))
                    End If

                End Try
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Finds the list row whose column 17 holds the call's index and writes Auth_Adj_old into
    ''' column 24 as currency. Only the first matching row is updated, and nothing happens when no
    ''' row matches.
    ''' </summary>
    Private Sub Refresh_Wo__Auth_Adj(ByVal i As Integer)
        Dim WO As ListViewItem
        For Each WO In lvCalls.Items
            If sLong(WO.SubItems(17).Text) = Working_Detail(i).Index Then
                WO.SubItems(24).Text = Working_Detail(i).Auth_Adj_old.ToString("c")
                Exit For
            End If
        Next WO
    End Sub

#End Region

    ''' <summary>
    ''' Runs its body only once per form instance, guarded by Loaded_Already. The default start date
    ''' is the 16th after mid-month and the 1st otherwise; on the 20th, for example, dtpFrom becomes
    ''' the 16th of the current month.
    ''' </summary>
    Public Sub Load_Values()
        If Not Loaded_Already Then
            Loaded_Already = True
            Setup_Personnel_List("")
            ' Sorts elements 1 through the upper bound, leaving placeholder slot 0 in place.
            Array.Sort(PersonnelID, 1, PersonnelID.GetUpperBound(0))
            If Now.Day > 15 Then
                dtpFrom.Value = New Date(Now.Year, Now.Month, 16)
            Else
                dtpFrom.Value = New Date(Now.Year, Now.Month, 1)
            End If
            dtpTo.Value = Now
            DoEvents()

            cbPickToLS.Checked = My_Settings.Treat_Picks_As_LS
            cbRCOOA.Checked = My_Settings.Accounting_Clear_OOA_For_Accounts

            ' The value 0 means the user has not been asked yet and 1 means they declined (see
            ' buttPullRange_Click). Any other value, such as 2, checks the box.
            If My_Settings.Include_Digital_Invoices = 0 Or My_Settings.Include_Digital_Invoices = 1 Then
                cbInclude_Digital_Invoices.Checked = False
            Else
                cbInclude_Digital_Invoices.Checked = True
            End If


            ' A non-zero setting moves the start date that many days back. For example, 3 gives
            ' Now.AddDays(-3) and the label "3 days from today". The branch for 1 differs only in
            ' its singular label.
            If My_Settings.Accounting_Startday = 0 Then
                cmbStartTime.Text = "Default"

            ElseIf My_Settings.Accounting_Startday = 1 Then
                cmbStartTime.Text = "1 day from today"
                dtpFrom.Value = Now.AddDays(-My_Settings.Accounting_Startday)

            Else
                cmbStartTime.Text = CStr(My_Settings.Accounting_Startday) + " days from today"
                dtpFrom.Value = Now.AddDays(-My_Settings.Accounting_Startday)

            End If

            ' Uses the same rules as the start day, applied to dtpTo.
            If My_Settings.Accounting_Endday = 0 Then
                cmbEndTime.Text = "Default"

            ElseIf My_Settings.Accounting_Endday = 1 Then
                cmbEndTime.Text = "1 day from today"
                dtpTo.Value = Now.AddDays(-My_Settings.Accounting_Endday)

            Else
                cmbEndTime.Text = CStr(My_Settings.Accounting_Endday) + " days from today"
                dtpTo.Value = Now.AddDays(-My_Settings.Accounting_Endday)

            End If


            ' Only when both settings are 0 does Load_Values__Set_Day replace the dates set above
            ' with a half-month period.
            If My_Settings.Accounting_Startday = 0 And My_Settings.Accounting_Endday = 0 Then
                Call Load_Values__Set_Day(True)
            End If

            ' The save timer starts only after every control above has been set.
            Order_Set = True
            tmrSaveCalls.Enabled = True
            tmrSaveCalls.Start()
        End If
    End Sub

    ''' <summary>
    ''' After the 15th, this selects the 1st to the 15th of the current month. Otherwise it selects
    ''' the 16th to the last day of the previous month, taking that month's year. On March 10 it
    ''' gives Feb 16 to Feb 28 or 29; on January 5 it gives Dec 16 to Dec 31 of the prior year.
    ''' </summary>
    Private Sub Load_Values__Set_Day(ByVal oFirst As Boolean)
        Dim sName As String
        Dim nYear As Integer = Now.Year
        If Now.Day > 15 Then
            sName = MonthName(Now.Month) + " - 1st Half"
        Else
            sName = MonthName(Now.AddMonths(-1).Month) + " - 2nd Half"
            nYear = Now.AddMonths(-1).Year
        End If
        Dim b As Byte
        ' Finds the month number by matching the month name inside sName. If no name matches, b
        ' ends at 13 and the dates are left as they were.
        For b = 1 To 12
            If sName.IndexOf(MonthName(b)) > -1 Then Exit For
        Next b

        If b <= 12 Then
            If sName.IndexOf("1st") > -1 Then
                dtpFrom.Value = New Date(nYear, b, 1)
                dtpTo.Value = New Date(nYear, b, 15)

            ElseIf sName.IndexOf("2nd") > -1 Then
                dtpFrom.Value = New Date(nYear, b, 16)
                dtpTo.Value = New Date(nYear, b, DateTime.DaysInMonth(nYear, b))

            Else
                dtpFrom.Value = New Date(nYear, b, 1)
                dtpTo.Value = New Date(nYear, b, DateTime.DaysInMonth(nYear, b))

            End If
        End If
    End Sub


    ''' <summary>
    ''' Resets Working_Detail and PersonnelID, then rebuilds cmbWho in three groups: dash-wrapped
    ''' names of the locations the user can access for accounting, then the "*Select Employee*"
    ''' prompt, then the qualifying employees.
    ''' </summary>
    Private Sub Setup_Personnel_List(ByVal sFilter As String)
        Dim tIndx As Integer = 0
        ReDim Working_Detail(0 To 0)

        ReDim PersonnelID(0 To 0)
        cmbWho.Items.Clear()
        Dim i As Integer
        Dim L__Upper As Integer

        For i = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Accounting, i) Then
                cmbWho.Items.Add("-" + Locs.Location(i).Loc_Name + "-")
            End If
        Next i

        cmbWho.Items.Add("*Select Employee*")


        ' A person is kept only if their master location exists and is accessible. An inaccessible
        ' location jumps to Try_Exit, and no matching location reaches Continue For; both skip the
        ' person.
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            For L__Upper = 1 To Locs.Location.GetUpperBound(0)
                If Personnel_OLD_LIST(i).Master_Loc__PHASEOUT = Locs.Location(L__Upper).ID_Num Then
                    If Check_My_Access(Access_Levels.Accounting, L__Upper) = False Then GoTo Try_Exit
                    GoTo Loc_Found
                End If
            Next L__Upper
            Continue For
Loc_Found:

            ' When sFilter is set, "*" & Location must contain "*" & sFilter & "*". For example, a
            ' location text "3*7*" becomes "*3*7*", which matches the filters "3" and "7" but not
            ' "37".
            If (Personnel_OLD_LIST(i).Per_Name <> "") And (Personnel_OLD_LIST(i).JobTitle > 19) And
                (Not Personnel_OLD_LIST(i).Invisible) AndAlso (Personnel_OLD_LIST(i).JobTitle <> Per.mod_Per.Job_Titles.Administrator) _
                AndAlso (Personnel_OLD_LIST(i).JobTitle <> Per.mod_Per.Job_Titles.Supervisor) AndAlso (sFilter = "" OrElse ("*" & Personnel_OLD_LIST(i).Location).IndexOf("*" & sFilter & "*") <> -1) _
                AndAlso (Not Personnel_OLD_LIST(i).Invisible) Then
                Try
                    cmbWho.Items.Add(Personnel_OLD_LIST(i).Displayed_ID + " ---  " + Personnel_OLD_LIST(i).Per_Name)
                    ' tIndx counts the employees added, so PersonnelPID(n) holds the nth
                    ' employee's combo text and PersonnelPointer(n) holds that employee's position
                    ' in Personnel_OLD_LIST.
                    tIndx += 1
                    ReDim Preserve PersonnelPID(0 To tIndx)
                    ReDim Preserve PersonnelPointer(0 To tIndx)
                    PersonnelPID(tIndx) = Personnel_OLD_LIST(i).Displayed_ID + " ---  " + Personnel_OLD_LIST(i).Per_Name
                    PersonnelPointer(tIndx) = i

                Catch
                End Try
            End If
Try_Exit:
        Next i
        cmbWho.Text = "*Select Employee*"
    End Sub

    ''' <summary>
    ''' Counts Changed entries from slot 1, updates the status label, and re-runs the
    ''' digital-invoice comparison when that form is open.
    ''' </summary>
    Private Sub Refresh_Changes()
        Dim chng As Integer = 0
        Dim i As Integer
        For i = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(i).Changed = True Then chng += 1
        Next i
        lblIncoming.Text = Inc_Total & " Calls " & chng & " Need Saved"

        If IsNothing(frmDigital_Invoices) = False Then frmDigital_Invoices.Run_Comparison()

    End Sub

    ''' <summary>
    ''' Logs and returns without sending when the location cannot be resolved. Otherwise it builds a
    ''' new call with a fresh GUID and this user as dispatcher, plus a close packet holding the
    ''' call's charges and collections. It sends both as one concatenated payload.
    ''' </summary>
    Public Sub Send_NewCall_v2(ByVal tcall As strucCallDetail)
        Dim x = Locations.Get_Location(tcall.Location)
        If IsNothing(x) Then
            Logger.Record(New Exception("Invalid Location"), "Create New Entry", FILE_TAG, False)
            Exit Sub
        End If

        Dim nc = New Calls.Call__Detail()
        nc.Import_From_Old(tcall)
        nc.Loc_ID = x.Loc_ID
        nc.Call_UID = Guid.NewGuid
        nc.Dispatched_By = My_Settings.MeMe.ID
        nc.Call_ID = Get_Special_ID()
        nc.Call_Type = "Input"

        Dim cp = New Calls.Call_Close__Packet
        cp.Auth_Adj = tcall.Auth_Adj
        cp.Charged_Labor = tcall.Labor
        cp.Charged_Parts = tcall.Parts
        cp.Closed_By = My_Settings.MeMe.ID
        cp.Close_Notes = tcall.ExtraInfo
        cp.Close_Reason = tcall.CancelReason
        cp.Close_Status = tcall.Status
        cp.Collected_Account = tcall.Payment_Account
        cp.Collected_Cash = tcall.Payment_Cash
        cp.Collected_CC = tcall.Payment_CC
        cp.Collected_Check = tcall.Payment_Check
        cp.Collected_Holiday_Haz = tcall.HolHaz
        cp.Collected_OOA = tcall.OOA
        cp.Collected_Tax = tcall.Tax
        cp.Collected_Type = ""
        cp.Cost_of_Goods = tcall.Cost_of_Goods
        cp.Customer_Mileage = tcall.Mileage
        cp.Invoice_Number = tcall.InvoiceNum
        cp.Remote_Handled = False
        ' Tech mileage and work time are always sent as zero for calls entered here.
        cp.Tech_Mileage = 0
        cp.Work_Time = 0
        cp.MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(x.Loc_ID)


        Send_Data__Phaseout(WCF_Codes.Calls__Closeout__New__v2, nc.Compile_5 + cp.Compile, "", 0, 0, nc.Loc_ID, 0, WCF_Engine.Sections.Accounting, My_Page_ID)

    End Sub

#Region "Digital Invoices"

    ''' <summary>
    ''' Asks only while the setting is 0, storing 2 for Yes and 1 for No and saving it, so later
    ''' clicks skip the prompt. The range pull starts either way.
    ''' </summary>
    Private Sub buttPullRange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttPullRange.Click
        If My_Settings.Include_Digital_Invoices = 0 Then
            If MessageBox.Show("Would you like to include Digital Invoices?  This option can be changed at anytime from the ""Settings"" tab at the very bottom.", "Pull Jobs", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                My_Settings.Include_Digital_Invoices = 2
                cbInclude_Digital_Invoices.Checked = True
            Else
                My_Settings.Include_Digital_Invoices = 1
                cbInclude_Digital_Invoices.Checked = False
            End If
            Save_Settings()
        End If

        Pull_Range()
    End Sub

    ''' <summary>
    ''' Builds the request from the UTC start and end of the pull and the selected person's ID, each
    ''' followed by the separator. It resets the flags that Pull_digital_Invoices__Step uses to step
    ''' from the first source to the cloud source.
    ''' </summary>
    Private Sub Pull_Digital_Invoices()
        Digital_Invoice_List.Clear()
        Dim sBox As String = ""
        sBox += get_SDT(Pull_Calls__DT_Start.ToUniversalTime) + "A(2k1"
        sBox += get_SDT(Pull_Calls__DT_End.ToUniversalTime) + "A(2k1"
        sBox += Personnel_OLD_LIST(Person_Used).ID + "A(2k1"

        Pull_DI_Active = True
        Pull_DI__Both_Done = False
        Send_Data__Phaseout(WCF_Codes.Calls__Accounting__Digital_Invoices, sBox, "", 0, 0, 0, 0, WCF_Engine.Sections.Accounting, 0)

    End Sub

    ''' <summary>
    ''' Each packet holds serialized invoice data followed by four numeric fields, read in this
    ''' order: auto number, tech invoice number, location invoice number and tracking ID. Results
    ''' accumulate in Digital_Invoice_List across pages and both sources. isHigh keeps the largest
    ''' auto number seen and becomes the starting point of the next page request.
    ''' </summary>
    Private Sub Pull_digital_Invoices__Step(ByVal r As WCF_Engine.Request_Details, Optional ByVal isCloud As Boolean = False)

        Dim isHigh As Long = 0

        Dim sPackets As String = r.Results

        Dim sPack__Raw As String
        Dim sPack__Single As String
        Dim spk As EI.Invoice_Builder

        Dim j As Integer = 0

        Do Until sPackets = ""
            sPack__Raw = Cut(sPackets, "L$25u")
            sPack__Single = Cut(sPack__Raw, "9*22a")

            spk = New EI.Invoice_Builder
            spk.Decompile(sPack__Single)
            spk.Invoice_Auto = sLong(Cut(sPack__Raw, "9*22a"))
            spk.Invoice_Number__Tech = sLong(Cut(sPack__Raw, "9*22a"))
            spk.Invoice_Number__Loc = sLong(Cut(sPack__Raw, "9*22a"))
            spk.call_id_tracker = sLong(Cut(sPack__Raw, "9*22a"))
            Digital_Invoice_List.Add(spk)
            j += 1
            If spk.Invoice_Auto > isHigh Then isHigh = spk.Invoice_Auto
        Loop

        ' Exactly 100 packets is treated as a full page, so the same source is asked again. For
        ' example, 100 results trigger another request, while 37 mean the source is finished.
        If j = 100 Then
            If isCloud Then
                Send_Data__Phaseout(WCF_Codes.Calls__Accounting__Digital_Invoices__Cloud, r.s1(), "", isHigh, 0, 0, 0, WCF_Engine.Sections.Accounting, 0)
            Else
                Send_Data__Phaseout(WCF_Codes.Calls__Accounting__Digital_Invoices, r.s1(), "", isHigh, 0, 0, 0, WCF_Engine.Sections.Accounting, 0)
            End If
        Else
            ' When this flag is False, only the first source has finished, so the cloud source is
            ' requested with the same date range and person before anything is shown.
            If Pull_DI__Both_Done Then
                Pull_DI_Active = False
                ' Creates the child form once and wires its events. Its Closing handler clears the
                ' reference, so a later pull creates a new form.
                If IsNothing(frmDigital_Invoices) Then
                    frmDigital_Invoices = New frm_Accounting__DI(Me)
                    frmDigital_Invoices.Visible = True
                    AddHandler frmDigital_Invoices.FormClosing, AddressOf frmDigital_Invoices__Closing
                    AddHandler frmDigital_Invoices.Open_Invoice, AddressOf frmDigital_Invoices__Open_Invoice

                End If
                frmDigital_Invoices.Show_Jobs(Digital_Invoice_List)
                ' While the call pull is still active, the comparison is not run here.
                ' Refresh_Changes runs it whenever it is called while the form exists.
                If Pull_Active = False Then frmDigital_Invoices.Run_Comparison()

            Else
                Dim sBox As String = ""
                sBox += get_SDT(Pull_Calls__DT_Start.ToUniversalTime) + "A(2k1"
                sBox += get_SDT(Pull_Calls__DT_End.ToUniversalTime) + "A(2k1"
                sBox += Personnel_OLD_LIST(Person_Used).ID + "A(2k1"

                Send_Data__Phaseout(WCF_Codes.Calls__Accounting__Digital_Invoices__Cloud, sBox, "", 0, 0, 0, 0, WCF_Engine.Sections.Accounting, 0)
                Pull_DI__Both_Done = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Passes the index of the loaded call with this tracking ID, or 0 when none of the calls from
    ''' slot 1 onward match.
    ''' </summary>
    Private Sub frmDigital_Invoices__Open_Invoice(ByVal tracking_id As Long)
        For i = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(i).Call_Tracking_ID = tracking_id Then
                Fetch_Invoice(tracking_id, Working_Detail(i).Index)
                Return
            End If

        Next i
        Fetch_Invoice(tracking_id, 0)

    End Sub

    ''' <summary>
    ''' Clearing the reference stops Refresh_Changes from calling into a closed form and makes the
    ''' next completed pull build a new one.
    ''' </summary>
    Private Sub frmDigital_Invoices__Closing(sender As Object, e As FormClosingEventArgs)
        frmDigital_Invoices = Nothing
    End Sub

#End Region

End Class
