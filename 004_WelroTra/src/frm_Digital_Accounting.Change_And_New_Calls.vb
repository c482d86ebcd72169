' Edits and inserts call records on the accounting form. Menu clicks and grid double-clicks fill
' menu__Selected_Jobs, and then Change_Call, Change_Calls, menu__Change_Tech or menu__Change_MA
' either open an edit dialog or set a value directly. Edits from the dialog or the tech and MA
' pickers are sent back through WCF_Engine.SendData as the compiled call. Surcharge edits on the
' no-prompt-and-roll path, and surcharge edits on several calls, call Payroll.Roll_Labor instead.
' They set ReCal_Total to the number of call UIDs, then hand those UIDs to ReCal__Thread on a new
' thread. New calls open frm_Digital_Accounting__Edit_Item, whose New_Input event reports back to
' frm_Digital_Accounting__Edit_Item__New_Input.
Imports System.Threading
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI
Imports WelroTra.Conversion
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location

Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

#Region "Variables"



#End Region

#Region "Controls"
#End Region

#Region "Change Calls"
    ''' <summary>
    ''' Turns the clicked menu caption into a section number, and unknown captions leave it at 0.
    ''' Only a surcharge with more than one job selected goes to Change_Calls. Every other target,
    ''' even with several jobs selected, edits the first selected job alone. For example,
    ''' "Surcharge" with three jobs selected gives 8, so Change_Calls is used.
    ''' </summary>
    Private Sub menu__Change_Call(ByVal sender As Object, ByVal e As EventArgs)
        Dim iTarget As Integer = 0

        ' Matches the exact caption text, so renaming a menu item changes which section it opens.
        Select Case CType(sender, MenuItem).Text
            Case "Change OOA" : iTarget = 1
            Case "Change PayType" : iTarget = 2
            Case "Change Base Pay" : iTarget = 3
            Case "Change Name" : iTarget = 4
            Case "Tax" : iTarget = 5
            Case "Parts" : iTarget = 6
            Case "Labor" : iTarget = 7
            Case "Surcharge" : iTarget = 8
            Case "CoG" : iTarget = 9
            Case "Change Date" : iTarget = 10
            Case "Invoice #" : iTarget = 11
            Case "Collected Cash" : iTarget = 12
            Case "Collected Credit Card" : iTarget = 13
            Case "Billed" : iTarget = 14
            Case "Collected Check" : iTarget = 15
            Case Else
        End Select


        If menu__Selected_Jobs.Count > 1 AndAlso iTarget = 8 Then
            Change_Calls(iTarget) ' Changes each call
        Else
            Change_Call(iTarget) ' Changes only one call in the group
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick a tech for the current master account. On OK or Yes it changes TechID on
    ''' the first selected job only.
    ''' </summary>
    Private Sub menu__Change_Tech(ByVal sender As MenuItem, ByVal e As EventArgs)
        If menu__Selected_Jobs.Count = 0 Then Exit Sub

        Dim iTech As String

        Dim F1 As New frm_Tech_Selection(Selected_MA.AutoNum, False)
        Select Case F1.ShowDialog
            Case DialogResult.OK, DialogResult.Yes
                iTech = F1.Selected_Tech.ID
                F1.Close()
                F1.Dispose()

                Me.gxDetails.Enabled = False
                Dim X As ACall__Detail = menu__Selected_Jobs.Item(0)
                X.TechID = iTech
                ' The numeric argument differs by edit path: 2 here, 1 in Change_Call and 3 in
                ' menu__Change_MA.
                WCF_Engine.SendData(5106, WCF_Engine.Sections.Accounting, X.Loc_ID, Me.My_Page_ID, {X.Compile_v2, X.Source}, {2L}, {X.Call_UID})
        End Select
        F1.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the picker in its other mode, which also returns the tech's master account and new
    ''' master location. The call changes only if the MA ID is nonzero and that location exists.
    ''' Otherwise the dialog just closes and nothing is sent.
    ''' </summary>
    Private Sub menu__Change_MA(ByVal sender As MenuItem, ByVal e As EventArgs)
        If menu__Selected_Jobs.Count = 0 Then Exit Sub

        Dim iTech As String

        Dim F1 As New frm_Tech_Selection(Selected_MA.AutoNum, True)
        Dim l_New_MA As Long
        Select Case F1.ShowDialog
            Case DialogResult.OK, DialogResult.Yes
                iTech = F1.Selected_Tech.ID
                l_New_MA = F1.Selected_Tech.MA_ID
                ' For a Long, comparing with Nothing compares with 0.
                If l_New_MA <> Nothing Then
                    Dim xNew_MA__Title As String = Master_Account.MA_Mgr.Get_MA__Title__By_MA_ID(l_New_MA)
                    Dim New_Location As Location__Detail = Locations.Get_Location(F1.Selected_Tech.Master_Location_New)
                    If Not IsNothing(New_Location) Then


                        F1.Close()
                        F1.Dispose()

                        Me.gxDetails.Enabled = False
                        Dim X As ACall__Detail = menu__Selected_Jobs.Item(0)
                        ' The old MA ID is captured before X.MA_ID is overwritten, so the request
                        ' carries both the old ID and the new title.
                        Dim l_Old_MA As Long = X.MA_ID
                        X.TechID = iTech
                        X.MA_ID = l_New_MA
                        X.Loc_ID = New_Location.Loc_ID
                        X.Location = New_Location.Loc_Name
                        WCF_Engine.SendData(5110, WCF_Engine.Sections.Accounting, X.Loc_ID, Me.My_Page_ID, {X.Compile_v2, X.Source, xNew_MA__Title}, {3L, l_Old_MA}, {X.Call_UID})

                    End If 'End of the valid location

                End If 'End of valid MA Result
        End Select
        F1.Dispose()

    End Sub
    '2 types of edits... One is all the generic edits... where you pull the item and edit the data as a call_item... When everything is done.. the system acts ond updates the call(this is the most common way) 
    Private Sub Change_Call(Optional target_section As Integer = Nothing)
        ' Called with no argument from the grid double-click, which makes target_section 0. That
        ' always takes the editor branch, because the roll branch needs section 8.
        If menu__Selected_Jobs.Count = 0 OrElse IsNothing(menu__Selected_Jobs(0)) Then Exit Sub

        Dim selectedGridCall As ACall__Detail = menu__Selected_Jobs(0)

        Dim selectedLocation As Location.Location__Detail = Locations.Get_Location(selectedGridCall.Loc_ID)

        ' Without a location nothing happens, because the tax lookup and the editor both need it.
        If IsNothing(selectedLocation) Then Exit Sub

        Dim selectedSubArea As Sub_Areas.Area__Detail
        Dim selectedTaxArea As Accounting.Taxes.Tax_Detail = Nothing


        ' The tax area is found in a chain: location, then sub area, then tax area. Any missing
        ' link leaves selectedTaxArea as Nothing.
        selectedSubArea = Sub_Areas.Sub_Area_Mgr.Get_SubArea(selectedGridCall.Loc_ID, selectedGridCall.Sub_Area)

        If Not IsNothing(selectedSubArea) Then
            selectedTaxArea = selectedLocation.Tax_Areas__Get(selectedSubArea.Tax_Area)
        End If

        ' Fills Tax_Area only when it is empty, so a tax area already on the call is kept.
        If Not IsNothing(selectedTaxArea) AndAlso String.IsNullOrEmpty(selectedGridCall.Tax_Area) Then selectedGridCall.Tax_Area = selectedTaxArea.Compile

        ' The direct path runs only when the setting is on and the target is the surcharge. Its
        ' Select Case has only section 8, so inside this branch the prompt always runs.
        If Settingsx.Accounting.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem AndAlso target_section = 8 Then 'No Prompt And Roll


            Dim billed_UIDs As New List(Of Guid)

            Select Case target_section
                Case 8

                    ' The prompt is pre-filled with the current surcharge. Cancel or a blank entry
                    ' trims to empty and leaves before anything changes.
                    Dim t_Value As String = InputBox("Enter Surcharge Amount", "Change Surcharge And Roll", selectedGridCall.Charged_Surcharge.ToString).Trim
                    If String.IsNullOrEmpty(t_Value) Then Exit Sub

                    selectedGridCall.Charged_Surcharge = sDecimal(t_Value)

            End Select

            billed_UIDs.Add(selectedGridCall.Call_UID) 'Marking all as billed so they don't recalc again


            ' ReCal_Total is set before the thread starts, so it already holds the count (1 here)
            ' when ReCal__Thread begins.
            ReCal_Total = billed_UIDs.Count()
            Payroll.Roll_Labor(menu__Selected_Jobs(0), selectedLocation, selectedTaxArea, False)
            ' The UID list is passed as the thread's start parameter.
            Dim newSub As New Threading.Thread(AddressOf ReCal__Thread)
            newSub.Start(billed_UIDs)

        Else

            ' The New_Input handler is attached so calls created from inside the editor are also
            ' reported back.
            Dim newFrm As New frm_Digital_Accounting__Edit_Item(menu__Selected_Jobs(0), selectedLocation, target_section)
            AddHandler newFrm.New_Input, AddressOf frm_Digital_Accounting__Edit_Item__New_Input

            ' Only OK sends. The payload is the editor's Selected_Call, but Source, Loc_ID and
            ' Call_UID come from the grid's item.
            If newFrm.ShowDialog = DialogResult.OK Then 'Shows diaglogs and waits until the user is finished changing the call before continuing

                WCF_Engine.SendData(5105, WCF_Engine.Sections.Accounting, menu__Selected_Jobs(0).Loc_ID, My_Page_ID, {newFrm.Selected_Call.Compile_v2(), menu__Selected_Jobs(0).Source}, {1L}, {menu__Selected_Jobs(0).Call_UID})

            End If
            ' Disposed whatever the dialog result was.
            newFrm.Dispose()

        End If


    End Sub
    ''' <summary>
    ''' One prompt sets the same surcharge on every selected call. Each call gets the same tax-area
    ''' resolution as Change_Call, is passed to Roll_Labor and has its UID collected.
    ''' </summary>
    Private Sub Change_Calls(ByVal target_section As Integer)
        If menu__Selected_Jobs.Count = 0 OrElse IsNothing(menu__Selected_Jobs(0)) Then Exit Sub

        ' Blank or cancelled input stops the whole batch before any call is touched.
        Dim t_Value As String = InputBox("Enter Surcharge Amount for " & menu__Selected_Jobs.Count & " jobs", "", "").Trim
        If String.IsNullOrEmpty(t_Value) Then Exit Sub

        Dim t_Surcharge As Decimal = sDecimal(t_Value)


        Dim s_Array As New List(Of Guid)

        For Each cCall As ACall__Detail In menu__Selected_Jobs
            With cCall

                Dim t_Location As Location.Location__Detail = Locations.Get_Location(.Loc_ID)
                ' If a call's location is missing, the loop stops there. Calls before it keep
                ' their new surcharge and roll, but no recalculation thread is started.
                If IsNothing(t_Location) Then Exit Sub

                Dim t_Subarea As Sub_Areas.Area__Detail
                Dim t_TaxArea As Accounting.Taxes.Tax_Detail = Nothing


                t_Subarea = Sub_Areas.Sub_Area_Mgr.Get_SubArea(.Loc_ID, .Sub_Area)

                If Not IsNothing(t_Subarea) Then
                    t_TaxArea = t_Location.Tax_Areas__Get(t_Subarea.Tax_Area)
                End If

                If Not IsNothing(t_TaxArea) AndAlso String.IsNullOrEmpty(.Tax_Area) Then .Tax_Area = t_TaxArea.Compile

                cCall.Charged_Surcharge = t_Surcharge
                Accounting.Payroll.Roll_Labor(cCall, t_Location, t_TaxArea, False)
                s_Array.Add(cCall.Call_UID)
            End With
        Next


        ' The total matches the number of calls rolled, e.g. 5 selected calls give 5.
        ReCal_Total = s_Array.Count

        Dim newSub As New Threading.Thread(AddressOf ReCal__Thread)
        newSub.Start(s_Array)
    End Sub
    Private Sub frm_Digital_Accounting__Edit_Item__Send_Call(ByVal aCall As ACall__Detail)

    End Sub

#End Region

#Region "Personnel"
    ''' <summary>
    ''' Needs a selected tech. One specific ID returns silently.
    ''' </summary>
    Private Sub buttPersonnel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttPersonnel.Click

        If IsNothing(Selected_Tech) Then
            MsgBox("You must select someone.")
            Exit Sub
        End If

        If Selected_Tech.ID = "Lanmenix" Then Exit Sub

        ' Or is not short-circuiting, so both the access check and the job title test run. Either
        ' one grants access.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel) Or My_Settings.MeMe.JobTitle = 100 Then
            Personnel.Mgr.Open_Personnel()
            Personnel.Mgr.Per_Box.Load_This_Person(Selected_Tech.ID, 6)
        Else
            MsgBox("You do not have access to personnel.", , "Personnel")
        End If

    End Sub
#End Region

#Region "Animation"
    ''' <summary>
    ''' Each animation starts from LightGray with the counter reset, on a 10 ms timer.
    ''' </summary>
    Private Sub Start_Ani(ByVal iButton As Integer)
        mc_Button = iButton
        mc_Range = 0
        mc_Color = Color.LightGray

        tmrAnimation.Interval = 10
        tmrAnimation.Start()

    End Sub
    Private Sub tmrAnimation_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAnimation.Tick
        ' Each tick raises R and B by 1 only while they stay below 145, and G by 4 while it stays
        ' below 255. From LightGray (211,211,211), R and B never move, and G goes 215, 219 and so
        ' on to 251 on the tenth tick, then holds.
        mc_Range += 1I

        mc_Color = Color.FromArgb(If((mc_Color.R + 1) < 145, mc_Color.R + 1, mc_Color.R), _
                                  If((mc_Color.G + 4) < 255, mc_Color.G + 4, mc_Color.G), _
                              If((mc_Color.B + 1) < 145, mc_Color.B + 1, mc_Color.B))

        Select Case mc_Button
            Case 0 : rbUnconfirmed.BackColor = mc_Color
            Case 1 : rbPending.BackColor = mc_Color
            Case 2 : rbConfirmed.BackColor = mc_Color
            Case 3 : rbUnReported.BackColor = mc_Color
        End Select

        ' After 20 ticks the button goes back to its resting color: LightGray if checked,
        ' WhiteSmoke if not. An index outside 0 to 3 changes no button.
        If mc_Range = 20 Then
            tmrAnimation.Stop()

            Select Case mc_Button
                Case 0 : rbUnconfirmed.BackColor = If(rbUnconfirmed.Checked, Color.LightGray, Color.WhiteSmoke)
                Case 1 : rbPending.BackColor = If(rbPending.Checked, Color.LightGray, Color.WhiteSmoke)
                Case 2 : rbConfirmed.BackColor = If(rbConfirmed.Checked, Color.LightGray, Color.WhiteSmoke)
                Case 3 : rbUnReported.BackColor = If(rbUnReported.Checked, Color.LightGray, Color.WhiteSmoke)
            End Select
        End If
    End Sub

    Private Sub rbPending_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPending.CheckedChanged
    End Sub
    
    ''' <summary>
    ''' Confirms every job whose flag is Completed.
    ''' </summary>
    Private Sub buttConfirm_All_Pending_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttConfirm_All_Pending.Click
        Me.buttConfirm_All_Pending.Enabled = False

        Dim l_Loc_ID As Long = 0

        For Each Job As ACall__Detail In Working_Jobs
            If Job.Process_Flag = Accounting.Process_Flags.Completed Then
                Dim Comp_Disp As ACall__Detail = New ACall__Detail
                ' Works on a copy rebuilt from the compiled job, so the entry in Working_Jobs is
                ' not edited directly. The original is passed alongside.
                Comp_Disp.DeCompile_v2(Job.Compile_v2, True)
                Comp_Disp.Process_Flag = Accounting.Process_Flags.Confirmed
                l_Loc_ID = Comp_Disp.Loc_ID


                Change_This_Call(Comp_Disp, 17L, Job)
            End If
        Next


        ' l_Loc_ID ends as the last confirmed job's location. The follow-up request with the
        ' selected date range goes out only if some job was confirmed.
        If l_Loc_ID > 0 Then WCF_Engine.Send_Data__Phaseout(5140, l_Loc_ID, WCF_Engine.Sections.Accounting, Me.My_Page_ID, {IDSS.Date_TS.SDT(Me.Selected_Date__Start), IDSS.Date_TS.SDT(Me.Selected_Date__End)}, {Me.My_Page_ID}, Nothing)

    End Sub

    Private Sub gxDetails_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxDetails.MouseDoubleClick

        ' Needs a selected row whose CallUID is not Guid.Empty.
        If gxDetails.SelectedItems.Count = 0 Then Exit Sub
        Dim Call_UID As Guid = gxDetails.SelectedItems(0).GetRow.Cells.Item("CallUID").Value
        If Call_UID = Nothing Then Exit Sub





        Dim xCall As ACall__Detail

        ' Rebuilds the selection from every selected row. Rows whose UID get_Call cannot find are
        ' skipped.
        menu__Selected_Jobs.Clear()

        For Each Row As Janus.Windows.GridEX.GridEXSelectedItem In gxDetails.SelectedItems
            Call_UID = Row.GetRow.Cells.Item("CallUID").Value
            xCall = Me.get_Call(Call_UID)
            If Not IsNothing(xCall) Then menu__Selected_Jobs.Add(xCall)
        Next

        If menu__Selected_Jobs.Count = 0 Then Exit Sub

        Change_Call() 'Send info


    End Sub
#End Region

#Region "Insert"
    ''' <summary>
    ''' Needs at least one location. The tech ID is empty when no tech is selected.
    ''' </summary>
    Private Sub buttNewCall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttNewCall.MouseUp
        If Selected_Loc_IDs.Count = 0 Then
            MessageBox.Show("You must select a Location or a Location Group")
            Exit Sub
        End If

        Dim t_tech As String
        If IsNothing(Selected_Tech) Then
            t_tech = ""
        Else
            t_tech = Selected_Tech.ID
        End If


        Dim xLoc As Location.Location__Detail

        ' With one location the editor opens modelessly, dated from dtpFrom. With more, a context
        ' menu of locations appears at the mouse and menuInput__Select_Loc finishes the job.
        If Selected_Loc_IDs.Count = 1 Then

            xLoc = Locations.Get_Location(Selected_Loc_IDs.Item(0))

            Dim F1 As New frm_Digital_Accounting__Edit_Item(t_tech, xLoc, Me.dtpFrom.Value)
            AddHandler F1.New_Input, AddressOf frm_Digital_Accounting__Edit_Item__New_Input
            F1.Visible = True
            F1.BringToFront()
        Else
            Dim xContextMenu As New System.Windows.Forms.ContextMenu


            Dim newMenu As System.Windows.Forms.MenuItem

            For Each l_Loc_ID As Long In Selected_Loc_IDs
                xLoc = Locations.Get_Location(l_Loc_ID)
                ' Locations that cannot be found are left out of the menu. Each item's Tag holds
                ' its Loc_ID.
                If Not IsNothing(xLoc) Then
                    newMenu = xContextMenu.MenuItems.Add(xLoc.Loc_Name__Full, AddressOf menuInput__Select_Loc)
                    newMenu.Tag = xLoc.Loc_ID
                End If
            Next

            xContextMenu.Show(sender, e.Location)


        End If

    End Sub
    ''' <summary>
    ''' Acts only when the close packet's pay period falls within dtpFrom to dtpTo, with both ends
    ''' included.
    ''' </summary>
    Private Sub frm_Digital_Accounting__Edit_Item__New_Input(ByVal xCall As Calls.Call__Detail, ByVal cp As Calls.Call_Close__Packet)
        If dtpFrom.Value <= cp.Custome_PayPeroid AndAlso dtpTo.Value >= cp.Custome_PayPeroid Then
            ' As a side effect, with no tech selected the form adopts the call's direct tech as
            ' Selected_Tech.
            If IsNothing(Selected_Tech) Then Selected_Tech = Personnel.Mgr.Get_Per(xCall.Tech_Direct)
            If IsNothing(Selected_Tech) Then Exit Sub 'failed to get the info

            ' Sends only for the selected tech's own calls, and only when an MA ID (nonzero) is
            ' found for the location. The target table number goes as a string.
            If Selected_Tech.ID = xCall.Tech_Direct Then


                Dim t_Target_Table As Integer = Calls.DB_Shift.Get_Target_Table(cp.Custome_PayPeroid)
                Dim lMA_ID As Long = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(xCall.Loc_ID)

                If lMA_ID <> Nothing Then
                    WCF_Engine.SendData(5010, WCF_Engine.Sections.Accounting, Nothing, Me.My_Page_ID, {t_Target_Table.ToString}, {lMA_ID}, {xCall.Call_UID})
                End If

            End If
        End If


    End Sub
    Private Sub menuInput__Select_Loc(ByVal sender As Object, ByVal e As EventArgs)
        ' Reads the Loc_ID from the clicked item's Tag through late binding. Then it opens the
        ' editor the same way as the single-location path.
        Dim xLoc As Location.Location__Detail = Locations.Get_Location(sender.Tag)
        If IsNothing(xLoc) Then Exit Sub

        Dim t_tech As String
        If IsNothing(Selected_Tech) Then
            t_tech = ""
        Else
            t_tech = Selected_Tech.ID
        End If

        Dim F1 As New frm_Digital_Accounting__Edit_Item(t_tech, xLoc, Me.dtpFrom.Value)
        AddHandler F1.New_Input, AddressOf frm_Digital_Accounting__Edit_Item__New_Input
        F1.Visible = True
        F1.BringToFront()

    End Sub
    Private Sub buttNewCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttNewCall.Click

    End Sub
#End Region

#Region "Menu Strips"

    ''' <summary>
    ''' Flips the check mark, copies it into the setting and saves at once.
    ''' </summary>
    Private Sub TaxEverythingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxEverythingToolStripMenuItem.Click
        Me.TaxEverythingToolStripMenuItem.Checked = Not Me.TaxEverythingToolStripMenuItem.Checked
        Settingsx.Accounting.Tax_Everything = Me.TaxEverythingToolStripMenuItem.Checked
        Settingsx.Mgr.Save()
    End Sub

    Private Sub MainListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainListToolStripMenuItem.Click
        Export_PHASEOUT.v2(Me.gxDetails, "AccPayroll Pro Main List: " & Me.get_Selected_Tech_Name, Me.get_Selected_Range_Title, "", False, False, False, False)
    End Sub
    Private Sub PullDigitalInvoicesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PullDigitalInvoicesToolStripMenuItem.Click
        If IsNothing(Selected_Tech) Then
            MessageBox.Show("A tech is required to be selected")
            Exit Sub
        End If

        Me.Pull_Digital_Invoices()
    End Sub
    Private Sub TotalsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalsToolStripMenuItem.Click
        Export_PHASEOUT.v2(Me.gxDetails__Total, "AccPayroll Pro Main Totals: " & Me.get_Selected_Tech_Name, Me.get_Selected_Range_Title, "", False, False, False, False)
    End Sub
    Private Sub BreakdownTotalsrightSideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BreakdownTotalsrightSideToolStripMenuItem.Click
        Export_PHASEOUT.v2(Me.gxSide_Totals, "AccPayroll Pro Main List: " & Me.get_Selected_Tech_Name, Me.get_Selected_Range_Title, "", False, False, False, False)
    End Sub
    ''' <summary>
    ''' Joins the date range button text and the tech name, so with no tech it ends in " - ".
    ''' </summary>
    Private Function get_Selected_Range_Title() As String
        Return Me.buttDate_Range.Text & " - " & Me.get_Selected_Tech_Name
    End Function
    ''' <summary>
    ''' A location pull clears Selected_Tech, so its lists are exported without a tech name.
    ''' </summary>
    Private Function get_Selected_Tech_Name() As String
        Return If(IsNothing(Me.Selected_Tech), "", Me.Selected_Tech.Get_Name)
    End Function
    Private Sub paymentMI_Cash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles paymentMI_Cash.Click, paymentMI_Check.Click, paymentMI_Credit.Click, paymentMI_Accounts.Click
        ' The second = is a comparison, so Checked becomes Not Checked: a toggle that is
        ' late-bound on whichever of the four payment items was clicked. The list and filters then
        ' refresh.
        sender.Checked = sender.Checked = False

        Refresh_Detail_List(False, False)
        Filter_Check__Refresh()
    End Sub
#End Region
End Class
