' Works out the ETA text shown in txtETA by checking sources in a fixed order: a timed override,
' locksmith tasks, a checked EDU discount, EDU tasks at Tammany locations, the selected location's
' live board entry, the account's ETA for the current p_TC, and then the account and public ETAs
' passed in. Any "%" marker in the chosen text is turned into a minute count by
' Refresh__Screen_ETA__Fix_Percent. That count starts from p_OOA, which Refresh__Screen_Check_Zone
' sets from the selected zone, and grows with the current call count.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


    Private Sub Refresh__Screen_ETA(ByVal sPublic_ETA As String, ByVal sEDU_ETA As String, ByVal sACC_ETA As String)

        ' The override's expiry is held in this computer's time, so it is compared with Now, and
        ' applies only while it has text.
        If Now < override__Expire AndAlso override__ETA <> "" Then
            txtETA.Text = override__ETA
            Exit Sub
        End If

        If cmbAccount.Text.Trim = "Cross Country" Then

        End If

        If Goodies.Task_Is_Locksmith(Screen_Detail.Current_Task) Then
            txtETA.Text = "ASK Locksmith"
            Exit Sub
        End If


        If Discount_Used = True Then
            ' Only the first discount row is checked. Its EDU ETA wins only when that row is
            ' ticked and the text is not empty; otherwise the search goes on.
            If lvDiscounts.Items(0).Checked Then
                If sEDU_ETA <> "" Then
                    txtETA.Text = Refresh__Screen_ETA__Fix_Percent(sEDU_ETA)
                    Exit Sub
                End If
            End If
        End If

        If (Screen_Detail.Current_Task & "").IndexOf("EDU") > -1 And Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then txtETA.Text = "ASK Tech" : Exit Sub

        ' A live board ETA counts only until its own expiry time, so empty or stale entries fall
        ' through to the account values.
        If Live_BB(Selected_Location).ETA <> "" And Now < Live_BB(Selected_Location).ETA_Expire Then
            txtETA.Text = Live_BB(Selected_Location).ETA
            Exit Sub
        End If

        Dim sETA As String
        If cmbAccount.Text.Trim <> "" And Selected_Account <> 0 Then
            sETA = ""

            ' p_TC picks which of the account's ETA fields to read. A value outside 0 to 5 leaves
            ' sETA empty, so the fallbacks below apply.
            Select Case p_TC
                Case 0 : If Acc.Accounts(Selected_Account).ETA_TC5 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC5)
                Case 1 : If Acc.Accounts(Selected_Account).ETA_TC1 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC1)
                Case 2 : If Acc.Accounts(Selected_Account).ETA_TC2 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC2)
                Case 3 : If Acc.Accounts(Selected_Account).ETA_TC3 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC3)
                Case 4 : If Acc.Accounts(Selected_Account).ETA_TC4 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC4)
                Case 5 : If Acc.Accounts(Selected_Account).ETA_TC5 <> "" Then sETA = (Acc.Accounts(Selected_Account).ETA_TC5)
            End Select


            ' The account ETA passed in comes first, and the public ETA is the last resort.
            If sETA = "" Then
                If sACC_ETA <> "" Then
                    sETA = sACC_ETA
                Else
                    sETA = sPublic_ETA
                End If
            End If
        Else
            sETA = sPublic_ETA
        End If

        ' Appending "" guards against Nothing, and Trim removes the leading space that the "%"
        ' rewrite can leave.
        txtETA.Text = (Refresh__Screen_ETA__Fix_Percent(sETA) & "").Trim

    End Sub

    Private Function Refresh__Screen_ETA__Fix_Percent(ByVal s As String) As String
        If s.Contains("%") Then
            Dim iCalls As Integer = Other__Get_CallCount()
            ' A selected zone's Add_Mins replaces p_OOA rather than adding to it.
            Dim iMins As Integer = CInt(p_OOA)

            If Selected_Zone > 0 Then
                iMins = Active_Zones(Selected_Zone).Add_Mins
            End If

            ' Matching locations add 20 minutes per call, e.g. 3 calls add 60.
            If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                iMins += (20 * iCalls)
            End If

            If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("MOINE") > -1 Then
                iMins += (20 * iCalls)
            End If

            ' Only one tier applies; e.g. 9 calls add Add_Delay_9or10, and 2 or fewer add nothing.
            If iCalls > 12 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_13UP
            ElseIf iCalls > 10 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_11or12
            ElseIf iCalls > 8 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_9or10
            ElseIf iCalls > 6 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_7or8
            ElseIf iCalls > 4 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_5or6
            ElseIf iCalls > 2 Then
                iMins += Locs.Location(Selected_Location).Add_Delay_3or4
            End If

            ' With no positive delay, the markers are just dropped and the number stays as
            ' written.
            If iMins > 0 Then
                While InStr(s, "%") <> 0
                    Try
                        ' A space is put in front so the slice length stays valid near the start.
                        ' E.g. "ETA 45%" with 30 minutes becomes " ETA " & (45+30), which is " ETA
                        ' 75". Each pass removes one "%", so the loop ends.
                        s = Mid(Chr(32) & s, 1, InStr(Chr(32) & s, "%") - 3) & Val(Mid(Chr(32) & s, InStr(Chr(32) & s, "%") - 2)) + iMins & Mid(Chr(32) & s, InStr(Chr(32) & s, "%") + 1)
                    Catch ex As Exception
                        ' If a slice fails, e.g. "%" as the first character gives a negative
                        ' length, every marker is stripped, which ends the loop.
                        s = ("" & s).Replace("%", "")
                    End Try
                End While
            Else
                s = Replace(s, "%", "")
            End If
        End If

        Return s
    End Function

    ''' <summary>
    ''' A value of -1 passes without touching p_OOA, 0 fails, and a positive zone stores its
    ''' Add_Price in p_OOA.
    ''' </summary>
    Private Function Refresh__Screen_Check_Zone() As Boolean
        If Selected_Zone = -1 Then Return True
        If Selected_Zone = 0 Then Return False

        p_OOA = Active_Zones(Selected_Zone).Add_Price

        Return True
    End Function

End Class
