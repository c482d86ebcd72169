' Backs the accounting form's call list, settings, expenses, deposits and to-do window. A
' right-click on lvCalls rebuilds its context menu from the loaded calls (Working_Detail), the
' user's locations (Locs), accounts (Acc), personnel (Personnel_OLD_LIST) and the current view,
' and adds an editor for the column that was clicked. Save_Settings disables both save buttons and
' sends the compiled settings out; only Changes_Saved or Changes_NotSaved enable them again.
' Start_Ani and tmrAnimation_Tick share the mc_ fields, so Start_Ani has to run first to choose
' the button and reset the tick count. Load_ToDO creates the to-do form once, and the date pickers
' then keep its labels current.
Imports System.Math
Imports System.Net.Mail
Imports Janus.Windows.GridEX


Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On a right-click, builds a new context menu for the clicked call and column. The menu is
    ''' cleared first, so any early exit below leaves lvCalls with no menu rather than the one from
    ''' an earlier click.
    ''' </summary>
    Private Sub lvCalls_MouseUp(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseUp
        If e.Button = MouseButtons.Right Then
            lvCalls.ContextMenu = Nothing

            ' Working_Detail is used from index 1 upward, so an upper bound of 0 means no calls
            ' are loaded.
            If Working_Detail.GetUpperBound(0) = 0 Then Exit Sub
            If lvCalls.SelectedItems.Count = 0 Then Exit Sub

            Dim i As Integer

            ' Two "Change Account" menus with the same items are built so that the column-specific
            ' section and the "Change ?" submenu each get their own MenuItem instance.
            Dim mnu_ChangeAccount_Charge As New MenuItem("Change Account")

            Dim mnu_ChangeAccount_NO_Charge As New MenuItem("Change Account")

            mnu_ChangeAccount_Charge.MenuItems.Add("", AddressOf ChangeAccount)
            mnu_ChangeAccount_NO_Charge.MenuItems.Add("", AddressOf ChangeAccount)

            mnu_ChangeAccount_Charge.MenuItems.Add("Charge Account", AddressOf ChangeAccount)
            mnu_ChangeAccount_NO_Charge.MenuItems.Add("Charge Account", AddressOf ChangeAccount)

            Dim iCall As Integer
            ' Finds the clicked call by comparing the row's column 17 text, converted with CLng,
            ' against each call's Index. CLng raises an exception if that cell is not numeric.
            For iCall = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(iCall).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then Exit For
            Next
            ' With no match the For loop finishes one past the upper bound, so it falls back to
            ' entry 1. For example, with 5 calls and no match, iCall ends at 6 and is reset to 1.
            If iCall > Working_Detail.GetUpperBound(0) Then iCall = 1

            Dim iLoc As Integer
            ' Matches the call's location name against the user's locations. If the name is not
            ' found, iLoc ends one past the upper bound and the branch below runs.
            For iLoc = 1 To Locs.Location.GetUpperBound(0)
                If Working_Detail(iCall).Location = Locs.Location(iLoc).Loc_Name Then Exit For
            Next
            If iLoc > Locs.Location.GetUpperBound(0) Then
                '' CALL SET TO LOCATION YOU ARE NOT ASSIGNED TO, ALLOW MGR TO MOVE
                Dim iNew As Integer

                ' Builds a numbered list such as "1   =   Name" for the prompt. Val turns a
                ' cancelled or non-numeric reply into 0, which the range check then rejects.
                Dim sGUI As String = ""
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    sGUI &= iLoc & "   =   " & Locs.Location(iLoc).Loc_Name & vbCrLf
                Next
                iNew = Val(InputBox("This call is set for a location you are not assigned to,  enter the number you want to set the location." & vbCrLf & "Location: " & Working_Detail(iCall).Location & vbCrLf & vbCrLf & sGUI & vbCrLf & vbCrLf))

                ' Only numbers from 1 to the location count are accepted. The method exits either
                ' way without showing a menu, so the user has to right-click again after the
                ' location has been reassigned.
                If iNew > 0 And iNew <= Locs.Location.GetUpperBound(0) Then
                    Working_Detail(iCall).Location = Locs.Location(iNew).Loc_Name
                    Exit Sub

                End If
                Exit Sub
            End If
            ' Acc is walked from index 0, unlike the other arrays here. Only accounts tied to this
            ' location's ID_Num with an Account_Type above 1 are offered, in both account menus.
            For i = 0 To Acc.GetUpperBound
                If Acc.Accounts(i).Loc_ID__OLD = Locs.Location(iLoc).ID_Num And Acc.Accounts(i).Account_Type > 1 Then
                    mnu_ChangeAccount_Charge.MenuItems.Add(Acc.Accounts(i).Account_Name, AddressOf ChangeAccount)
                    mnu_ChangeAccount_NO_Charge.MenuItems.Add(Acc.Accounts(i).Account_Name, AddressOf ChangeAccount)

                End If
            Next

            ' Works out which column the mouse is over by walking the columns in display order
            ' (DisplayIndex 0, 1, 2 …) and adding up their widths until the total reaches e.X. For
            ' example, with widths 100, 80 and 120 and e.X = 150, the total is 100 after the first
            ' column and 180 after the second, so cCH is the column shown second. If e.X lies past
            ' every column, cCH keeps the last column enumerated.
            Dim iC As Byte = 0
            Dim iX As Integer = 0
            Dim cCH As New ColumnHeader
            Do Until iC = lvCalls.Columns.Count
                For Each cCH In lvCalls.Columns
                    If cCH.DisplayIndex = iC Then
                        iC += 1
                        iX += cCH.Width
                        If e.X <= iX Then
                            Exit Do
                        End If
                    End If
                Next
            Loop

            Dim ctxCall As New ContextMenu

            ' Any Current_View value other than 0 to 3 adds neither the confirm item nor the
            ' unconfirm item.
            Select Case Current_View
                Case Is = 0 '' Unconfirmed
                    ctxCall.MenuItems.Add("Confirm Call(s)", AddressOf ConfirmCalls)
                Case Is = 1 '' Pending
                    ctxCall.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)
                Case Is = 2 '' Confirmed
                    ctxCall.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)
                Case Is = 3 '' Deposits
                    ctxCall.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)

            End Select

            ' The column's Index is its position in the Columns collection, not its display
            ' position. This lets the Select below keep mapping to the right editor even when the
            ' columns have been reordered.
            Dim sCH As String = cCH.Index & ""
            Dim mnu_Status As New MenuItem("Change Status")
            mnu_Status.MenuItems.Add("Complete", AddressOf ChangeStatus_Complete)
            mnu_Status.MenuItems.Add("Cancel", AddressOf ChangeStatus_Cancel)
            mnu_Status.MenuItems.Add("GOA", AddressOf ChangeStatus_GOA)
            mnu_Status.MenuItems.Add("VOID", AddressOf ChangeStatus_VOID)

            Dim mnu_Task As New MenuItem("Change Task")
            mnu_Task.MenuItems.Add("CDU", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("EDU.CDU", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("EDU.Pick", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Pick", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Tire", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Jump", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Gas", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Auto.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Bus.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Res.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("MDuty", AddressOf ChangeTask)

            Dim mnu_TC As New MenuItem("Change TC")
            mnu_TC.MenuItems.Add("1", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("2", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("3", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("4", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("5", AddressOf ChangeTC)

            Dim mnu_Tech1 As New MenuItem("Change Tech")
            Dim mnu_Tech2 As New MenuItem("Change Tech")

            Dim mnuItem As MenuItem
            ' Each tech is created twice, once for each Change Tech menu. Each item carries the
            ' person's ID in Name, separate from the "name   (displayed ID)" text.
            For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                mnuItem = New MenuItem(Personnel_OLD_LIST(i).Per_Name & "   (" & Personnel_OLD_LIST(i).Displayed_ID & ")", AddressOf ChangeTech)
                mnu_Tech1.MenuItems.Add(mnuItem)
                mnuItem.Name = Personnel_OLD_LIST(i).ID

                mnuItem = New MenuItem(Personnel_OLD_LIST(i).Per_Name & "   (" & Personnel_OLD_LIST(i).Displayed_ID & ")", AddressOf ChangeTech)
                mnu_Tech2.MenuItems.Add(mnuItem)
                mnuItem.Name = Personnel_OLD_LIST(i).ID

            Next

            ctxCall.MenuItems.Add("-")

            ' Column indexes 13, 17 to 20, 22, 24 and anything above 25 get no column-specific
            ' entry, so only the general items follow.
            Select Case sCH
                Case Is = "0" '' Name

                    ctxCall.MenuItems.Add("Change Name", AddressOf ChangeCustomerName)

                    ctxCall.MenuItems.Add("-")

                Case Is = "3" '' Invoice

                    ctxCall.MenuItems.Add("Change Invoice", AddressOf ChangeInvoice)

                    ctxCall.MenuItems.Add("-")

                Case Is = "1" '' Date(s)

                    ctxCall.MenuItems.Add("Change Date(s)", AddressOf ChangeDates)

                    ctxCall.MenuItems.Add("-")

                Case Is = "2" '' Task

                    ctxCall.MenuItems.Add(mnu_Task)

                    ctxCall.MenuItems.Add("-")

                Case Is = "4" '' PayType

                    ctxCall.MenuItems.Add("Change PayType", AddressOf ChangePayment)

                    ctxCall.MenuItems.Add("-")

                Case Is = "5" '' Account

                    ' The account editor and its separator appear only when the call's account is
                    ' not one that Account__Is_National reports as true.
                    If Not Account__Is_National(Working_Detail(iCall).Account) Then

                        ctxCall.MenuItems.Add(mnu_ChangeAccount_Charge)

                        ctxCall.MenuItems.Add("-")

                    End If
                Case Is = "6" '' TC

                    ctxCall.MenuItems.Add(mnu_TC)

                    ctxCall.MenuItems.Add("-")

                Case Is = "7" '' BasePay

                    ctxCall.MenuItems.Add("Change Base Pay", AddressOf ChangeBasePay)

                    ctxCall.MenuItems.Add("-")

                Case Is = "8" '' OOA

                    ctxCall.MenuItems.Add("Change OOA", AddressOf ChangeOOA)

                    ctxCall.MenuItems.Add("-")

                Case Is = "9" '' Holiday

                    ctxCall.MenuItems.Add("Change Hol/Haz", AddressOf ChangeHolHaz)

                    ctxCall.MenuItems.Add("-")

                Case Is = "10" '' Tax

                    ctxCall.MenuItems.Add("Change Tax", AddressOf ChangeTax)

                    ctxCall.MenuItems.Add("-")

                Case Is = "11" '' Parts Charged

                    ctxCall.MenuItems.Add("Change Parts", AddressOf ChangeParts)

                    ctxCall.MenuItems.Add("-")

                Case Is = "12" '' Labor Charged

                    ctxCall.MenuItems.Add("Change Labor", AddressOf ChangeLabor)

                    ctxCall.MenuItems.Add("-")

                Case Is = "14" '' Status

                    ctxCall.MenuItems.Add(mnu_Status)

                    ctxCall.MenuItems.Add("-")

                Case Is = "15" '' Tech1

                    ctxCall.MenuItems.Add(mnu_Tech1)

                    ctxCall.MenuItems.Add("-")

                Case Is = "16" '' Notes

                    ctxCall.MenuItems.Add("Change Notes", AddressOf ChangeNote)

                    ctxCall.MenuItems.Add("-")

                Case Is = "21" '' Surcharge

                    ctxCall.MenuItems.Add("Change Surcharge", AddressOf Change_Surcharge)

                    ctxCall.MenuItems.Add("-")

                Case Is = "23" '' Location

                    ctxCall.MenuItems.Add("Change Location", AddressOf Change_Location)

                    ctxCall.MenuItems.Add("-")

                Case Is = "25" '' Cost of Goods

                    ctxCall.MenuItems.Add("Change Cost of Goods", AddressOf Change__Cost_of_Goods)

                    ctxCall.MenuItems.Add("-")

            End Select

            Dim mnuGr As New MenuItem("Change ?")

            Dim mnuT__Adjust_Pay As New MenuItem("Adjust Pay")

            Dim mnuR__Remove As New MenuItem("*Remove*")
            ' x and y are two copies of the same adjustment list. Each copy is split separately
            ' with Cut at the same delimiter, one feeding the apply items and the other the remove
            ' items. The loop ends only when x is empty, so it depends on Cut shortening x on each
            ' call.
            Dim x As String = Locs.Location(iLoc).Pay_Adjustments
            Dim y As String = Locs.Location(iLoc).Pay_Adjustments
            mnuT__Adjust_Pay.MenuItems.Add("Clear Selected", AddressOf Apply_Pay_Adjustment)
            mnuT__Adjust_Pay.MenuItems.Add("-")
            Do Until x = ""
                mnuT__Adjust_Pay.MenuItems.Add(Cut(x, "iA8,"), AddressOf Apply_Pay_Adjustment)
                mnuR__Remove.MenuItems.Add(Cut(y, "iA8,"), AddressOf Remove_Pay_Adjustment)
            Loop

            mnuT__Adjust_Pay.MenuItems.Add("-")

            mnuT__Adjust_Pay.MenuItems.Add("*Add New*", AddressOf New_Pay_Adjustment)

            mnuT__Adjust_Pay.MenuItems.Add(mnuR__Remove)

            mnuGr.MenuItems.Add(mnuT__Adjust_Pay)

            Dim iNum As Integer = 0

            Dim mnuAuth_Adjustment As New MenuItem("Auth Adjustment")
            ' The call's existing authorised adjustments are listed under a "*Remove*" label that
            ' has no handler. Each listed item is bound to the remove handler, and iNum counts
            ' them.
            If Not Working_Detail(iCall).Auth_Adj = "" Then
                mnuAuth_Adjustment.MenuItems.Add("*Remove*")

                x = Working_Detail(iCall).Auth_Adj
                Do Until x = ""
                    Dim theAA As New IDSS.Auth_Adjustment
                    theAA.Decompile(x)
                    ' The label shows " (Adj Labor)" when Affect_Gross is set. A percentage amount
                    ' is shown as it is stored, and any other amount is formatted as currency.
                    mnuAuth_Adjustment.MenuItems.Add(theAA.Title & IIf(theAA.Affect_Gross, " (Adj Labor): " & IIf(theAA.Amt_Percentage, theAA.Amount, CMv(theAA.Amount).ToString("c")), ": " & IIf(theAA.Amt_Percentage, theAA.Amount, CMv(theAA.Amount).ToString("c"))), AddressOf Change__Auth_Adjustment__Remove)

                    iNum += 1
                Loop
                mnuAuth_Adjustment.MenuItems.Add("-")

            End If

            ' A call can carry at most four adjustments; at four or more only "Limit Reached" is
            ' shown. With none defined in Auth_Adjustments, a setup hint replaces the list.
            If iNum < 4 Then
                If Auth_Adjustments.Count = 0 Then
                    mnuAuth_Adjustment.MenuItems.Add("Setup required under settings")
                Else
                    mnuAuth_Adjustment.MenuItems.Add("*Assign*")

                    For Each AA As IDSS.Auth_Adjustment In Auth_Adjustments
                        mnuAuth_Adjustment.MenuItems.Add(AA.Title & IIf(AA.Affect_Gross, " (Adj Labor)", ""), AddressOf Change__Auth_Adjustment)
                    Next
                End If
            Else
                mnuAuth_Adjustment.MenuItems.Add("Limit Reached")
            End If


            mnuGr.MenuItems.Add(mnuAuth_Adjustment)

            mnuGr.MenuItems.Add("Change Surcharge", AddressOf Change_Surcharge)

            mnuGr.MenuItems.Add("Change Name", AddressOf ChangeCustomerName)

            mnuGr.MenuItems.Add("Change Invoice", AddressOf ChangeInvoice)

            mnuGr.MenuItems.Add("Change Date(s)", AddressOf ChangeDates)

            ' The Task, TC and Status submenus are rebuilt as new instances here, because the
            ' earlier ones may already have been placed in the column-specific section.
            mnu_Task = New MenuItem("Change Task")
            mnu_Task.MenuItems.Add("CDU", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("EDU.CDU", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("EDU.Pick", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Pick", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Tire", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Jump", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Gas", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Auto.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Bus.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("Res.LS", AddressOf ChangeTask)
            mnu_Task.MenuItems.Add("MDuty", AddressOf ChangeTask)
            mnuGr.MenuItems.Add(mnu_Task)

            mnuGr.MenuItems.Add("Change PayType", AddressOf ChangePayment)

            ' The same account check as the column-specific section applies to the general account
            ' submenu.
            If Not Account__Is_National(Working_Detail(iCall).Account) Then mnuGr.MenuItems.Add(mnu_ChangeAccount_NO_Charge)

            mnu_TC = New MenuItem("Change TC")
            mnu_TC.MenuItems.Add("1", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("2", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("3", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("4", AddressOf ChangeTC)
            mnu_TC.MenuItems.Add("5", AddressOf ChangeTC)
            mnuGr.MenuItems.Add(mnu_TC)

            mnuGr.MenuItems.Add("Change Base Pay", AddressOf ChangeBasePay)

            mnuGr.MenuItems.Add("Change OOA", AddressOf ChangeOOA)

            mnuGr.MenuItems.Add("Change Hol/Haz", AddressOf ChangeHolHaz)

            mnuGr.MenuItems.Add("Change Tax", AddressOf ChangeTax)

            mnuGr.MenuItems.Add("Change Parts", AddressOf ChangeParts)

            mnuGr.MenuItems.Add("Change Labor", AddressOf ChangeLabor)

            mnu_Status = New MenuItem("Change Status")
            mnu_Status.MenuItems.Add("Complete", AddressOf ChangeStatus_Complete)
            mnu_Status.MenuItems.Add("Cancel", AddressOf ChangeStatus_Cancel)
            mnu_Status.MenuItems.Add("GOA", AddressOf ChangeStatus_GOA)
            mnu_Status.MenuItems.Add("VOID", AddressOf ChangeStatus_VOID)
            mnuGr.MenuItems.Add(mnu_Status)

            mnuGr.MenuItems.Add("Change Location", AddressOf Change_Location)

            mnuGr.MenuItems.Add(mnu_Tech2)

            mnuGr.MenuItems.Add("Change Notes", AddressOf ChangeNote)

            mnuGr.MenuItems.Add("Change Cost of Goods", AddressOf Change__Cost_of_Goods)

            ctxCall.MenuItems.Add(mnuGr)

            ctxCall.MenuItems.Add("-")

            ' Both pay recalculation items are disabled while Location__Mode is True.
            ctxCall.MenuItems.Add("Re-Cal Pay", AddressOf ReCal_Pay_Selected).Enabled = IIf(Location__Mode, False, True)

            ctxCall.MenuItems.Add("Re-Cal LS Pay", AddressOf ReCal_Pay_LS_Selected).Enabled = IIf(Location__Mode, False, True)

            ctxCall.MenuItems.Add("-")

            ctxCall.MenuItems.Add("Change Call", AddressOf ChangeCall)

            ctxCall.MenuItems.Add("-")

            ctxCall.MenuItems.Add("Fetch Call", Sub()
                                                    Show_Call()
                                                End Sub)

            ctxCall.MenuItems.Add("-")

            ctxCall.MenuItems.Add("Mark Call(s) Unreported", AddressOf UnreportedCalls)

            ' The menu is assigned on each mouse-up, so it reflects the row and column of this
            ' click only.
            lvCalls.ContextMenu = ctxCall

        End If

    End Sub

    ''' <summary>
    ''' Returns True only for two exact account names. Users whose JobTitle is 100 always get False,
    ''' so the account editors are offered to them for every account.
    ''' </summary>
    Private Function Account__Is_National(Account_Name As String) As Boolean

        If My_Settings.MeMe.JobTitle = 100 Then Return False

        Select Case Account_Name
            Case Is = "Lowe's Phone"
                Return True
            Case Is = "Lowe's Fax"
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Swaps the deposits panel and the call list so that exactly one of them is visible.
    ''' </summary>
    Private Sub cbDeposits_CheckedChanged(sender As Object, e As EventArgs) Handles cbDeposits.CheckedChanged
        If cbDeposits.Checked Then
            pDeposits.Visible = True
            lvCalls.Visible = False
        Else
            pDeposits.Visible = False
            lvCalls.Visible = True
        End If
    End Sub

    Private Sub buttSaveSettings_Click(sender As Object, e As EventArgs) Handles buttSaveSettings.Click, buttSaveChanges2.Click
        Save_Settings()

    End Sub

    ''' <summary>
    ''' Both save buttons show "Saving..." and are disabled. Nothing in this method enables them
    ''' again; that is left to Changes_Saved or Changes_NotSaved. The compiled settings go out as a
    ''' Save_User_Settings request in the Personnel section, with the remaining arguments empty or
    ''' zero.
    ''' </summary>
    Private Sub Save_Settings()
        buttSaveSettings.Text = "Saving..."
        buttSaveSettings.Enabled = False

        buttSaveChanges2.Text = "Saving..."
        buttSaveChanges2.Enabled = False

        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Send_Methods.Save_User_Settings, My_Settings.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Personnel, My_Page_ID)

    End Sub

    ''' <summary>
    ''' Public so the save can be finished from outside the form. It differs from Changes_NotSaved
    ''' only in the button text.
    ''' </summary>
    Public Sub Changes_Saved()
        buttSaveSettings.Text = "Saved"
        buttSaveSettings.Enabled = True

        buttSaveChanges2.Text = "Saved"
        buttSaveChanges2.Enabled = True
    End Sub

    Public Sub Changes_NotSaved()
        buttSaveSettings.Text = "Save"
        buttSaveSettings.Enabled = True

        buttSaveChanges2.Text = "Save"
        buttSaveChanges2.Enabled = True
    End Sub

    ''' <summary>
    ''' Prompts in order for the date, the amount, the tech check, the comments and a confirmation,
    ''' and any failed step ends the method. The date is pre-filled with today's month and day as
    ''' two digits each, followed by the year, and must pass Fix_Date, which also supplies cDate.
    ''' </summary>
    Private Sub buttNewExpense_Click(sender As Object, e As EventArgs) Handles buttNewExpense.Click
        Dim [cDate] As DateTime

        If Not Fix_Date(InputBox("Enter Date of Expense" & vbCrLf & "MM/DD/YY" & vbCrLf & "MMDDYY", "New Expense", Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Year, "00")).Trim, [cDate]) Then

            MessageBox.Show("Invalid Date", "New Expense", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        Dim Amount As Double

        ' Val returns 0 for empty or non-numeric input, and that is rejected below. Negative
        ' amounts are accepted.
        Amount = Val(InputBox("Enter Amount", "New Expense"))

        If Amount = 0.0 Then

            MessageBox.Show("Amount can not be zero", "New Expense", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        ' Person_Used indexes Personnel_OLD_LIST from 1, so 0 means no tech is selected.
        If Person_Used = 0 Then

            MessageBox.Show("You must select a tech before adding a new deposit.", "New Expense", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        Dim Per_ID As String

        Per_ID = Personnel_OLD_LIST(Person_Used).ID

        Dim Comments As String

        Comments = InputBox("Enter comments/reason for this expense", "Expense").Trim

        Dim R As DialogResult

        R = MessageBox.Show("Insert Expense?" & vbCrLf & vbCrLf & "Tech: " & Personnel_OLD_LIST(Person_Used).Displayed_ID & vbCrLf & "Expense Date: " & [cDate].Date & vbCrLf & "Pay Period: " & dtpFrom.Value.Date & vbCrLf & "Amount: " & String.Format("{0:c}", Amount), "New Expense", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Only Yes sends the expense; No and Cancel do nothing.
        If R = Windows.Forms.DialogResult.Yes Then

            '' 083   First I need to send the Expense to the server.
            TCP_Con.Send_Data("08301" & Per_ID & "<" & Amount & "<" & [cDate] & "<" & dtpFrom.Value & "<" & Comments)
            ' The message has the prefix "08301", followed by the tech ID, amount, expense date,
            ' pay-period start (dtpFrom) and comments, separated by "<". The button stays disabled
            ' after sending.
            buttNewExpense.Enabled = False

        End If


    End Sub

    Private Sub tc2_TabIndexChanged(sender As Object, e As EventArgs) Handles tc2.TabIndexChanged
    End Sub

    ''' <summary>
    ''' The first call creates the to-do form, fills its pay-period and date labels, and loads it
    ''' with Refresh_All. Later calls only restore and focus the existing form.
    ''' </summary>
    Private Sub Load_ToDO()

        If frm_ToDo Is Nothing Then
            frm_ToDo = New frm_Accounting_ToDo
            frm_ToDo.Visible = True
            With frm_ToDo
                .tslblPP.Text = cmbPP.Text
                .tslblStart.Text = dtpFrom.Value
                .tslblEnd.Text = dtpTo.Value
                .Refresh_All()
            End With
        Else
            frm_ToDo.Visible = True
            frm_ToDo.WindowState = FormWindowState.Normal
            frm_ToDo.Focus()
        End If

    End Sub

    Private Sub buttToDO_Click(sender As Object, e As EventArgs) Handles buttToDo.Click
        Load_ToDO()
    End Sub

    ''' <summary>
    ''' Sets up a short highlight on one of the four view buttons (0 Unconfirmed, 1 Pending, 2
    ''' Confirmed, 3 Unreported). The timer fires every 10 ms and stops itself after 20 ticks.
    ''' </summary>
    Private Sub Start_Ani(iButton As Integer)
        mc_Button = iButton
        mc_Range = 0
        mc_Color = System.Drawing.Color.LightGray
        tmrAnimation.Interval = 10
        tmrAnimation.Start()
    End Sub

    Private Sub tmrAnimation_Tick(sender As Object, e As EventArgs) Handles tmrAnimation.Tick
        With mc_Color
            mc_Range += 1
            ' Each channel steps up only while it stays under its cap. Starting from LightGray
            ' (211, 211, 211), red and blue are already above 144 and stay put, while green rises
            ' by 4 per tick until 251, where one more step would exceed 254. The result is a green
            ' tint.
            mc_Color = Color.FromArgb(IIf(.R + 1 > 144, .R, .R + 1), IIf(.G + 4 > 254, .G, .G + 4), IIf(.B + 1 > 144, .B, .B + 1))
            Select Case mc_Button
                Case Is = 0
                    rbUnconfirmed.BackColor = mc_Color
                Case Is = 1
                    rbPending.BackColor = mc_Color
                Case Is = 2
                    rbConfirmed.BackColor = mc_Color
                Case Is = 3
                    rbUnReported.BackColor = mc_Color
            End Select
            ' On the 20th tick the button goes back to LightGray if it is checked, or WhiteSmoke
            ' if not.
            If mc_Range = 20 Then
                tmrAnimation.Stop()
                Select Case mc_Button
                    Case Is = 0
                        rbUnconfirmed.BackColor = IIf(rbUnconfirmed.Checked, System.Drawing.Color.LightGray, Color.WhiteSmoke)
                    Case Is = 1
                        rbPending.BackColor = IIf(rbPending.Checked, System.Drawing.Color.LightGray, Color.WhiteSmoke)
                    Case Is = 2
                        rbConfirmed.BackColor = IIf(rbConfirmed.Checked, System.Drawing.Color.LightGray, Color.WhiteSmoke)
                    Case Is = 3
                        rbUnReported.BackColor = IIf(rbUnReported.Checked, System.Drawing.Color.LightGray, Color.WhiteSmoke)
                End Select
            End If
        End With

    End Sub

    ''' <summary>
    ''' Keeps the to-do form's date labels in step with both pickers, but only once that form
    ''' exists.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(sender As Object, e As EventArgs) Handles dtpFrom.ValueChanged, dtpTo.ValueChanged
        If frm_ToDo Is Nothing Then

        Else
            With frm_ToDo
                .tslblStart.Text = dtpFrom.Value
                .tslblEnd.Text = dtpTo.Value
            End With
        End If
    End Sub

    Private Sub txtComments_TextChanged(sender As Object, e As EventArgs) Handles txtComments.TextChanged
        ' Enabling only while the box has focus means text loaded by code does not enable the
        ' update button; only typing does.
        If txtComments.Focused Then buttUpdateComments.Enabled = True
    End Sub

    ''' <summary>
    ''' Selected_Deposit of 0 means no deposit is selected. Any exception from the service call is
    ''' caught and leaves Complete False, so the error message is shown.
    ''' </summary>
    Private Sub buttUpdateComments_Click(sender As Object, e As EventArgs) Handles buttUpdateComments.Click
        If Selected_Deposit = 0 Then
            Exit Sub
        End If

        Dim Complete As Boolean = False
        Try
            Complete = ws_torbeRia.Deposits_Expenses__Update_Comments("YOUR_WS_KEY", txtComments.Text.Trim, Selected_Deposit)

        Catch ex As Exception

        End Try

        If Complete Then
            ' On success, the first selected deposit row's column 8 is updated to match, without
            ' reloading the list.
            lvDeposits.SelectedItems(0).SubItems(8).Text = txtComments.Text
            buttUpdateComments.Enabled = False
            MessageBox.Show("Comments Updated", "Update Comments")
        Else
            MessageBox.Show("Error Updating Comments", "Update Comments")
        End If


    End Sub

    ''' <summary>
    ''' The checkbox state is written to the user settings and saved at once on every change.
    ''' </summary>
    Private Sub cbGlobalPLT_CheckedChanged(sender As Object, e As EventArgs) Handles cbGlobalPLT.CheckedChanged
        My.Settings.Acc__Parts_Labor_Tax = cbGlobalPLT.Checked
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Recalculates every locksmith call in the current view. Process_Flag is compared with
    ''' Current_View so that calls in other views are not touched. Each call is marked Changed and
    ''' its BasePay is cleared before Calculate_Pay runs, and the list is refreshed after the loop.
    ''' </summary>
    Private Sub buttReCalLS_Click(sender As Object, e As EventArgs) Handles buttReCalLS.Click
        For i As Integer = 1 To Working_Detail.GetUpperBound(0)
            If Task_Is_Locksmith(Working_Detail(i).Task) Then
                If Working_Detail(i).Process_Flag = Current_View Then
                    Working_Detail(i).Changed = True
                    Working_Detail(i).BasePay = 0
                    Calculate_Pay(i, True)
                End If
            End If
        Next
        Refresh_Changes()
        Refresh_DetailList()
    End Sub

    Private Sub buttAuthAdj_Click(sender As Object, e As EventArgs) Handles buttAuthAdj.Click

    End Sub

    ''' <summary>
    ''' Opens on any mouse button, at the click point relative to the button. Concatenating with ""
    ''' turns a missing Auth_Adjustments setting into an empty string, so the loop simply does
    ''' nothing. The listed titles and the header have no handlers; only "*Add New*" and the
    ''' "*Remove*" submenu act.
    ''' </summary>
    Private Sub buttAuthAdj_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAuthAdj.MouseUp
        Dim ctxAuthAdj As New ContextMenu

        ctxAuthAdj.MenuItems.Add("Auth Adjustments")

        Dim mnuRemove As New MenuItem("*Remove*")

        Dim x As String = My.Settings.Auth_Adjustments & ""

        If Not x = "" Then ctxAuthAdj.MenuItems.Add("-")

        Do Until x = ""
            Dim theAA As New IDSS.Auth_Adjustment
            theAA.Decompile(x)

            ctxAuthAdj.MenuItems.Add(theAA.Title & IIf(theAA.Affect_Gross, " (Adj Labor)", ""))

            mnuRemove.MenuItems.Add(theAA.Title, AddressOf Remove_Auth_Adjustment)
        Loop


        ctxAuthAdj.MenuItems.Add("-")


        ctxAuthAdj.MenuItems.Add("*Add New*", AddressOf New_Auth_Adjustment)
        ctxAuthAdj.MenuItems.Add(mnuRemove)

        ctxAuthAdj.Show(CType(sender, Control), e.Location)
    End Sub


End Class
