' Chooses the ETA text on the call screen, builds the complaint button's technician menu and
' decides whether Add Call is enabled. Refresh__Screen_ETA tries its ETA sources in a fixed
' priority order and sends most results through Refresh__Screen_ETA__Fix_Percent, which adds delay
' minutes to each number written just before a percent sign. p_OOA is set only by
' Refresh__Screen_Check_Zone, so the adjustment starts from the last zone check's price value. The
' override fields apply to both the ETA and Add Call only while the current UTC time is before
' override__Expire.
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When Discount_Used is set and item 0 of this list is checked, the EDU ETA takes priority
    ''' over the account and public ETAs.
    ''' </summary>
    Friend WithEvents lvDiscounts As System.Windows.Forms.ListView

    ''' <summary>
    ''' Index into Live_BB whose ETA is shown while its ETA_Expire is still ahead.
    ''' </summary>
    Dim Selected_Live_BB As Integer
    Dim override__ETA As String
    ''' <summary>
    ''' Starting minutes for the percent adjustment, written by Refresh__Screen_Check_Zone.
    ''' </summary>
    Private p_OOA As Decimal


    Private Sub Refresh__Screen_ETA(ByVal sPublic_ETA As String, ByVal sEDU_ETA As String, ByVal sACC_ETA As String)
        Try

            ' The override compares against UTC, while the Live_BB expiry below compares against
            ' local Now.
            If Now.ToUniversalTime < Me.override__Expire AndAlso
                Me.override__ETA <> "" Then
                'ETA is locked in
                Me.txtETA.Text = Me.override__ETA
            Else
                If mod_General.Task_Is_Locksmith(Me.Screen_Detail.Current_Task) Then
                    Me.txtETA.Text = "ASK Locksmith"
                Else
                    If Discount_Used Then
                        ' Only the first discount item selects the EDU ETA; if sEDU_ETA is empty,
                        ' the normal chain continues.
                        If Me.lvDiscounts.Items(0).Checked Then
                            If sEDU_ETA <> "" Then
                                Me.txtETA.Text = Refresh__Screen_ETA__Fix_Percent(sEDU_ETA)
                                Exit Sub
                            End If
                        End If
                    End If
                    ' The And here is not short-circuited, so both tests are always evaluated.
                    If If(Me.Screen_Detail.Current_Task, "").IndexOf("EDU") > -1 And Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                        Me.txtETA.Text = "ASK Tech"
                        'NO ETA WHEN DISCOUNT NOT SELECTED
                        Exit Sub
                    End If

                    If Live_BB(Selected_Live_BB).ETA <> "" And (Now < Live_BB(Selected_Live_BB).ETA_Expire) Then
                        ' This cached ETA is shown as stored, with no percent adjustment.
                        Me.txtETA.Text = Live_BB(Selected_Live_BB).ETA
                    Else

                        Dim sETA As String
                        If Me.cmbAccount.Text.Trim <> "" And Not IsNothing(Me.Selected_Account) Then
                            sETA = ""
                            Select Case p_TC
                                ' A p_TC of 0 reads ETA_TC5, the same field as case 5.
                                Case 0
                                    If Me.Selected_Account.ETA_TC5 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC5
                                    End If
                                Case 1
                                    If Me.Selected_Account.ETA_TC1 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC1
                                    End If
                                Case 2
                                    If Me.Selected_Account.ETA_TC2 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC2
                                    End If
                                Case 3
                                    If Me.Selected_Account.ETA_TC3 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC3
                                    End If
                                Case 4
                                    If Me.Selected_Account.ETA_TC4 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC4
                                    End If
                                Case 5
                                    If Me.Selected_Account.ETA_TC5 <> "" Then
                                        sETA = Me.Selected_Account.ETA_TC5
                                    End If
                            End Select
                            ' An empty class ETA falls back to sACC_ETA, then sPublic_ETA.
                            If sETA = "" Then
                                If sACC_ETA <> "" Then
                                    sETA = sACC_ETA
                                Else
                                    sETA = sPublic_ETA
                                End If
                            End If
                        Else
                            sETA = sPublic_ETA
                            If Not IsNothing(Me.Selected_Zone) Then
                                'IF ZONE HAS THERE ow ETA, POPULATE IT HERE
                                If Me.Selected_Zone.ETA_Override_Max > 0 Or Me.Selected_Zone.ETA_Override_Min > 0 Then
                                    sETA = Me.Selected_Zone.ETA_Override
                                End If
                            End If
                        End If
                        Me.txtETA.Text = If(Refresh__Screen_ETA__Fix_Percent(sETA), "").Trim
                    End If
                End If
            End If
        Catch ex As Exception
            Call IDSS.Loggingx.Logger.Record(ex, "Refresh__Screen_ETA", FILE_TAG, True)
        End Try
    End Sub
    Private Function Refresh__Screen_ETA__Fix_Percent(ByVal s As String) As String
        If s.Contains("%") Then
            ' The starting minutes are replaced in order: p_OOA, then the old zone's Add_Mins,
            ' then 0 if a new zone is selected.
            Dim call_count As Integer = Other__Get_CallCount()
            Dim mins As Integer = CInt(p_OOA)
            If Me.Selected_Zone_ID_OLD > 0 Then
                mins = Me.Active_Zones(Me.Selected_Zone_ID_OLD).Add_Mins
            End If
            If Not IsNothing(Me.Selected_Zone) Then
                mins = 0
            End If
            If Me.Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                mins += (20 * call_count)
            End If
            If Me.Selected_Location.Loc_Name.ToUpper.IndexOf("MOINE") > -1 Then
                mins += (20 * call_count)
            End If
            ' Only one call-count tier applies, and 0 to 2 calls add nothing. For example, 7 calls
            ' add Add_Delay_7or8, plus 140 more at a TAMMANY or MOINE location.
            If call_count > 12 Then
                mins += Me.Selected_Location.Add_Delay_13UP
            ElseIf call_count > 10 Then
                mins += Me.Selected_Location.Add_Delay_11or12
            ElseIf (call_count > 8) Then
                mins += Me.Selected_Location.Add_Delay_9or10
            ElseIf (call_count > 6) Then
                mins += Me.Selected_Location.Add_Delay_7or8
            ElseIf (call_count > 4) Then
                mins += Me.Selected_Location.Add_Delay_5or6
            ElseIf (call_count > 2) Then
                mins += Me.Selected_Location.Add_Delay_3or4
            End If
            If Not IsNothing(Me.Selected_Zone) Then
                If Selected_Zone.ETA_Adjustment > 0 Then
                    mins = CInt(mins + Selected_Zone.ETA_Adjustment)
                End If
            End If
            If mins > 0 Then
                ' Each pass removes one percent sign, so the loop ends. For "30-45%" with 10
                ' minutes: " 30-45%" has "%" at 7, the prefix " 30-" is kept, Val("45%") gives 45
                ' and adds 10, and the result is " 30-55". The prepended space keeps the length
                ' valid for a short number like "5%", and the caller trims it.
                While InStr(s, "%") <> 0
                    Try
                        s = Mid(" " + s, 1, InStr(" " + s, "%") - 3) + _
                      CStr(Val(Mid(" " + s, InStr(" " + s, "%") - 2)) + mins) + _
                      Mid(" " + s, InStr(" " + s, "%") + 1)
                    Catch ex As Exception
                        ' If "%" is the first character, the Mid length becomes negative; the
                        ' exception drops every percent sign instead.
                        s = If(s, "").Replace("%", "")
                    End Try
                End While
            Else
                ' With no positive delay, the percent markers are simply removed.
                s = Replace(s, "%", "")
            End If

        End If
        Return s
    End Function

    ''' <summary>
    ''' Returns False only when no zone object is selected and the old zone ID is 0. Otherwise it
    ''' returns True and, where a zone exists, refreshes p_OOA as a side effect.
    ''' </summary>
    Private Function Refresh__Screen_Check_Zone() As Boolean
        If IsNothing(Me.Selected_Zone) Then
            If Me.cmbZone.Text = "Not Zone-Able" Then
                Return True
            End If
            'SELECTED_ZONE_ID_OLD contains the last active selected zone ID
            '-1 = NONE 
            '0 = COUNTY ZONE
            'OOA is stored in selecte_zone.
            If Selected_Zone_ID_OLD = -1 Then
                Return True
            ElseIf Selected_Zone_ID_OLD = 0 Then
                Return False
            Else
                'OLD ZONE CODE
                Me.p_OOA = Active_Zones(Selected_Zone_ID_OLD).Add_Price
                Return True
            End If
        Else
            'NEW CODE
            'OOA is stored in selected_zone
            Me.p_OOA = Selected_Zone.Price_Adjustment
            Return True
        End If
    End Function

    ''' <summary>
    ''' The complaint button's menu lists the techs: all of them with their ID when no location is
    ''' selected, else those whose locations hold the selected one.
    ''' </summary>
    Private Sub Setup__Techs_Menu()
        Dim mySubMnuItem As New ContextMenu
        If IsNothing(Selected_Location) Then
            ' Index 0 of Personnel_OLD_LIST is skipped.
            For i As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                mySubMnuItem.MenuItems.Add(Personnel_OLD_LIST(i).Per_Name & vbTab & " | " & Personnel_OLD_LIST(i).ID)
            Next i
        Else
            For i As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Not String.IsNullOrEmpty(Personnel_OLD_LIST(i).Location) Then
                    ' The leading star lets the first entry match. An entry matches only when a
                    ' star follows it. For example, "3*12*" becomes "*3*12*", which contains
                    ' "*12*" but not "*2*".
                    If ("*" & Personnel_OLD_LIST(i).Location).IndexOf("*" & Selected_Location.ID_String & "*") > -1 Then
                        mySubMnuItem.MenuItems.Add(Personnel_OLD_LIST(i).Per_Name)
                    End If
                End If
            Next i
        End If
        ' A new menu replaces the old one on each call, so entries never accumulate.
        buttComplaint.ContextMenu = mySubMnuItem
    End Sub

    ''' <summary>
    ''' Add Call is enabled unless the area or a service is blocked, the location is shut down, the
    ''' zone takes no accounts and one is selected, the zone check failed, or an unexpired override
    ''' shuts the location.
    ''' </summary>
    Private Sub Refresh__AddEnable()
        ' Each check can only clear the flag, so the order of the checks does not change the
        ' result.
        Dim Add_Enabled As Boolean = True
        If SubArea_Disabled = True Then Add_Enabled = False
        If Service_Disbled = True Then Add_Enabled = False
        If Not IsNothing(Selected_Location) AndAlso Selected_Location.Setting_Read(PRIRELOR.Location.Loc_Settings.Shutdown_Location) Then Add_Enabled = False
        ' A zone of 0 or -1 means no zone, so Active_Zones is not read.
        If Selected_Zone_ID_OLD > 0 AndAlso Selected_Zone_ID_OLD <= Active_Zones.GetUpperBound(0) Then
            If Active_Zones(Selected_Zone_ID_OLD).NoAccounts = True AndAlso cmbAccount.Text <> "" Then Add_Enabled = False
        End If
        ' Task_Disable reads inverted: True means the zone check passed.
        If Task_Disable = False Then Add_Enabled = False
        ' This uses the same UTC expiry as the locked ETA, so a shutdown override lapses when the
        ' ETA lock does.
        If Now.ToUniversalTime < override__Expire Then
            If override__Shutdown = True Then Add_Enabled = False
        End If
        buttAddCall.Enabled = Add_Enabled
    End Sub
End Class
