' Removes calls from the loaded call list whose cleaned phone numbers match another call's,
' keeping a completed call over one that is not completed. Check_Dups edits Pulled_Calls in place.
' It can also build New_Batch as an audit list of kept and removed calls, with their MeetAt text
' prefixed. It then clears gxData and fills it again through Refresh_CallList. Three menu handlers
' choose whether caller ID or callback numbers are compared, and whether the audit list or the
' remaining calls are shown.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Imports "

Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Clients
Imports WelroTra.PRIRELOR.Units
Imports WelroTra.PRIRELOR.Settings

Imports System.ServiceModel
Imports System.ServiceModel.Channels

Imports System.Drawing.Printing

Imports System.Xml.Serialization
Imports Newtonsoft.Json
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Windows.Forms
Imports System.Windows
Imports Microsoft.Maps.MapControl.WPF
Imports System.Windows.Controls
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core


#End Region


Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form


#Region " Fields "

    Private Structure strucBilling
        Dim Call_ID As Long
        Dim sRequest As String
        Dim bNewStatus As Byte
        Dim Per_ID As String

    End Structure

    Private Delegate Sub WCF_Data_Arrived__Delegate(r As WelroTra.PRIRELOR.WCF_Engine.Request_Details)
    Public Delegate Sub ds__Update_Location_Del(sLoc As String, lCall_ID As Long, sCus_Name As String)
    Private Delegate Sub numberinclFinisheddel(sResults As String, Total As Integer)

#End Region


    ''' <summary>
    ''' callerid picks Phone_CallID over Phone_CallBack for comparison, and showDupped makes the
    ''' grid show New_Batch instead of Pulled_Calls. Pulled_Calls shrinks in place in both modes.
    ''' </summary>
    Private Async Function Check_Dups(callerid As Boolean, showDupped As Boolean) As Task
        Dim iLoop1 As Integer = 0
        Dim iLoop2 As Integer = 0
        Dim iRemove As Integer = 0

        ' ETA_Updates is set to zero so it can count, during this pass, how often each call is
        ' kept as the Good side of a pair, and New_Batch starts empty so it holds only this run's
        ' audit rows.
        If showDupped Then
            New_Batch.Clear()

            For Each call1 As Call__Detail In Pulled_Calls
                call1.ETA_Updates = 0
            Next
        End If


        ' Count is read again on each pass because RemoveAt shortens the list inside the loop.
        While iLoop1 <= Pulled_Calls.Count - 1
            Dim Ph1 As String
            If callerid Then
                If String.IsNullOrEmpty(Pulled_Calls(iLoop1).Phone_CallID) Then
                    iLoop1 += 1
                    Continue While
                Else
                    Ph1 = Misc.PhoneNumber_Clean(Pulled_Calls(iLoop1).Phone_CallID)
                End If
            Else
                If String.IsNullOrEmpty(Pulled_Calls(iLoop1).Phone_CallBack) Then
                    iLoop1 += 1
                    Continue While
                Else
                    Ph1 = Misc.PhoneNumber_Clean(Pulled_Calls(iLoop1).Phone_CallBack)

                End If
            End If

            ' Only numbers that are exactly ten characters long after cleaning are compared, so
            ' shorter or longer ones are never treated as duplicates.
            If Ph1.Length <> 10 Then
                iLoop1 += 1
                Continue While
            Else

            End If

            Dim dup As Boolean = False

            iLoop2 = 0

            While iLoop2 <= Pulled_Calls.Count - 1

                ' Comparing Call_UID instead of the index keeps a call from matching itself.
                If Pulled_Calls(iLoop1).Call_UID = Pulled_Calls(iLoop2).Call_UID Then
                    iLoop2 += 1
                Else
                    Dim Ph2 As String
                    If callerid Then
                        If String.IsNullOrEmpty(Pulled_Calls(iLoop2).Phone_CallID) Then
                            iLoop2 += 1
                            Continue While
                        Else
                            Ph2 = Misc.PhoneNumber_Clean(Pulled_Calls(iLoop2).Phone_CallID)
                        End If
                    Else
                        If String.IsNullOrEmpty(Pulled_Calls(iLoop2).Phone_CallBack) Then
                            iLoop2 += 1
                            Continue While
                        Else
                            Ph2 = Misc.PhoneNumber_Clean(Pulled_Calls(iLoop2).Phone_CallBack)

                        End If
                    End If
                    If Ph2.Length <> 10 Then
                        iLoop2 += 1
                        Continue While
                    Else
                    End If
                    ' Each match removes exactly one call, so iRemove equals the number of calls
                    ' removed. Example: A is open and B is completed, and they share a number;
                    ' with iLoop1 on A and iLoop2 on B, the first branch removes A and keeps B.
                    If Ph1 = Ph2 Then
                        iRemove += 1
                        dup = True
                        If Pulled_Calls(iLoop2).Status = Call_Status.Completed AndAlso Pulled_Calls(iLoop1).Status <> Call_Status.Completed Then

                            ' The Good prefix is added only the first time a call is kept. A call
                            ' that wins several pairs is therefore labelled and added to New_Batch
                            ' once, while each removed partner is added with a Dup prefix.
                            If showDupped AndAlso Pulled_Calls(iLoop2).ETA_Updates = 0 Then Pulled_Calls(iLoop2).MeetAt = "Good " + Pulled_Calls(iLoop2).MeetAt
                            If showDupped Then Pulled_Calls(iLoop2).ETA_Updates += 1
                            If showDupped Then If Pulled_Calls(iLoop2).ETA_Updates = 1 Then New_Batch.Add(Pulled_Calls(iLoop2))
                            If showDupped Then Pulled_Calls(iLoop1).MeetAt = "Dup " + Pulled_Calls(iLoop1).MeetAt
                            If showDupped Then New_Batch.Add(Pulled_Calls(iLoop1))


                            ' The iLoop1 call is removed here, so the next call slides into its
                            ' index and is examined without advancing.
                            Pulled_Calls.RemoveAt(iLoop1)
                            Exit While
                        ElseIf Pulled_Calls(iLoop1).Status = Call_Status.Completed AndAlso Pulled_Calls(iLoop2).Status <> Call_Status.Completed Then

                            If showDupped AndAlso Pulled_Calls(iLoop1).ETA_Updates = 0 Then Pulled_Calls(iLoop1).MeetAt = "Good " + Pulled_Calls(iLoop1).MeetAt
                            If showDupped Then Pulled_Calls(iLoop1).ETA_Updates += 1
                            If showDupped Then If Pulled_Calls(iLoop1).ETA_Updates = 1 Then New_Batch.Add(Pulled_Calls(iLoop1))
                            If showDupped Then Pulled_Calls(iLoop2).MeetAt = "Dup " + Pulled_Calls(iLoop2).MeetAt
                            If showDupped Then New_Batch.Add(Pulled_Calls(iLoop2))


                            Pulled_Calls.RemoveAt(iLoop2)
                            Exit While
                        Else
                        End If

                        ' This is reached when both calls are completed or neither is; the call at
                        ' iLoop1 is kept and the call at iLoop2 is removed.
                        If showDupped AndAlso Pulled_Calls(iLoop1).ETA_Updates = 0 Then Pulled_Calls(iLoop1).MeetAt = "Good " + Pulled_Calls(iLoop1).MeetAt
                        If showDupped Then Pulled_Calls(iLoop1).ETA_Updates += 1
                        If showDupped Then If Pulled_Calls(iLoop1).ETA_Updates = 1 Then New_Batch.Add(Pulled_Calls(iLoop1))
                        If showDupped Then Pulled_Calls(iLoop2).MeetAt = "Dup " + Pulled_Calls(iLoop2).MeetAt
                        If showDupped Then New_Batch.Add(Pulled_Calls(iLoop2))


                        Pulled_Calls.RemoveAt(iLoop2)
                        Exit While
                    Else
                        iLoop2 += 1
                    End If

                End If

            End While

            ' After any removal the inner scan stops early, so the same index is checked again:
            ' either a new call now sits there, or the kept call may have more matches.
            If dup Then
                dup = False   ' do not increment iLoop1
            Else
                iLoop1 += 1
            End If

        End While
        ' The grid is emptied before Refresh_CallList fills it again from the chosen list.
        gxData.ClearItems()

        If showDupped Then
            lblSearch.Text = CStr(iRemove) + " Jobs Removed"

            Refresh_CallList(New_Batch)
        Else
            lblSearch.Text = CStr(Pulled_Calls.Count) + " Jobs"

            Refresh_CallList(Pulled_Calls)
        End If


        ' The message shows the removed count in both modes, while the label shows the remaining
        ' count when showDupped is False.
        MsgBox(String.Format("Jobs Removed: {0}", iRemove))

    End Function


#Region " Main Panel "

#Region " Toolstrip: Options "


    ''' <summary>
    ''' Compares caller ID numbers and shows the remaining calls.
    ''' </summary>
    Private Async Sub RemoveDuplicatesFromCallerIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveDuplicatesFromCallerIDToolStripMenuItem.Click

        Await Check_Dups(True, False)

    End Sub

    ''' <summary>
    ''' Compares callback numbers and shows the audit list of kept and removed calls.
    ''' </summary>
    Private Async Sub RemoveDupsFromCallbackAndShowResultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveDupsFromCallbackAndShowResultsToolStripMenuItem.Click

        Await Check_Dups(False, True)

    End Sub

    ''' <summary>
    ''' Compares caller ID numbers and shows the audit list.
    ''' </summary>
    Private Async Sub RemoveDupsFromCallerIDAndAuditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveDupsFromCallerIDAndAuditToolStripMenuItem.Click

        Await Check_Dups(True, True)

    End Sub

#End Region

#End Region

End Class
