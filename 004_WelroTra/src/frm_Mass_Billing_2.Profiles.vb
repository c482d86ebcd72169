' Manages billing profiles, each a title, a rate and a set of call-type codes, held in the slot
' array My_Profiles, and assigns them to rows of the gxSProfiles grid. Update and remove requests
' go out through WCF_Engine, and the replies come back into Profile_Update and Profile_Delete,
' which patch the array and the gxProfiles grid. Grid rows are tied to the array by the slot index
' in their ID cell, not by the PID. The slot titled "11" is never listed as a profile; its
' Call_Types field holds the packed per-row profile assignments saved by buttSaveProAss_Click. A
' report pull fixes a date range through Collect_Dates and then runs Pull_Report__Thread on a new
' thread.
Imports System.Threading
Imports TCP_Public
Imports WelroTra.PRIRELOR

Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

#Region "Profiles"

    ''' <summary>
    ''' Handles the server reply to a profile update. Strings 0 to 2 carry the title, the call-type
    ''' list and the rate, and long 0 carries the PID. The update button is re-enabled first, so it
    ''' comes back on failure as well.
    ''' </summary>
    Private Sub Profile_Update(ByRef r As WCF_Engine.Request_Details)
        buttP_Update.Enabled = True

        If r.Result_to_Boolean = False Then
            MessageBox.Show("Error Updating", "Update")
            Exit Sub
        End If

        Dim strucT = New strucProfiles()
        strucT.Title = r.s(0)
        strucT.Call_Types = r.s(1)
        strucT.Rate = sDecimal(r.s(2))

        strucT.PID = r.l(0)

        Dim oRows() As Janus.Windows.GridEX.GridEXRow
        Dim oRow As Janus.Windows.GridEX.GridEXRow

        ' The reply is written back into the slot holding its PID, or the selected slot if none
        ' does. The grid row is located by that same index.
        Dim iIndex As Integer = Selected_Profile
        ' The search starts at 1, so slot 0 is never matched by PID.
        For i As Integer = 1 To My_Profiles.GetUpperBound(0)
            If My_Profiles(i).PID = strucT.PID Then
                iIndex = i
                Exit For
            End If
        Next

        ' Replaces the whole slot, so any field the reply does not carry is reset to its default.
        My_Profiles(iIndex) = strucT

        ' Only an existing row is changed. If no row has this slot's ID, the array is updated but
        ' nothing is added to the grid.
        oRows = gxProfiles.GetRows
        For Each oRow In oRows
            If CInt(oRow.Cells("ID").Text) = iIndex Then
                oRow.BeginEdit()
                oRow.Cells("Profile").Value = strucT.Title
                oRow.Cells("Rate").Value = strucT.Rate.ToString("c")
                oRow.Cells("ID").Value = iIndex

                oRow.EndEdit()
                Exit For
            End If
        Next

        MessageBox.Show("Updated", "Update")
        Set_Status(My_Profiles(iIndex).Title & " has been updated")

    End Sub

    ''' <summary>
    ''' Holds the slot index of a remove that is in progress, because Profile_Delete receives only a
    ''' success flag and cannot tell which slot the reply belongs to.
    ''' </summary>
    Private Removing_Profile As Integer

    ''' <summary>
    ''' Slot 0 means no profile is selected, as set by buttP_Clear_Click. The button stays disabled
    ''' until Profile_Delete runs, which keeps Removing_Profile from being overwritten by a second
    ''' request.
    ''' </summary>
    Private Sub buttP_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Remove.Click
        If Selected_Profile = 0 Then Exit Sub

        buttP_Remove.Enabled = False
        Removing_Profile = Selected_Profile

        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Request_Type.ProAccount_Remove, 0, WCF_Engine.Sections.Accounting, my_page_id, Nothing, New Long() {My_Profiles(Selected_Profile).PID}, Nothing)

    End Sub

    ''' <summary>
    ''' Handles the reply to a remove request. The slot is not freed: blanking its title is what
    ''' makes Refresh_Profiles and the gxSProfiles context menu skip it.
    ''' </summary>
    Private Sub Profile_Delete(ByVal oResult As Boolean)
        buttP_Remove.Enabled = True

        If oResult = False Then
            MessageBox.Show("Error Removing", "Remove")
            Exit Sub
        End If

        My_Profiles(Removing_Profile).Title = ""

        Dim oRow As Janus.Windows.GridEX.GridEXRow

        Dim oRows() As Janus.Windows.GridEX.GridEXRow = gxProfiles.GetRows
        For Each oRow In oRows
            If CInt(oRow.Cells("ID").Text) = Removing_Profile Then
                oRow.Delete()
                Exit For
            End If
        Next
    End Sub

    Private Sub gxProfiles_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gxProfiles.SelectionChanged
        If gxProfiles.SelectedItems.Count = 0 Then Exit Sub

        ' The ID cell holds the array slot index written by Refresh_Profiles, not the PID.
        Selected_Profile = CInt(gxProfiles.SelectedItems(0).GetRow.Cells("ID").Text)
        Show_Profile()
    End Sub

    Private Sub Show_Profile()
        ' With Selected_Profile at 0 this shows whatever slot 0 holds, which is how the clear
        ' button blanks the editor.
        txtTitle.Text = My_Profiles(Selected_Profile).Title
        txtRate.Text = My_Profiles(Selected_Profile).Rate

        Show_Profile__SetCats()

    End Sub

    ''' <summary>
    ''' Sorts every known call type into the selected or the available list. The stored list is
    ''' prefixed with "*" and each code is searched as "*n*". For example, a Call_Types value of
    ''' "2*18*" becomes "*2*18*", which contains "*2*" and "*18*" but not "*8*". The star on both
    ''' sides keeps 8 from matching inside 18, but it only works if every code in the stored list is
    ''' followed by "*".
    ''' </summary>
    Private Sub Show_Profile__SetCats()
        Dim oCats As String = ""
        ' When no profile is selected, oCats stays empty and every type lands in the available
        ' list.
        If Selected_Profile <> 0 Then oCats = "*" & My_Profiles(Selected_Profile).Call_Types
        gxCats_Avail.ClearItems()
        gxCats_Selected.ClearItems()

        ''0,Free
        ''1,Discounted
        ''2,Charged
        ''3,Self Dispatched
        ''4,Input
        ''5,Messages
        ''6,ETA Request
        ''7,Cancellations
        ''8,EDU

        Setup_Screen__Add_Call_Type(0, "Free", IIf(oCats.Contains("*0*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(1, "Discounted", IIf(oCats.Contains("*1*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(2, "Charged", IIf(oCats.Contains("*2*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(3, "Self Dispatched", IIf(oCats.Contains("*3*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(4, "Input", IIf(oCats.Contains("*4*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(5, "Messages", IIf(oCats.Contains("*5*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(6, "ETA Request", IIf(oCats.Contains("*6*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(7, "Cancellation", IIf(oCats.Contains("*7*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(8, "EDU", IIf(oCats.Contains("*8*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(18, "Nav", IIf(oCats.Contains("*18*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(20, "RS Complete", IIf(oCats.Contains("*20*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(21, "RS Cancel", IIf(oCats.Contains("*21*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(22, "RS GOA", IIf(oCats.Contains("*22*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(23, "RS Void", IIf(oCats.Contains("*23*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(24, "RS Quote - ETA", IIf(oCats.Contains("*24*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(25, "RS Quote - ETA Or Price", IIf(oCats.Contains("*25*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(26, "RS Quote - Price", IIf(oCats.Contains("*26*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(27, "RS Quote - No Tech/LS Avail", IIf(oCats.Contains("*27*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(28, "RS Quote - Not Serviceale", IIf(oCats.Contains("*28*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(29, "RS Quote - No Coverage", IIf(oCats.Contains("*29*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(30, "RS Quote - Disconnected", IIf(oCats.Contains("*30*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(31, "RS Quote - Other", IIf(oCats.Contains("*31*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(32, "RS Quote - With Callback", IIf(oCats.Contains("*32*"), gxCats_Selected, gxCats_Avail))

        Setup_Screen__Add_Call_Type(50, "LS Complete", IIf(oCats.Contains("*50*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(51, "LS Cancel", IIf(oCats.Contains("*51*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(52, "LS GOA", IIf(oCats.Contains("*52*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(53, "LS Void", IIf(oCats.Contains("*53*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(54, "LS Quote - ETA", IIf(oCats.Contains("*54*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(55, "LS Quote - ETA Or Price", IIf(oCats.Contains("*55*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(56, "LS Quote - Price", IIf(oCats.Contains("*56*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(57, "LS Quote - No Tech/LS Avail", IIf(oCats.Contains("*57*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(58, "LS Quote - Not Serviceale", IIf(oCats.Contains("*58*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(59, "LS Quote - No Coverage", IIf(oCats.Contains("*59*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(60, "LS Quote - Disconnected", IIf(oCats.Contains("*60*"), gxCats_Selected, gxCats_Avail))
        Setup_Screen__Add_Call_Type(61, "LS Quote - Other", IIf(oCats.Contains("*61*"), gxCats_Selected, gxCats_Avail))
    End Sub

    ''' <summary>
    ''' Rebuilds the profile grid from the array. Blank titles are removed profiles and "11" is the
    ''' assignment record, so both are left out. The ID column stores the slot index that the
    ''' selection and reply handlers match on.
    ''' </summary>
    Private Sub Refresh_Profiles()

        gxProfiles.ClearItems()
        Dim oRow As Janus.Windows.GridEX.GridEXRow
        For i = 1 To My_Profiles.GetUpperBound(0)
            If My_Profiles(i).Title = "11" Then Continue For
            If My_Profiles(i).Title = "" Then Continue For

            oRow = gxProfiles.AddItem()
            oRow.BeginEdit()
            oRow.Cells("Profile").Value = My_Profiles(i).Title
            oRow.Cells("Rate").Value = My_Profiles(i).Rate.ToString("c")
            oRow.Cells("ID").Value = i
            oRow.Cells("PID").Value = My_Profiles(i).PID
            oRow.EndEdit()

        Next


    End Sub

    Private Sub gxProfiles_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)

    End Sub

    Private Sub buttP_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Clear.Click
        Selected_Profile = 0
        Show_Profile()
    End Sub


#End Region

    Private Sub gxSProfiles_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSProfiles.FormattingRow

    End Sub
    ''' <summary>
    ''' Opens a context menu on right-click, but only when a row is selected. Every live profile
    ''' appears under both Add and Remove, and the same two slots are skipped as in
    ''' Refresh_Profiles.
    ''' </summary>
    Private Sub gxSProfiles_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSProfiles.MouseUp
        If gxSProfiles.SelectedItems.Count = 0 Then Exit Sub
        If Not e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim oCM As New ContextMenu

        Dim i As Integer

        Dim Add As New MenuItem("Add Profile")
        Dim Rem_ As New MenuItem("Remove Profile")


        Dim Item As MenuItem
        For i = 1 To My_Profiles.GetUpperBound(0)
            If My_Profiles(i).Title = "" Then Continue For
            If My_Profiles(i).Title = "11" Then Continue For

            Item = New MenuItem(My_Profiles(i).Title, AddressOf menu_Add_Profile)
            ' The item name is a one-letter prefix followed by the PID. The menu handlers drop the
            ' first character to recover the PID.
            Item.Name = "A" & My_Profiles(i).PID
            Add.MenuItems.Add(Item)

            Item = New MenuItem(My_Profiles(i).Title, AddressOf menu_Remove_Profile)
            Item.Name = "R" & My_Profiles(i).PID
            Rem_.MenuItems.Add(Item)

        Next

        oCM.MenuItems.Add(Add)
        oCM.MenuItems.Add(Rem_)
        oCM.MenuItems.Add("Clear", AddressOf menu_Clear_Profile)

        oCM.Show(sender, e.Location)

    End Sub
    ''' <summary>
    ''' Puts the chosen PID into the first empty column among P1 to P6 of each selected row, along
    ''' with its title in the matching "Profile n" column. An empty or "0" cell counts as free. The
    ''' scan stops early if it meets the PID before a free column, which avoids duplicates as long
    ''' as the columns stay packed from the left. If all six are full, the row is left unchanged.
    ''' </summary>
    Private Sub menu_Add_Profile(sender As MenuItem, e As EventArgs)
        Dim v As Long = sLong(sender.Name.Substring(1).Trim)

        Dim oRow As Janus.Windows.GridEX.GridEXRow


        Dim iCol As Integer

        For Each oRow In gxSProfiles.GetRows
            If oRow.Selected = False Then Continue For

            For iCol = 1 To 6
                If sLong(oRow.Cells("P" & iCol).Text) = v Then
                    'Already In
                    Exit For
                End If

                If oRow.Cells("P" & iCol).Text = "" Or oRow.Cells("P" & iCol).Text = "0" Then
                    oRow.BeginEdit()
                    oRow.Cells("P" & iCol).Value = v
                    oRow.Cells("Profile " & iCol).Value = sender.Text
                    oRow.EndEdit()
                    Exit For
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Empties all six profile columns and their titles on every selected row.
    ''' </summary>
    Private Sub menu_Clear_Profile(sender As MenuItem, e As EventArgs)
        Dim oRow As Janus.Windows.GridEX.GridEXRow

        Dim iCol As Integer

        For Each oRow In gxSProfiles.GetRows
            If oRow.Selected = False Then Continue For

            For iCol = 1 To 6
                oRow.BeginEdit()
                oRow.Cells("P" & iCol).Value = ""
                oRow.Cells("Profile " & iCol).Value = ""
                oRow.EndEdit()
            Next
        Next
    End Sub
    ''' <summary>
    ''' Removes the PID from each selected row and shifts the later columns one place left, so the
    ''' columns stay packed for menu_Add_Profile. For example, with P1=A, P2=B, P3=C, removing B
    ''' gives P2=C, and P3 through P6 end up blank.
    ''' </summary>
    Private Sub menu_Remove_Profile(sender As MenuItem, e As EventArgs)
        Dim v As Long = CLng(sender.Name.Substring(1).Trim)

        Dim oRow As Janus.Windows.GridEX.GridEXRow


        Dim iCol As Integer
        Dim z As Integer

        For Each oRow In gxSProfiles.GetRows
            If oRow.Selected = False Then Continue For

            For iCol = 1 To 6
                If sLong(oRow.Cells("P" & iCol).Text) = v Then
                    'Remove it, shuffle back

                    oRow.BeginEdit()
                    oRow.Cells("P" & iCol).Value = ""
                    oRow.Cells("Profile " & iCol).Value = ""
                    oRow.EndEdit()

                    ' Each step copies column z into column z-1. This overwrites the column just
                    ' cleared, so the first clear matters only when the PID was in column 6.
                    For z = iCol + 1 To 6
                        oRow.BeginEdit()
                        oRow.Cells("P" & z - 1).Value = oRow.Cells("P" & z).Text
                        oRow.Cells("Profile " & z - 1).Value = oRow.Cells("Profile " & z).Text
                        oRow.EndEdit()
                    Next

                    ' Column 6 would otherwise still hold a copy of the value that was moved left.
                    oRow.BeginEdit()
                    oRow.Cells("P" & 6).Value = ""
                    oRow.Cells("Profile " & 6).Value = ""
                    oRow.EndEdit()


                    Exit For
                End If
            Next
        Next
    End Sub

#Region "Report"

    ''' <summary>
    ''' The combo's value is taken as the account index, and Show_Account then refreshes the screen
    ''' for it.
    ''' </summary>
    Private Sub cmbAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAccount.SelectedIndexChanged
        Selected_Account = CInt(cmbAccount.SelectedValue)
        Show_Account()
    End Sub


    ''' <summary>
    ''' Packs every row of gxSProfiles into one string. Each row is written as its ID followed by
    ''' its six P values, with the field delimiter after each item and the row delimiter at the end.
    ''' A row is included only if at least one P cell is non-empty. The result is stored in the
    ''' Call_Types field of the slot titled "11".
    ''' </summary>
    Private Sub buttSaveProAss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSaveProAss.Click
        Dim oRow As Janus.Windows.GridEX.GridEXRow


        Dim iCol As Integer

        Dim oTotal As String = ""

        Dim oAdd As String

        Dim oAct As Boolean
        For Each oRow In gxSProfiles.GetRows
            oAdd = oRow.Cells("ID").Text & "oo45Pf"
            oAct = False
            For iCol = 1 To 6
                If oRow.Cells("P" & iCol).Text <> "" Then oAct = True
                oAdd &= oRow.Cells("P" & iCol).Text & "oo45Pf"
            Next
            oAdd &= "yq8Hfx"
            If oAct = True Then oTotal &= oAdd
        Next

        ' The loop exits at the "11" slot. If no slot has that title, iCol ends one past the upper
        ' bound, and the If below skips both the local write and the send.
        For iCol = 1 To My_Profiles.GetUpperBound(0)
            If My_Profiles(iCol).Title = "11" Then Exit For
        Next

        If iCol <= My_Profiles.GetUpperBound(0) Then
            My_Profiles(iCol).Call_Types = oTotal
            ' Sent as a normal profile update with title "11" and rate "0", so the reply goes
            ' through Profile_Update and rewrites the same slot.
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Request_Type.ProAccount_Setup_Update, 0, WCF_Engine.Sections.Accounting, my_page_id, New String() {"11", oTotal, "0"}, New Long() {My_Profiles(iCol).PID}, Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Nothing happens without a month. Both pull buttons stay disabled while the report runs.
    ''' Collect_Dates re-enables them itself when the user aborts a typed date range.
    ''' </summary>
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        If cmbMonth.Text = "" Then Exit Sub

        buttPullReport.Enabled = False
        buttPullReportP.Enabled = False

        pbProgress.Value = 0

        If Collect_Dates() = False Then Exit Sub

        ' The bar counts up to the upper bound of the location array, and iProgress is reset for
        ' the thread to advance.
        pbProgress.Maximum = mod_Location.Locs.Location.GetUpperBound(0)
        iProgress = 0
        Set_Status("Pulling Report, Please Wait . . .")
        pbProgress.Visible = True
        oWeb = cbWeb.Checked

        ' The shared totals and run flags are reset before the thread starts, because the thread
        ' reads them.
        Self_Disp_Totals.Clear()
        Running__Type = 0

        Running__Special = False
        Dim t1 As New Thread(AddressOf Pull_Report__Thread)


        ' The pull runs off the UI thread, so the form stays responsive during the report.
        t1.Start()

    End Sub

    Private Function Collect_Dates() As Boolean
        ' Holding Shift switches to a typed date range. The start is taken at 00:00:00 and the end
        ' at 23:59:59, so both days are included. If the text typed is not a date, including an
        ' empty entry, the pull is aborted and the buttons restored.
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            Try
                oStart = CDate(InputBox("Enter Start Date", "Special Date Range") & " 00:00:00")
                oEnd = CDate(InputBox("Enter End Date", "Special Date Range") & " 23:59:59")
            Catch ex As InvalidCastException
                buttPullReport.Enabled = True
                buttPullReportP.Enabled = True
                Return False
            End Try
            If MessageBox.Show("Is this correct?" & vbNewLine & oStart.ToShortDateString() & " - " & oEnd.ToShortDateString(), "Special Date Range", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
                buttPullReport.Enabled = True
                buttPullReportP.Enabled = True
                Return False
            End If
            Me.Text = "Billing Control Panel - " & oStart.ToShortDateString() & " - " & oEnd.ToShortDateString()
        Else
            ' Val reads the leading number of the month text, and the string is built
            ' month/day/year for the first day at midnight.
            oStart = CDate(Val(cmbMonth.Text) & "/1/" & cmbYear.Text & " 00:00:00")
            ' DaysInMonth gives the last day. For February 2024 that is 29, so the range ends at
            ' 2/29/2024 23:59:59.
            oEnd = CDate(oStart.Month & "/" & Date.DaysInMonth(oStart.Year, oStart.Month) & "/" & oStart.Year & " 23:59:59")
            ' The window title uses the month text after its first three characters.
            Me.Text = "Billing Control Panel - " & cmbMonth.Text.Substring(3).Trim()
        End If

        Return True
    End Function

#End Region


End Class
