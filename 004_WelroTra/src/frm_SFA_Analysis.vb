Imports Janus.Windows.GridEX

Public Class frm_SFA_Analysis

    Private Class CDetails
        Public Auto_Total As Integer
        Public Auto_Rev As Double
        Public Res_Total As Integer
        Public Res_Rev As Double
        Public Com_Total As Integer
        Public Com_Rev As Double
        Public Other_Total As Integer
        Public Other_Rev As Double
        Public Total_Grand As Integer
        Public Total_Rev As Double


        ''' <summary>
        ''' keymid ends every field and keyend closes the block, so a block always ends "**xx".
        ''' </summary>
        Private Const keymid As String = "**"
        Private Const keyend As String = "xx"

        ''' <summary>
        ''' Writes the ten fields in declaration order, each followed by "**", then "xx". For
        ''' example, Auto_Total 3 and Auto_Rev 45.5 with all other fields zero give
        ''' "3**45.5**0**0**0**0**0**0**0**0**xx".
        ''' </summary>
        Public Function Compile() As String
            Return "" & Auto_Total & keymid &
                   Auto_Rev & keymid &
                   Res_Total & keymid &
                   Res_Rev & keymid &
                   Com_Total & keymid &
                   Com_Rev & keymid &
                   Other_Total & keymid &
                   Other_Rev & keymid &
                   Total_Grand & keymid &
                   Total_Rev & keymid &
                   keyend
        End Function


        ''' <summary>
        ''' Reads the ten fields in the same order Compile writes them, so the two must change
        ''' together; moving one field shifts every later value into the wrong member.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, keyend)
            Auto_Total = Cut(s, keymid)
            Auto_Rev = Cut(s, keymid)
            Res_Total = Cut(s, keymid)
            Res_Rev = Cut(s, keymid)
            Com_Total = Cut(s, keymid)
            Com_Rev = Cut(s, keymid)
            Other_Total = Cut(s, keymid)
            Other_Rev = Cut(s, keymid)
            Total_Grand = Cut(s, keymid)
            Total_Rev = Cut(s, keymid)

            ' The grand values read from the text are replaced by sums of the four categories, so
            ' they always match the parts shown beside them. For example, counts 3, 2, 1 and 0
            ' give Total_Grand 6.
            Total_Grand = Auto_Total + Res_Total + Com_Total + Other_Total
            Total_Rev = Auto_Rev + Res_Rev + Com_Rev + Other_Rev
        End Sub
    End Class


    ''' <summary>
    ''' Holds the same ten columns as text, for rows of averages, percentages or labels. Fields left
    ''' Nothing show as empty cells.
    ''' </summary>
    Private Class SDetails
        Public Auto_Total As String
        Public Auto_Rev As String
        Public Res_Total As String
        Public Res_Rev As String
        Public Com_Total As String
        Public Com_Rev As String
        Public Other_Total As String
        Public Other_Rev As String
        Public Total_Grand As String
        Public Total_Rev As String


    End Class


    ''' <summary>
    ''' Holds the whole summary returned by the first service call: sixteen named CDetails rows,
    ''' then Status_Count indexed by status number.
    ''' </summary>
    Private Class RDetails
        Public Labor As New CDetails
        Public Parts As New CDetails
        Public Other As New CDetails
        Public Taxes As New CDetails

        Public Rev_Cash As New CDetails
        Public Rev_Check As New CDetails
        Public Rev_CreditCard As New CDetails
        Public Rev_Account As New CDetails


        Public Mileage As New CDetails
        Public Unknown As New CDetails
        Public Entries As New CDetails


        Public Percent_of_Calls As New CDetails
        Public Percent_of_Completes As New CDetails
        Public Percent_of_Sales As New CDetails

        Public Total As New CDetails
        Public Payroll As New CDetails

        Public Status_Count(0) As Integer


        ''' <summary>
        ''' Sums every status count except 4, 5, 6, 8 and 12, which Refresh_Report shows in their
        ''' own rows, so its "Other" row holds the remainder. For example, counts 2 at index 1, 10
        ''' at index 4 and 3 at index 7 give 5.
        ''' </summary>
        Public Function Collect_Status_sp() As Integer
            Dim i As Integer
            Dim count As Integer = 0
            For i = 0 To Status_Count.GetUpperBound(0)
                If Not (i = 4 Or i = 5 Or i = 6 Or i = 8 Or i = 12) Then
                    count += Status_Count(i)
                End If
            Next
            Return count
        End Function

        ''' <summary>
        ''' Blocks are separated by "##" and the whole record ends with "tt". Each inner CDetails
        ''' block still carries its own "**xx" ending.
        ''' </summary>
        Private Const key_mid = "##"
        Private Const key_end = "tt"

        Public Function Compile() As String

            Dim s As String = ""
            s &= Labor.Compile & key_mid

            s &= Parts.Compile & key_mid
            s &= Other.Compile & key_mid
            s &= Taxes.Compile & key_mid


            s &= Rev_Cash.Compile & key_mid
            s &= Rev_Check.Compile & key_mid
            s &= Rev_CreditCard.Compile & key_mid
            s &= Rev_Account.Compile & key_mid


            s &= Mileage.Compile & key_mid
            s &= Unknown.Compile & key_mid
            s &= Entries.Compile & key_mid


            s &= Percent_of_Calls.Compile & key_mid
            s &= Percent_of_Completes.Compile & key_mid
            s &= Percent_of_Sales.Compile & key_mid

            s &= Total.Compile & key_mid
            s &= Payroll.Compile & key_mid

            Dim s1 As String = ""
            ' Only positive counts are written, as "index,count*". For example, 10 at index 4 and
            ' 3 at index 8 give "4,10*8,3*". Zero and negative entries are left out and read back
            ' as zero.
            For i = 0 To Status_Count.GetUpperBound(0)
                If Not Status_Count(i) <= 0 Then
                    s1 &= i.ToString & "," & Status_Count(i) & "*"
                End If
            Next
            s &= s1 & key_mid


            s &= key_end

            Return s
        End Function


        ''' <summary>
        ''' Reads the sixteen blocks in the order Compile writes them. Adding or moving a block on
        ''' one side only puts every later block into the wrong row.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)

            Labor.DeCompile(Cut(s, key_mid))

            Parts.DeCompile(Cut(s, key_mid))
            Other.DeCompile(Cut(s, key_mid))
            Taxes.DeCompile(Cut(s, key_mid))

            Rev_Cash.DeCompile(Cut(s, key_mid))
            Rev_Check.DeCompile(Cut(s, key_mid))
            Rev_CreditCard.DeCompile(Cut(s, key_mid))
            Rev_Account.DeCompile(Cut(s, key_mid))


            Mileage.DeCompile(Cut(s, key_mid))
            Unknown.DeCompile(Cut(s, key_mid))
            Entries.DeCompile(Cut(s, key_mid))


            Percent_of_Calls.DeCompile(Cut(s, key_mid))
            Percent_of_Completes.DeCompile(Cut(s, key_mid))
            Percent_of_Sales.DeCompile(Cut(s, key_mid))

            Total.DeCompile(Cut(s, key_mid))
            Payroll.DeCompile(Cut(s, key_mid))


            Dim s1 As String = Cut(s, key_mid)
            Dim i As Integer
            ' ReDim clears the table and gives indices 0 to 40 before any pairs are read, so a
            ' status missing from the text reads as zero. A larger index grows the array with
            ' Preserve, keeping the counts already read; for example, "45,2*" raises the upper
            ' bound to 45.
            ReDim Status_Count(40)
            While Not s1 = ""
                i = sInt(Cut(s1, ","))
                If i > Status_Count.GetUpperBound(0) Then
                    ReDim Preserve Status_Count(i)
                End If
                Status_Count(i) = sInt(Cut(s1, "*"))
            End While

        End Sub

    End Class


    Private Structure strucPay
        Public Day1 As Double
        Public Day2 As Double
        Public Day3 As Double
        Public Day4 As Double
        Public Day5 As Double
        Public Day6 As Double
        Public Day7 As Double
        Public Dayi() As Double


        Public dStart_Time() As Date
        Public dEnd_Time() As Date


        Public Total_Milage As Long
        Public Total_Completed As Integer
        Public Total_Core As Integer
        Public Total_Calls As Integer
        Public sTech As String
        Public Hour_Adjustment As Double
        Public sSysID As String
        Public oTechPay As Double
        Public Completed_Percent As Single
        Public Worked_Percent As Single
        Public Core_Percent As Single
        Private _TotalHours As Double
        ''' <summary>
        ''' The getter returns stored hours plus Hour_Adjustment, floored at zero. For example, 3
        ''' stored with an adjustment of -5 reads 0, and with +2 it reads 5. The setter stores the
        ''' raw value, so "+=" reads the adjusted total and writes it back as raw.
        ''' </summary>
        Public Property TotalHours As Double
            Get

                If _TotalHours + Hour_Adjustment < 0 Then
                    Return 0
                Else
                    Return _TotalHours + Hour_Adjustment
                End If


            End Get
            Set(value As Double)
                _TotalHours = value
            End Set
        End Property

        Public Milage As Double
        Public Ignore As Boolean
        'extra
        Public lWorked As Long
        'extra
        Public Stored_OT As Single

        Public ReadOnly Property OT As Double
            Get
                If TotalHours > 40 Then
                    Return TotalHours - 40
                Else
                    Return 0
                End If
            End Get
        End Property


    End Structure


    ''' <summary>
    ''' Set to a fresh instance by the pull button before the worker starts, filled by
    ''' Run_Report__Page1 on the worker thread, and read by Refresh_Report only after the thread has
    ''' finished.
    ''' </summary>
    Private Report_Details As RDetails

    ''' <summary>
    ''' Element 0 totals all technicians; elements 1 and up each hold one technician, matched by
    ''' display text. Run_Report__E2E resets it at the start of each run.
    ''' </summary>
    Dim E2E_Detail() As strucPay = {New strucPay}

    ''' <summary>
    ''' Item 0 of the list is "*ALL*"; after it come only the locations whose index passes the
    ''' Reports_Marketing access check. Refresh_Historical runs before the dates are set, so the
    ''' picker limits already admit last month.
    ''' </summary>
    Private Sub frm_SFA_Analysis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.icon_report

        lvLocations.Items.Add("*ALL*")

        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_Marketing, i) Then
                lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next

        Refresh_Historical()

        ' The default is last month, but the ValueChanged handlers extend To to whole weeks from
        ' the 1st. A 31-day month ends on the 4th of the following month, which makes five weeks.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        Setup_GX()
    End Sub


    ''' <summary>
    ''' The column keys here must match the keys both Refresh_Report__Insert overloads write to;
    ''' Refresh_Report adds the rows.
    ''' </summary>
    Private Sub Setup_GX()
        gx.RootTable = New GridEXTable
        gx.BoundMode = BoundMode.Bound
        gx.AllowEdit = InheritableBoolean.True


        Dim col As GridEXColumn


        col = New GridEXColumn("Title") : col.Caption = "" : gx.RootTable.Columns.Add(col)

        col = New GridEXColumn("AT") : col.Caption = "Auto Total" : gx.RootTable.Columns.Add(col)
        col = New GridEXColumn("AR") : col.Caption = "Auto Revenue" : gx.RootTable.Columns.Add(col)

        col = New GridEXColumn("RT") : col.Caption = "Res Total" : gx.RootTable.Columns.Add(col)
        col = New GridEXColumn("RR") : col.Caption = "Res Revenue" : gx.RootTable.Columns.Add(col)

        col = New GridEXColumn("CT") : col.Caption = "Comm Total" : gx.RootTable.Columns.Add(col)
        col = New GridEXColumn("CR") : col.Caption = "Comm Revenue" : gx.RootTable.Columns.Add(col)

        col = New GridEXColumn("OT") : col.Caption = "Other Total" : gx.RootTable.Columns.Add(col)
        col = New GridEXColumn("OR") : col.Caption = "Other Revenue" : gx.RootTable.Columns.Add(col)


        col = New GridEXColumn("GT") : col.Caption = "Grand Total" : gx.RootTable.Columns.Add(col)
        col = New GridEXColumn("GR") : col.Caption = "Total Revenue" : gx.RootTable.Columns.Add(col)

    End Sub

#Region "PP from date changed"
    ''' <summary>
    ''' When no month name is found the For loop leaves M at 13, so the check below ignores the
    ''' text. MonthName gives names in the current culture and IndexOf is case-sensitive, so the
    ''' text must spell the month the same way.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If Not cmbPP.Text = "" Then
            'search out the month.
            Dim M As Byte
            For M = 1 To 12
                If cmbPP.Text.IndexOf(MonthName(M, False)) > -1 Then

                    Exit For
                End If
            Next
            If M <= 12 Then
                'we should have a normal month now

                'M holds the month value of the text selected, but we need to have a year.
                Dim d As Date = Now

                ' A month later than the current one is taken from last year. For example, picking
                ' a November entry while in March uses November of the previous year.
                If M > Now.Month Then
                    d = d.AddYears(-1)
                End If

                ' "1st" sets days 1 to 15, "2nd" sets 16 to the month's end, and anything else
                ' sets the whole month. The ValueChanged handlers then fit To to whole weeks.
                If cmbPP.Text.IndexOf("1st") > -1 Then
                    dtp_From.Value = New Date(d.Year, M, 1)
                    dtp_To.Value = New Date(d.Year, M, 15)

                ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                    dtp_From.Value = New Date(d.Year, M, 16)
                    dtp_To.Value = New Date(d.Year, M, Date.DaysInMonth(d.Year, M))

                Else
                    dtp_From.Value = New Date(d.Year, M, 1)
                    dtp_To.Value = New Date(d.Year, M, Date.DaysInMonth(d.Year, M))
                End If
            End If
        End If
    End Sub
#End Region
#Region "checkBox"
    ''' <summary>
    ''' Switches the pickers between two ranges. Historical runs from a fixed early lower limit to
    ''' 31 December three years before the current year; otherwise the range runs from 1 January two
    ''' years back with no practical upper limit. In each branch the bound the values move toward is
    ''' loosened first, then out-of-range values are shifted by whole years keeping month and day,
    ''' and the other bound is tightened last. For example, in year Y a From in Y becomes the same
    ''' day in Y-3 when Historical is checked.
    ''' </summary>
    Private Sub Refresh_Historical()

        If cbHistorical.Checked Then
            dtp_From.MinDate = "1/1/2000"
            dtp_To.MinDate = "1/1/2000"
            If dtp_From.Value > New Date(Now.AddYears(-3).Year, 12, 31) Then
                dtp_From.Value = dtp_From.Value.AddYears(Now.AddYears(-3).Year - dtp_From.Value.Year)
            End If
            If dtp_To.Value > New Date(Now.AddYears(-3).Year, 12, 31) Then
                dtp_To.Value = dtp_To.Value.AddYears(Now.AddYears(-3).Year - dtp_To.Value.Year)
            End If
            dtp_To.MaxDate = New Date(Now.AddYears(-3).Year, 12, 31)
            dtp_From.MaxDate = New Date(Now.AddYears(-3).Year, 12, 31)

        Else
            dtp_From.MaxDate = "1/1/9998"
            dtp_To.MaxDate = "1/1/9998"
            If dtp_From.Value < CDate("1/1/" & Now.AddYears(-2).Year) Then
                dtp_From.Value = dtp_From.Value.AddYears(Now.Year - dtp_From.Value.Year)
            End If
            If dtp_To.Value < CDate("1/1/" & Now.AddYears(-2).Year) Then
                dtp_To.Value = dtp_To.Value.AddYears(Now.Year - dtp_To.Value.Year)
            End If

            dtp_From.MinDate = CDate("1/1/" & Now.AddYears(-2).Year)
            dtp_To.MinDate = CDate("1/1/" & Now.AddYears(-2).Year)
        End If


    End Sub

    Private Sub cbHistorical_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbHistorical.CheckedChanged
        Refresh_Historical()

    End Sub
#End Region

#Region "button"

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        'PULL REPORT
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."


        Dim o As New IDSS.Report_Settings

        ' The dates are sent as text with explicit start-of-day and end-of-day times, so whole
        ' days are covered whatever time the pickers hold.
        o.Start_Date = dtp_From.Value.Date & " 00:00:00"
        o.End_Date = dtp_To.Value.Date & " 11:59:59 PM"
        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            buttPullReport.Enabled = True
            buttPullReport.Text = "Pull Report"
            Exit Sub
        End If

        o.Locations = ""
        buttPullReport.Refresh()
        DoEvents()

        Dim i As Integer
        Dim count As Byte
        Dim sLoc As String
        Dim j As Integer

        ' If "*ALL*" (item 0) is checked, every listed location is used whatever else is checked;
        ' otherwise only the checked ones are used. Each name is followed by "<", and its ID comes
        ' from the first location with the same name. The count is prefixed afterwards, so A and B
        ' give "2<A<B<".
        If Not lvLocations.Items(0).Checked Then
            For i = 0 To lvLocations.CheckedItems.Count - 1
                count += 1
                sLoc = lvLocations.CheckedItems(i).Text
                o.Locations &= sLoc & "<"
                For j = 1 To Locs.Location.GetUpperBound(0)
                    If Locs.Location(j).Loc_Name = sLoc Then
                        o.Loc_IDs.Add(Locs.Location(j).ID_Num)
                        Exit For
                    End If
                Next
            Next
        Else
            For i = 1 To lvLocations.Items.Count - 1
                count += 1
                sLoc = lvLocations.Items(i).Text
                o.Locations &= sLoc & "<"
                For j = 1 To Locs.Location.GetUpperBound(0)
                    If Locs.Location(j).Loc_Name = sLoc Then
                        o.Loc_IDs.Add(Locs.Location(j).ID_Num)
                        Exit For
                    End If
                Next
            Next
        End If
        o.Locations = count & "<" & o.Locations

        ' Per_Filter 1 makes Run_Report__E2E consider only personnel whose job title is Locksmith.
        o.Per_Filter = 1
        ' Gap_Mod comes from txtMod (fed by the scroll bar) with RadioButton1, is 300 with
        ' RadioButton2, and is 0 otherwise. It goes unchanged to the E2E service call.
        If RadioButton1.Checked Then
            o.Gap_Mod = sInt(txtMod.Text)
        ElseIf RadioButton2.Checked Then
            o.Gap_Mod = 300
        Else
            o.Gap_Mod = 0
        End If
        o.Ignore_Voids = cbIgnoreVoids.Checked
        o.Gap_Mode__Include_Quotes = cbIncludeQuotes.Checked

        ' The top bar has two steps, page 1 and the per-technician pass. The bottom bar's maximum
        ' is set later through Run_Report__Set, once the number of technicians is known.
        Report_Details = New RDetails
        pbTop.Value = 0
        pbTop.Maximum = 2
        pbBottom.Value = 0
        ' The worker gets o as its start argument, and every control update after this point goes
        ' through Invoke.
        Dim t As New Threading.Thread(AddressOf Run_Report)
        t.Start(o)

    End Sub
    ''' <summary>
    ''' Control.Invoke blocks the worker until the UI thread has run the call, so the bars move in
    ''' step. Page 1 sets the top bar to 1, and the final update with 2 and -1 fills both bars
    ''' before Finished builds the grid.
    ''' </summary>
    Private Sub Run_Report(ByVal o As IDSS.Report_Settings)
        ' A failed service call, on page 1 or in the per-tech pass, ends the run in
        ' Run_Report__Failed: no report is shown and the button is given back.
        Try
            Run_Report__Page1(o)
            Invoke(New Run_Report__Update_Delegate(AddressOf Run_Report__Update), 1, 0)
            Run_Report__E2E(o)
        Catch ex As Exception
            Invoke(New MethodInvoker(AddressOf Run_Report__Failed))
            Exit Sub
        End Try
        Invoke(New Run_Report__Update_Delegate(AddressOf Run_Report__Update), 2, -1)
        Invoke(New MethodInvoker(AddressOf Run_Report__Finished))
    End Sub
    ''' <summary>
    ''' Shared signature for Run_Report__Update and Run_Report__Set.
    ''' </summary>
    Private Delegate Sub Run_Report__Update_Delegate(iTop As Integer, iBot As Integer)
    Private Sub Run_Report__E2E(ByRef o As IDSS.Report_Settings)
        'PULL REPORT

        Dim Pers As New Collections.Generic.List(Of Integer)
        Dim i As Integer
        Dim data() As Byte
        Dim data_2() As Byte


        ' Resets to a single zeroed totals element, so a second run does not add to the figures of
        ' the first.
        ReDim E2E_Detail(0)
        E2E_Detail(0) = Nothing
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            With Personnel_OLD_LIST(i)
                ' The empty Then branch skips people. With Per_Filter 1, anyone not titled
                ' Locksmith is skipped; with 2, locksmiths are skipped; any other value lets
                ' everyone reach the location check.
                If (o.Per_Filter = 1 AndAlso Not .JobTitle = Per.mod_Per.Job_Titles.Locksmith) OrElse
                        (o.Per_Filter = 2 AndAlso .JobTitle = Per.mod_Per.Job_Titles.Locksmith) Then
                Else
                    Dim dub As Single

                    ' A person matches when their Location text contains a selected ID formatted
                    ' "000.0" followed by "*"; for example, ID 7 is searched as "007.0*". IDs of 0
                    ' are skipped, and one match is enough.
                    For Each dub In o.Loc_IDs
                        If Not dub = 0 AndAlso .Location.Contains(dub.ToString("000.0") & "*") Then
                            Pers.Add(i)
                            Exit For
                        End If
                    Next
                End If
            End With

        Next

        'at this moment we have a filtered list of techs based on location.
        'we can use their ID now to start looking for E2E

        Invoke(New Run_Report__Update_Delegate(AddressOf Run_Report__Set), 0, Pers.Count)
        ' The bottom bar's maximum was just set to the number of technicians; count moves it one
        ' step per technician.
        Dim count As Integer = 0
        'for each pers. change the date to be each sunday until today
        For Each i In Pers
            ' Windows run seven days at a time: d1 starts at Start_Date and d2 is six days later
            ' at 23:59:59, repeating while d1 is not past End_Date. A five-week range therefore
            ' gives five windows per technician, each with one Tech_Data call in local time and
            ' one E2E call in UTC.
            Dim d1, d2 As Date
            d1 = o.Start_Date
            d2 = CDate(d1.AddDays(6).ToShortDateString & " 23:59:59")
            Do Until d1 > o.End_Date

                data_2 = My.WebServices.WelroTra_Reports_p_reports.Event_Log__Tech_Data("YOUR_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d1, d2, o.Ignore_Voids)
                data = My.WebServices.WelroTra_Reports_p_reports.Event_Log__By_Tech_ID__E2E("YOUR_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d1.ToUniversalTime, d2.ToUniversalTime, o.Gap_Mod, o.Gap_Mode__Include_Quotes)

                ' A window with no E2E reply adds nothing; both branches advance the window by
                ' seven days.
                If data Is Nothing Then
                    d1 = d1.AddDays(7)
                    d2 = CDate(d1.AddDays(6).ToShortDateString & " 23:59:59")
                Else

                    E2E__Decompile(System.Text.Encoding.UTF8.GetString(data), Personnel_OLD_LIST(i).Per_Name & " (" & Personnel_OLD_LIST(i).Displayed_ID & ")", System.Text.Encoding.UTF8.GetString(data_2), Personnel_OLD_LIST(i).Payroll.Taxable_Income, d1, d2)
                    d1 = d1.AddDays(7)
                    d2 = CDate(d1.AddDays(6).ToShortDateString & " 23:59:59")
                End If
            Loop
            count += 1
            Invoke(New Run_Report__Update_Delegate(AddressOf Run_Report__Update), -2, count)
        Next


    End Sub
    ''' <summary>
    ''' -1 fills a bar, -2 leaves it as it is, and any other value is set directly. Only the bottom
    ''' bar is capped at its maximum; for example, 12 with a maximum of 10 shows 10.
    ''' </summary>
    Private Sub Run_Report__Update(iTop As Integer, iBot As Integer)
        If iTop = -1 Then
            pbTop.Value = pbTop.Maximum
        ElseIf iTop = -2 Then


        Else
            pbTop.Value = iTop

        End If
        If iBot = -1 Then
            pbBottom.Value = pbBottom.Maximum
        ElseIf iBot = -2 Then

        Else
            If iBot > pbBottom.Maximum Then
                pbBottom.Value = pbBottom.Maximum
            Else
                pbBottom.Value = iBot
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only iBot is used; it becomes the bottom bar's maximum.
    ''' </summary>
    Private Sub Run_Report__Set(iTop As Integer, iBot As Integer)
        pbBottom.Maximum = iBot
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after both passes: it fills the grid, shows the tab at index 1 and
    ''' gives the button back.
    ''' </summary>
    Private Sub Run_Report__Finished()
        Refresh_Report()
        tc.SelectTab(1)
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        Play_Sound(1)


    End Sub
    Private Sub Run_Report__Failed()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Fills the grid in blocks: revenue, payment types, averages, payroll, call shares, wages,
    ''' per-technician rows, then status counts. Bare AddItem calls add blank spacer rows.
    ''' </summary>
    Private Sub Refresh_Report()
        gx.ClearItems()
        Dim Row As GridEXRow


        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Revenue - Labor", Report_Details.Labor)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Revenue - Parts", Report_Details.Parts)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Revenue - Other", Report_Details.Other)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Taxes Collected", Report_Details.Taxes)


        gx.AddItem()


        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Cash", Report_Details.Rev_Cash)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Credit Card", Report_Details.Rev_CreditCard)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Check", Report_Details.Rev_Check)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Account", Report_Details.Rev_Account)

        gx.AddItem()


        ' Avg Labor shows, per category, revenue divided by count as currency, and the count as a
        ' share of Total_Grand. For example, Auto_Rev 1500 over Auto_Total 10 gives 150, and 10 of
        ' a Total_Grand of 40 gives "25.0%". Total_Rev over Total_Grand fills the revenue column
        ' of the grand pair, while its count column stays empty.
        Dim dDivis As Double
        Dim SDIvis As New SDetails
        With Report_Details.Labor
            If .Auto_Rev > 0 Then
                dDivis = .Auto_Rev / .Auto_Total
                SDIvis.Auto_Rev = (dDivis).ToString("c")
            End If
            If .Com_Rev > 0 Then
                dDivis = .Com_Rev / .Com_Total
                SDIvis.Com_Rev = (dDivis).ToString("c")
            End If
            If .Res_Rev > 0 Then
                dDivis = .Res_Rev / .Res_Total
                SDIvis.Res_Rev = (dDivis).ToString("c")
            End If
            If .Other_Rev > 0 Then
                dDivis = .Other_Rev / .Other_Total
                SDIvis.Other_Rev = (dDivis).ToString("c")
            End If

            If .Total_Rev > 0 Then
                dDivis = .Total_Rev / .Total_Grand
                SDIvis.Total_Rev = (dDivis).ToString("c")
            End If

            If .Auto_Total > 0 Then
                dDivis = CDbl(.Auto_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Auto_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Com_Total > 0 Then
                dDivis = CDbl(.Com_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Com_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Res_Total > 0 Then
                dDivis = CDbl(.Res_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Res_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Other_Total > 0 Then
                dDivis = CDbl(.Other_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Other_Total = (dDivis).ToString("###0.0") & "%"
            End If
        End With
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Avg Labor", SDIvis)




        ' Same layout as Avg Labor, taken from the Parts row.
        SDIvis = New SDetails
        With Report_Details.Parts

            If .Auto_Rev > 0 Then
                dDivis = .Auto_Rev / .Auto_Total
                SDIvis.Auto_Rev = (dDivis).ToString("c")
            End If
            If .Com_Rev > 0 Then
                dDivis = .Com_Rev / .Com_Total
                SDIvis.Com_Rev = (dDivis).ToString("c")
            End If
            If .Res_Rev > 0 Then
                dDivis = .Res_Rev / .Res_Total
                SDIvis.Res_Rev = (dDivis).ToString("c")
            End If
            If .Other_Rev > 0 Then
                dDivis = .Other_Rev / .Other_Total
                SDIvis.Other_Rev = (dDivis).ToString("c")
            End If
            If .Total_Rev > 0 Then
                dDivis = .Total_Rev / .Total_Grand
                SDIvis.Total_Rev = (dDivis).ToString("c")
            End If

            If .Auto_Total > 0 Then
                dDivis = CDbl(.Auto_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Auto_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Com_Total > 0 Then
                dDivis = CDbl(.Com_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Com_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Res_Total > 0 Then
                dDivis = CDbl(.Res_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Res_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Other_Total > 0 Then
                dDivis = CDbl(.Other_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Other_Total = (dDivis).ToString("###0.0") & "%"
            End If
        End With
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Avg Parts", SDIvis)
        gx.AddItem()



        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Payroll", Report_Details.Payroll)
        gx.AddItem()


        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Pulsar Calls", Report_Details.Total)
        SDIvis = New SDetails
        With Report_Details.Total
            If .Auto_Total > 0 Then
                dDivis = CDbl(.Auto_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Auto_Total = (dDivis).ToString("###0.0") & "%"
            End If


            If .Com_Total > 0 Then
                dDivis = CDbl(.Com_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Com_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Res_Total > 0 Then
                dDivis = CDbl(.Res_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Res_Total = (dDivis).ToString("###0.0") & "%"
            End If


            If .Other_Total > 0 Then
                dDivis = CDbl(.Other_Total) / CDbl(.Total_Grand) * 100
                SDIvis.Other_Total = (dDivis).ToString("###0.0") & "%"
            End If
        End With
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "% of Calls", SDIvis)

        ' Each category count in Percent_of_Completes is divided by the same category of the Total
        ' row; for example, 30 of 120 gives "25.0%".
        SDIvis = New SDetails
        With Report_Details.Percent_of_Completes
            If .Auto_Total > 0 Then
                dDivis = CDbl(.Auto_Total) / CDbl(Report_Details.Total.Auto_Total) * 100
                SDIvis.Auto_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Com_Total > 0 Then
                dDivis = CDbl(.Com_Total) / CDbl(Report_Details.Total.Com_Total) * 100
                SDIvis.Com_Total = (dDivis).ToString("###0.0") & "%"
            End If

            If .Res_Total > 0 Then
                dDivis = CDbl(.Res_Total) / CDbl(Report_Details.Total.Res_Total) * 100
                SDIvis.Res_Total = (dDivis).ToString("###0.0") & "%"
            End If


            If .Other_Total > 0 Then
                dDivis = CDbl(.Other_Total) / CDbl(Report_Details.Total.Other_Total) * 100
                SDIvis.Other_Total = (dDivis).ToString("###0.0") & "%"
            End If
        End With

        Row = gx.AddItem
        Refresh_Report__Insert(Row, "% Completes", SDIvis)
        gx.AddItem()



        'E2E next
        SDIvis = New SDetails
        ' Pay summed over all technicians and weeks, taken from the totals element and shown in
        ' the Auto Total column.
        With E2E_Detail(0)


            If .oTechPay > 0 Then
                SDIvis.Auto_Total = (.oTechPay).ToString("c")
            End If
        End With


        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Total Pulsar Wages", SDIvis)

        gx.AddItem()

        ' Labels in the first three data columns, so the per-technician rows below read as Pay,
        ' Hours and OT.
        SDIvis = New SDetails
        SDIvis.Auto_Total = "Pay" : SDIvis.Auto_Rev = "Hours" : SDIvis.Res_Total = "OT"
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "", SDIvis)

        ' Technicians with zero pay are left out. The Hours column shows lWorked, and the OT
        ' column shows Stored_OT, the sum of each week's overtime.
        For i As Integer = 1 To E2E_Detail.GetUpperBound(0)
            If Not E2E_Detail(i).oTechPay = 0 Then
                SDIvis = New SDetails


                With E2E_Detail(i)


                    If .oTechPay > 0 Then
                        SDIvis.Auto_Total = (.oTechPay).ToString("c")
                    End If


                    If .lWorked > 0 Then
                        SDIvis.Auto_Rev = .lWorked
                    End If


                    If .Stored_OT > 0 Then
                        SDIvis.Res_Total = .Stored_OT
                    End If


                End With
                Row = gx.AddItem
                Refresh_Report__Insert(Row, E2E_Detail(i).sTech, SDIvis)
            End If

        Next


        gx.AddItem()


        SDIvis = New SDetails
        SDIvis.Auto_Total = Report_Details.Status_Count(4)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Completed", SDIvis)
        SDIvis = New SDetails
        SDIvis.Auto_Total = Report_Details.Status_Count(5) + Report_Details.Status_Count(6)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Cancel/GOA", SDIvis)
        SDIvis = New SDetails
        SDIvis.Auto_Total = Report_Details.Status_Count(8)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Quotes", SDIvis)
        SDIvis = New SDetails
        SDIvis.Auto_Total = Report_Details.Status_Count(12)
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Messages", SDIvis)
        SDIvis = New SDetails
        SDIvis.Auto_Total = Report_Details.Collect_Status_sp
        Row = gx.AddItem
        Refresh_Report__Insert(Row, "Other", SDIvis)



        gx.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Zero values show as blank cells; counts are shown as numbers and revenues as currency.
    ''' </summary>
    Private Sub Refresh_Report__Insert(ByRef oRow As GridEXRow, Title As String, ByRef o As CDetails)
        oRow.BeginEdit()
        oRow.Cells("Title").Value = Title
        With o
            oRow.Cells("AT").Value = IIf(.Auto_Total = 0, "", (.Auto_Total))
            oRow.Cells("AR").Value = IIf(.Auto_Rev = 0, "", .Auto_Rev.ToString("c"))

            oRow.Cells("RT").Value = IIf(.Res_Total = 0, "", (.Res_Total))
            oRow.Cells("RR").Value = IIf(.Res_Rev = 0, "", .Res_Rev.ToString("c"))

            oRow.Cells("CT").Value = IIf(.Com_Total = 0, "", (.Com_Total))
            oRow.Cells("CR").Value = IIf(.Com_Rev = 0, "", .Com_Rev.ToString("c"))

            oRow.Cells("OT").Value = IIf(.Other_Total = 0, "", (.Other_Total))
            oRow.Cells("OR").Value = IIf(.Other_Rev = 0, "", .Other_Rev.ToString("c"))

            oRow.Cells("GT").Value = IIf(.Total_Grand = 0, "", (.Total_Grand))
            oRow.Cells("GR").Value = IIf(.Total_Rev = 0, "", .Total_Rev.ToString("c"))
        End With
        oRow.EndEdit()
    End Sub

    ''' <summary>
    ''' Copies the prepared text as it is, and a Nothing field gives an empty cell. The overload is
    ''' chosen by the type of the third argument.
    ''' </summary>
    Private Sub Refresh_Report__Insert(ByRef oRow As GridEXRow, Title As String, ByRef o As SDetails)
        oRow.BeginEdit()
        oRow.Cells("Title").Value = Title
        With o
            oRow.Cells("AT").Value = (.Auto_Total)
            oRow.Cells("AR").Value = (.Auto_Rev)

            oRow.Cells("RT").Value = (.Res_Total)
            oRow.Cells("RR").Value = (.Res_Rev)

            oRow.Cells("CT").Value = (.Com_Total)
            oRow.Cells("CR").Value = (.Com_Rev)

            oRow.Cells("OT").Value = (.Other_Total)
            oRow.Cells("OR").Value = (.Other_Rev)
            oRow.Cells("GT").Value = (.Total_Grand)
            oRow.Cells("GR").Value = (.Total_Rev)
        End With
        oRow.EndEdit()
    End Sub

    Private Sub Run_Report__Page1(ByRef o As IDSS.Report_Settings)
        ' The request is "2<" followed by the location count and names, then start and end,
        ' each ended by "<". For example, two locations give "2<2<A<B<start<end<". A failed call
        ' goes to Run_Report, which ends the run and shows the message.
        Dim s2 As String = System.Text.Encoding.UTF8.GetString(ws_pReports.SFA_Analysis__Page1("YOUR_SERVICE_KEY", "2<" & o.Locations & o.Start_Date & "<" & o.End_Date & "<"))
        ' The reply is read as UTF-8 and fills the existing Report_Details in place, so the click
        ' handler must have created it first.
        Report_Details.DeCompile(s2)
    End Sub

#End Region

    ''' <summary>
    ''' Folds one technician-week into E2E_Detail. alsavan holds the week's totals, and sData holds
    ''' records of a date and a number of seconds. The week is built in tempR first, then added both
    ''' to the technician's own row and to the totals row 0.
    ''' </summary>
    Private Sub E2E__Decompile(ByVal sData As String, ByVal Per_Name As String, ByVal alsavan As String, ByVal Payroll_Milage As Byte, ByVal dStart As Date, ByVal dEnd As Date)


        Dim p As Integer
        Dim t As ArrayList
        t = New ArrayList
        Dim i1 As Integer, tempS As String, tempDate1 As Date

        Dim sub_Day As Integer

        Dim tempR As strucPay = New strucPay
        ReDim tempR.dStart_Time(7)
        ReDim tempR.dEnd_Time(7)

        tempR.sTech = Per_Name

        ' Each pass assigns rather than adds, so if alsavan holds several groups of six fields, only
        ' the last group's values remain.
        While Not alsavan = ""
            tempR.oTechPay = Val(Cut(alsavan, "*"))
            tempR.Total_Milage = sLong(Cut(alsavan, "*"))
            tempR.lWorked = sLong(Cut(alsavan, "*"))

            tempR.Total_Completed = sInt(Cut(alsavan, "*"))
            tempR.Total_Calls = sInt(Cut(alsavan, "*"))

            tempR.Total_Core = sInt(Cut(alsavan, "*"))

        End While
        'ONLY For first Object then i'll be able to multiply this number to the other card using total milage for that tech.
        tempR.Milage = Payroll_Milage

        ' Records are separated by "JRqS". The first two "*"-separated fields of each record are a
        ' date and a number of seconds; anything after them is ignored.
        While Not sData = ""
            'tempS has the first entry of data
            tempS = Cut(sData, "JRqS")
            tempDate1 = fDate(Cut(tempS, "*"))
            i1 = sInt(Cut(tempS, "*"))

            sub_Day += 1

            ' The slot is the day offset from dStart plus one: a record on dStart gives 1 and one
            ' six days later gives 7. Records outside that span, or with no positive seconds, are
            ' ignored.
            sub_Day = (DateDiff(DateInterval.Day, dStart.Date, tempDate1) + 1)

            'get the sub day from how far in the future the day is.

            If sub_Day < 8 And i1 > 0 Then


                ' Seconds become hours rounded to one decimal by the format; for example, 9000
                ' gives 2.5 and 5000 gives 1.4. A second record for the same day replaces the
                ' first.
                Select Case sub_Day
                    Case 1 : tempR.Day1 = (i1 / 60 / 60).ToString("###0.#")
                    Case 2 : tempR.Day2 = (i1 / 60 / 60).ToString("###0.#")
                    Case 3 : tempR.Day3 = (i1 / 60 / 60).ToString("###0.#")
                    Case 4 : tempR.Day4 = (i1 / 60 / 60).ToString("###0.#")
                    Case 5 : tempR.Day5 = (i1 / 60 / 60).ToString("###0.#")
                    Case 6 : tempR.Day6 = (i1 / 60 / 60).ToString("###0.#")
                    Case 7 : tempR.Day7 = (i1 / 60 / 60).ToString("###0.#")

                End Select

            End If
        End While
        ' tempR's Hour_Adjustment is zero, so reading TotalHours returns exactly this seven-day
        ' sum.
        tempR.TotalHours = tempR.Day1 + tempR.Day2 + tempR.Day3 + tempR.Day4 + tempR.Day5 + tempR.Day6 + tempR.Day7


        ' Finds the technician's row by display text. When none matches, the For loop leaves p one
        ' past the upper bound, so ReDim Preserve appends exactly one element; on the first
        ' technician the loop does not run and p is 1.
        For p = 1 To E2E_Detail.GetUpperBound(0)
            If E2E_Detail(p).sTech = tempR.sTech Then

                GoTo skip_ReDim
            End If
        Next
        ReDim Preserve E2E_Detail(p)
        E2E_Detail(p).sTech = tempR.sTech
skip_ReDim:


        'ok against the person.
        With E2E_Detail(p)
            ' Overtime is added one week at a time, so weeks of 30 and 50 hours give a Stored_OT
            ' of 10 even though their sum of 80 is over 40 by 40.
            .Day1 += tempR.Day1
            .Day2 += tempR.Day2
            .Day3 += tempR.Day3
            .Day4 += tempR.Day4
            .Day5 += tempR.Day5
            .Day6 += tempR.Day6
            .Day7 += tempR.Day7
            .oTechPay += tempR.oTechPay
            .Total_Milage += tempR.Total_Milage
            .lWorked += tempR.lWorked
            .Total_Completed += tempR.Total_Completed
            .Total_Calls += tempR.Total_Calls
            .Total_Core += tempR.Total_Core
            .TotalHours += tempR.TotalHours
            .Milage += tempR.Milage
            .Stored_OT += tempR.OT

        End With


        ' The same week is added into the totals row that Refresh_Report shows as "Total Pulsar
        ' Wages".
        With E2E_Detail(0)
            .Day1 += tempR.Day1
            .Day2 += tempR.Day2
            .Day3 += tempR.Day3
            .Day4 += tempR.Day4
            .Day5 += tempR.Day5
            .Day6 += tempR.Day6
            .Day7 += tempR.Day7
            .oTechPay += tempR.oTechPay
            .Total_Milage += tempR.Total_Milage
            .lWorked += tempR.lWorked
            .Total_Completed += tempR.Total_Completed
            .Total_Calls += tempR.Total_Calls
            .Total_Core += tempR.Total_Core
            .TotalHours += tempR.TotalHours
            .Milage += tempR.Milage
            .Stored_OT += tempR.OT

        End With

    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refresh_Historical is called directly because CheckedChanged fires only when the box
    ''' actually changes. After the ValueChanged handlers run, this range starts today and ends six
    ''' days later.
    ''' </summary>
    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked

        cbHistorical.Checked = False
        Refresh_Historical()
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    ''' <summary>
    ''' From is six days ago; the handlers keep To on today, since stepping reaches tomorrow and
    ''' then steps back one day.
    ''' </summary>
    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        cbHistorical.Checked = False
        Refresh_Historical()
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    ''' <summary>
    ''' Runs from the 1st to today, extended to the end of the week counted from the 1st; on the
    ''' 10th, To becomes the 14th.
    ''' </summary>
    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        cbHistorical.Checked = False
        Refresh_Historical()
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    ''' <summary>
    ''' Same range as the form's default: last month, extended to whole weeks.
    ''' </summary>
    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked

        cbHistorical.Checked = False
        Refresh_Historical()
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub

    ''' <summary>
    ''' If From is after To, To becomes From plus six days. To is then moved to the last day of the
    ''' week, counted from From, that contains it: for example, From on the 1st and To on the 10th
    ''' give the 14th. Setting Value raises the To handler again, which leaves a fitted value
    ''' unchanged. A To equal to From first becomes From minus one day and then ends at From plus
    ''' six.
    ''' </summary>
    Private Sub dtp_From_ValueChanged(sender As Object, e As EventArgs) Handles dtp_From.ValueChanged
        If dtp_From.Value > dtp_To.Value Then
            dtp_To.Value = dtp_From.Value.AddDays(6)
        End If
        Dim dNew As Date = dtp_From.Value
        Do Until dNew >= dtp_To.Value
            dNew = dNew.AddDays(7)
        Loop
        dNew = dNew.AddDays(-1)
        dtp_To.Value = dNew

    End Sub

    ''' <summary>
    ''' Applies the same week fitting as the From handler, so the range keeps whole weeks whichever
    ''' picker the user changes.
    ''' </summary>
    Private Sub dtp_To_ValueChanged(sender As Object, e As EventArgs) Handles dtp_To.ValueChanged

        If dtp_From.Value > dtp_To.Value Then
            dtp_To.Value = dtp_From.Value.AddDays(6)
        End If
        Dim dNew As Date = dtp_From.Value
        Do Until dNew >= dtp_To.Value
            dNew = dNew.AddDays(7)
        Loop
        dNew = dNew.AddDays(-1)
        dtp_To.Value = dNew
    End Sub

    ''' <summary>
    ''' The scroll value becomes the txtMod text, which is sent as Gap_Mod when RadioButton1 is
    ''' chosen.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        txtMod.Text = HScrollBar1.Value
    End Sub
End Class
