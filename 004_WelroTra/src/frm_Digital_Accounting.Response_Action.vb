' Routes each server response for the digital accounting form by its header code, and for some
' codes also by its section. Each branch decodes the returned strings into call, account,
' adjustment or deposit detail objects, updates the form's in-memory lists, and then refreshes the
' grids and totals. The first Select runs whatever the section is. The later Selects handle only
' RServer, Accounting or Reporting responses, so header 7000 means a different thing in each
' section. The batch edits under 5106 and 5110 chain themselves: each reply sends the request for
' the next selected job until the selection is empty.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports LiveCharts
Imports Microsoft.VisualBasic.Devices
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Accountsx

Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form


#Region "Commands"

    ''' <summary>
    ''' Async only so it can await Verify.Call_Moved. An Exit Function inside a deposit branch ends
    ''' the whole handler, including the section blocks below it.
    ''' </summary>
    Private Async Function Connection_Response__Action(r As WCF_Engine.Request_Details) As Task


        ' Keyed on header alone, so these codes are handled no matter which section sent the
        ' response.
        Select Case r.header
            Case 101
                Pull_digital_Invoices__Step(r)
            Case 110
                ' Runs the same step as 101, but with the optional second argument set to False.
                Pull_digital_Invoices__Step(r, False)
            Case 150, 155
                Dim call_Detail As New Calls.Call__Detail
                ' The whole result string is decoded into one call, which is then opened in a call
                ' screen in accounting mode.
                call_Detail.DeCompile__Full(r.Results.ToString)

                Dim t As New frm_CallScreen_New(call_Detail, frm_CallScreen_New.CallTypes.Accounting)
                t.Visible = True
                t.fromAccounting = True


            Case 2010
                Refresh_All__Techs__Decompile(r.Results)

            Case 2012
                Refresh_All__Techs__Decompile(r.Results)
                ' Unlike 2010, this code also advances a pending job display when that sequence is
                ' waiting at step 1.
                If Show_Job__Step = 1 Then
                    Show_Job__Next()
                End If

            Case 2020, 2022
                Refresh_All__Locs__Decompile(r.Results)

            Case 3000

                ' An empty result is how the server reports that no invoice matched.
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("No Digital Invoice Found")
                Else
                    Dim t As New frm_Invoice_Single_v2(r.Results)
                    t.Visible = True
                End If

            Case 5001
                Pull_Calls__Decompile(r, False)
            Case 5010
                Pull_Calls__Decompile__Cloud(r)
            Case 5021, 5024
                Pull_Calls__Decompile__Cloud(r, False)

                'Add New MA/County
            Case 5050
                ' On success, s(0) holds the new account. It is stored through Accounts.Add_Update
                ' and its decoded object joins the current selection.
                If r.Result_to_Boolean Then
                    Dim n As New Accountsx.Account__Detail
                    n.DeCompile_v5(r.s(0).ToString)
                    Accounts.Add_Update(r.s(0), False)
                    Me.Selected_Accounts.Add(n)
                End If
            Case WCF_Msg_Types.Accounting__Save_Call, 5104 'Update Call Info
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to Update Call")
                Else
                    ' For code 17 the reply carries the new call in s(0) and the prior version in
                    ' s(1). The location/tech total is shifted from the old process flag to the
                    ' new one.
                    If r.l(0) = 17 Then
                        Dim o As New Accounting.ACall__Detail
                        o.DeCompile_v2(r.s(1).ToString, True)
                        Dim n As New Accounting.ACall__Detail
                        n.DeCompile_v2(r.s(0).ToString, True)
                        Location_Tech_Totals__Update(n.Loc_ID, o.Process_Flag, n.Process_Flag, n.TechID)
                    End If

                    ' Runs for every successful save, whatever the code in l(0).
                    Change_This_Call__Update(r.s(0), r.l(0))
                    ' Verify is awaited only when it is set.
                    If Not IsNothing(Verify) Then
                        Await Verify.Call_Moved
                    End If

                End If
            Case 5103, 5105
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to Update Call")
                Else
                    Dim a As Accounting.ACall__Detail = get_Call(r.g(0))
                    Dim old__tech_id As String = a.TechID
                    Dim old__pf As Integer = a.Process_Flag

                    a.Source = r.s(0)
                    a.DeCompile_v2(a.Source.ToString, True)
                    Dim new__pf As Integer = a.Process_Flag
                    Dim new__tech_id As String = a.TechID

                    Change_Call__Update_Screen(a)
                    Refresh_Detail_List()
                    ' Three totals cases. Tech newly assigned: add only, with -1 passed for the
                    ' old side. Tech changed: remove under the old tech and old flag, then add
                    ' under the new ones. Same tech: move between flags. Example: old tech "" and
                    ' new "T1" with flag 2 gives Update(loc, -1, 2, "T1").
                    If String.IsNullOrEmpty(old__tech_id) AndAlso Not String.IsNullOrEmpty(new__tech_id) Then
                        Location_Tech_Totals__Update(a.Loc_ID, -1, new__pf, a.TechID)
                    ElseIf old__tech_id <> new__tech_id Then
                        Location_Tech_Totals__Update(a.Loc_ID, old__pf, -1, old__tech_id)
                        Location_Tech_Totals__Update(a.Loc_ID, -1, new__pf, new__tech_id)
                    Else
                        Location_Tech_Totals__Update(a.Loc_ID, old__pf, new__pf, a.TechID)
                    End If


                    ' Totals are redrawn only after every Location_Tech_Totals__Update above has
                    ' run.
                    Refresh_Detail_Totals()


                    ' The animation is chosen by the call's new process flag.
                    Start_Ani(a.Process_Flag)
                    If Not IsNothing(Verify) Then
                        Await Verify.Call_Moved
                    End If
                End If
            Case 5106
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to Update Tech ID")
                    ' The grid stays disabled while a batch is running, so a failure must turn it
                    ' back on.
                    Me.gxDetails.Enabled = True
                Else
                    Dim n As New Accounting.ACall__Detail
                    n.DeCompile_v2(r.s(0), True)
                    ' The batch moves one job per round trip. The confirmed call is found in
                    ' menu__Selected_Jobs and removed. If jobs remain, the next one gets the new
                    ' tech and is sent as another 5106, whose reply returns here.
                    For Each call_Detail As Accounting.ACall__Detail In Me.menu__Selected_Jobs
                        If call_Detail.Call_UID = n.Call_UID Then
                            Me.menu__Selected_Jobs.Remove(call_Detail)

                            ' The last reply of the batch ends it: the grid comes back and the
                            ' location list and totals are rebuilt once.
                            If Me.menu__Selected_Jobs.Count = 0 Then
                                remove_Call(n.Call_UID)
                                Me.gxDetails.Enabled = True
                                Refresh_Locations()
                                Refresh_Detail_Totals()
                            Else
                                Dim a As Accounting.ACall__Detail = Me.menu__Selected_Jobs.Item(0)
                                a.TechID = n.TechID

                                ' Mode 3 also carries the master account and location over to the
                                ' next job.
                                If r.l(0) = 3 Then
                                    a.MA_ID = n.MA_ID
                                    a.Loc_ID = n.Loc_ID
                                End If

                                ' Sends both the recompiled call and its original source. r.l(0)
                                ' is passed on so every job in the batch uses the same mode.
                                WCF_Engine.SendData(5106, WCF_Engine.Sections.Accounting, a.Loc_ID, Me.My_Page_ID, {a.Compile_v2, a.Source}, {r.l(0)}, {a.Call_UID})

                                remove_Call(n.Call_UID)
                            End If

                            ' Leaving right after Remove keeps the loop from going on over a
                            ' changed collection.
                            Exit For
                        End If
                    Next
                End If
            Case 5110
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to Update Master Account")
                    Me.gxDetails.Enabled = True
                Else
                    Dim n As New Accounting.ACall__Detail
                    n.DeCompile_v2(r.s(0), True)
                    ' Same one-job-per-reply chain as 5106. Here the next job always takes the
                    ' confirmed call's tech, master account, location ID and location name.
                    For Each call_Detail As Accounting.ACall__Detail In Me.menu__Selected_Jobs
                        If call_Detail.Call_UID = n.Call_UID Then
                            Me.menu__Selected_Jobs.Remove(call_Detail)

                            If Me.menu__Selected_Jobs.Count = 0 Then
                                remove_Call(n.Call_UID)
                                Me.gxDetails.Enabled = True
                                Refresh_Locations()
                                Refresh_Detail_Totals()
                            Else
                                Dim a As Accounting.ACall__Detail = Me.menu__Selected_Jobs.Item(0)
                                a.TechID = n.TechID
                                a.MA_ID = n.MA_ID
                                a.Loc_ID = n.Loc_ID
                                a.Location = n.Location

                                ' Passes on r.s(2) and the whole r.l array, so every hop in the
                                ' chain gets the same extra data.
                                WCF_Engine.SendData(5110, WCF_Engine.Sections.Accounting, a.Loc_ID, Me.My_Page_ID, {a.Compile_v2, a.Source, r.s(2)}, r.l, {a.Call_UID})
                                remove_Call(n.Call_UID)
                            End If

                            Exit For
                        End If
                    Next
                End If
            Case 5500
                If r.Result_to_Boolean Then
                    ' The MA keeps its adjustments as one concatenated string. The new entry is
                    ' appended there and also added to the decoded list before the view reloads.
                    Me.Selected_MA.Auth_Adjustments &= r.s(0)

                    Dim n As New Auth_Adjustment__Detail
                    n.Decompile_Setting(r.s(0).ToString)

                    Me.Auth_Adjustments.Add(n)
                    AA__Load()
                Else
                    MessageBox.Show("Failed to create Adjustment")
                End If
            Case 5510
                If Not r.Result_to_Boolean Then Exit Select
                ' The server returns the edited adjustment in s(0). Its ID is used to find the
                ' entry to replace in the MA's concatenated string.
                Dim new_auth_adjustments As String = Me.Selected_MA.Auth_Adjustments
                Dim refined_AA As String = ""
                Dim n As Auth_Adjustment__Detail

                Dim t As New Auth_Adjustment__Detail
                t.Decompile_Setting(r.s(0).ToString)

                Do While Not String.IsNullOrEmpty(new_auth_adjustments)
                    n = New Auth_Adjustment__Detail
                    n.Decompile_Setting(new_auth_adjustments)

                    If t.ID = n.ID Then
                        ' On a match, the edited entry is followed by whatever is left after the
                        ' old one. Example: entries A,B,C edited at B give A + new B + C. With no
                        ' match, the string is rebuilt from the re-compiled entries only.
                        refined_AA &= t.Compile_Setting & new_auth_adjustments
                        Me.get_Auth_Adj(n.ID).Decompile_Setting(t.Compile_Setting)
                        Exit Do
                    Else
                        refined_AA &= n.Compile_Setting
                    End If
                Loop
                Me.Selected_MA.Auth_Adjustments = refined_AA

                ' The decoded list swaps the old object for t. Exit For comes straight after the
                ' change to the list.
                For Each aa As Auth_Adjustment__Detail In Me.Auth_Adjustments
                    If aa.ID = t.ID Then
                        Me.Auth_Adjustments.Remove(aa)
                        Me.Auth_Adjustments.Add(t)
                        Exit For
                    End If
                Next
            Case 5520
                If r.Result_to_Boolean Then
                    Dim new_auth_adjustments As String = Me.Selected_MA.Auth_Adjustments
                    Dim refined_AA As String = ""
                    Dim n As Auth_Adjustment__Detail

                    Dim t As New Auth_Adjustment__Detail
                    t.Decompile_Setting(r.s(0).ToString)

                    ' Same scan as 5510, but a match keeps only the remainder, so the entry is
                    ' dropped. Example: A,B,C with B deleted gives A + C.
                    Do While Not String.IsNullOrEmpty(new_auth_adjustments)
                        n = New Auth_Adjustment__Detail
                        n.Decompile_Setting(new_auth_adjustments)

                        If t.ID = n.ID Then
                            refined_AA &= new_auth_adjustments
                            Exit Do
                        Else
                            refined_AA &= n.Compile_Setting
                        End If
                    Loop
                    Me.Selected_MA.Auth_Adjustments = refined_AA
                    ' Redraws the adjustments view after Selected_MA.Auth_Adjustments has been
                    ' rewritten.
                    AA__Load()

                End If


        End Select

        '////Remote Server Commmands
        If r.Section = WCF_Engine.Sections.RServer Then
            Select Case r.header
                Case 7000
                    ' Remote-server 7000 opens the tech detail under a fixed title.
                    Me.Show_Tech_Detail(r.Results, "TB Report")

            End Select
        End If

        If r.Section = WCF_Engine.Sections.Accounting Then
            Select Case r.header
                Case 7000, 7090
                    ' Within the Accounting section, 7000 and 7090 both rebuild the deposit list
                    ' from the full result.
                    Deposits__Decompile(r.Results)
                Case 7010
                    ' The result is the new deposit's auto number, so any value above zero means
                    ' the insert worked.
                    If r.Result_to_Long > 0 Then
                        Dim d As New Deposit__Detail
                        d.DeCompile(r.s(0).ToString)
                        d.Auto_Num = r.Result_to_Long
                        Me.Deposit_List.Add(d)
                        Deposits__Refresh()
                    Else
                        MessageBox.Show("Failed to add Deposit")
                    End If
                Case 7020
                    If r.Result_to_Boolean Then
                        For Each D As Deposit__Detail In Me.Deposit_List
                            ' r.l(0) names the deleted deposit by its auto number.
                            If D.Auto_Num = r.l(0) Then
                                Me.Deposit_List.Remove(D)
                                Deposits__Refresh()
                                Exit For
                            End If
                        Next
                    Else
                        MessageBox.Show("Failed to delete Deposit")
                    End If
                Case 7030
                    If r.Result_to_Boolean Then
                        Deposits__Refresh()
                    Else
                        MessageBox.Show("Failed to update Comments")
                    End If
                Case 7040
                    If r.Result_to_Boolean Then
                        Dim d As Deposit__Detail = Me.get_Deposit(r.l(0))
                        ' A deposit no longer in the list is ignored, and the handler stops here.
                        If IsNothing(d) Then Exit Function

                        ' The cleaned value is written out as currency text and then turned back
                        ' into a decimal with CDec, which parses it under the current culture.
                        d.Amount_Cash = CDec(IDSS.Currency.Cleand(r.s(0)).ToString("c"))
                        Deposits__Refresh()
                        Refresh_Detail_List(True)
                    Else
                        MessageBox.Show("Failed to update Deposit Amount")
                    End If
                Case 7052, 7054
                    If Not r.Result_to_Boolean Then Exit Select
                    Dim d As Deposit__Detail = Me.get_Deposit(r.l(0))
                    If IsNothing(d) Then Exit Function

                    ' Fields arrive in the fixed order s(0) through s(4). The confirmation is
                    ' stamped with the current user and the current UTC time.
                    d.Action_Type = mod_General.sInt(r.s(0))
                    d.Amount_Cash = mod_General.sDecimal(r.s(1))
                    d.Comments = r.s(2)
                    d.DateTime_Entered = Date_TS.set_SDT(r.s(3))
                    d.Confirmed_By = My_Settings.MeMe.ID
                    d.Confirmed_On = Now.ToUniversalTime
                    d.Pay_Period = Date_TS.set_SDT(r.s(4))

                    ' Deposits whose pay period falls outside the selected range leave the list.
                    ' Example: a range of the 1st to the 15th and a pay period on the 20th means
                    ' the deposit is removed.
                    If Me.Selected_Date__Start > d.Pay_Period Or Me.Selected_Date__End < d.Pay_Period Then
                        Me.Deposit_List.Remove(d)
                    End If
                    Deposits__Refresh()
                    Refresh_Detail_List(True)
                Case 7060
                    If r.Result_to_Boolean Then
                        Dim d As Deposit__Detail = Me.get_Deposit(r.l(0))
                        If IsNothing(d) Then Exit Function

                        ' s(1) = "1" means s(0) is the entry date. Any other value means s(0) is
                        ' the pay period, and only that change can move the deposit out of range.
                        If r.s(1) = "1" Then
                            d.DateTime_Entered = Date_TS.set_SDT(r.s(0))
                        Else
                            d.Pay_Period = Date_TS.set_SDT(r.s(0))
                            If Me.Selected_Date__Start > d.Pay_Period Or Me.Selected_Date__End < d.Pay_Period Then
                                Me.Deposit_List.Remove(d)
                            End If
                        End If
                        Deposits__Refresh()
                        Refresh_Detail_List(True)
                    Else
                        MessageBox.Show("Failed to update Deposit Amount")
                    End If
                Case 7070, 7072
                    If r.Result_to_Boolean Then
                        Dim d As Deposit__Detail = Me.get_Deposit(r.l(0))
                        If IsNothing(d) Then Exit Function

                        d.Comments = r.s(0)
                        d.Amount_Cash = mod_General.sDecimal(r.s(1))
                        d.DateTime_Entered = Date_TS.set_SDT(r.s(2))
                        d.Pay_Period = Date_TS.set_SDT(r.s(3))
                        ' Same range check as 7052, applied after the comment, amount and both
                        ' dates are updated.
                        If Me.Selected_Date__Start > d.Pay_Period Or Me.Selected_Date__End < d.Pay_Period Then
                            Me.Deposit_List.Remove(d)
                        End If
                        Deposits__Refresh()
                        Refresh_Detail_List(True)
                    Else
                        MessageBox.Show("Failed to update Deposit Entry")
                    End If

                Case 11010 'Update Notes__Add
                    ' Re-enabled before the result is checked, so the user can try again after a
                    ' failure.
                    Me.buttSaveNotes.Enabled = True
                    If r.Result_to_Long > 0 Then
                        ' The returned auto number gives the new header its key. Hiding the button
                        ' shows the notes are now saved.
                        Me.Selected_PP_Drop_Header.AutoNum = r.Result_to_Long
                        Me.PP_Drop_Headers.Add(Me.Selected_PP_Drop_Header)
                        Me.buttSaveNotes.Visible = False
                    Else
                        MessageBox.Show("Failed to save notes", "Update Notes")
                    End If
                Case 11020 'Update Notes__Edit
                    Me.buttSaveNotes.Enabled = True
                    If r.Result_to_Boolean Then
                        Me.buttSaveNotes.Visible = False
                    Else
                        MessageBox.Show("Failed to save notes", "Update Notes")
                    End If
                Case 11030
                    ' Rebuilds the pay-period drop headers from the full result string.
                    Me.PP_Drop_Headers__Decompile(r.Results)
            End Select
        End If

        If r.Section = WCF_Engine.Sections.Reporting Then
            Select Case r.header
                Case 7000
                    ' Reporting 7000 uses s(3) as the title, where remote-server 7000 uses a fixed
                    ' one.
                    Me.Show_Tech_Detail(r.Results, r.s(3))
            End Select
        End If
    End Function
#End Region

    ''' <summary>
    ''' Delegate signature for a sub that takes a data string, a location ID and a page ID.
    ''' </summary>
    Delegate Sub Update_Totals_from_Sync_Del(ByVal data As String, ByVal loc_id As Long, ByVal my_page_id As Long)


End Class
