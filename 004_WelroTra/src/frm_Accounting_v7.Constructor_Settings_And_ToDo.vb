Imports System.Math
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While nonzero, a right-click on the calls list shows only a notice instead of the edit menu,
    ''' so no edit can start during an update.
    ''' </summary>
    Dim Updating As Byte = 0

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Open Calls Panel"

    ''' <summary>
    ''' Builds and shows the call menu only for the right button. It exits with no menu when no jobs
    ''' are loaded, nothing is selected, or the selected row's call can't be found.
    ''' </summary>
    Private Sub lvCalls_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvCalls.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Updating > 0 Then
                Dim CntMenu As New ContextMenu
                CntMenu.MenuItems.Add("Updating Call In Progress")
                CntMenu.Show(sender, e.Location)
                Exit Sub
            End If
            ' Leaves the list view with no attached menu of its own; every menu here is shown
            ' explicitly with Show.
            lvCalls.ContextMenu = Nothing



            If Working_Jobs.Count = 0 Then Exit Sub
            If lvCalls.SelectedItems.Count = 0 Then Exit Sub
            ' Only the first selected row is used to find the call, through the text in subitem
            ' 30. The menu's handlers may still act on every selected row.
            Dim aCall As IDSS.Accounting.ACall__Detail = get_Job(sGuid(lvCalls.SelectedItems(0).SubItems(30).Text))
            If IsNothing(aCall) = True Then Exit Sub


            Dim Loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(aCall.Location)

            Dim iLoc As Integer
            ' When the call's location isn't one the user is assigned to, no edit menu is offered.
            ' The user can only pick a location by number, and Val of an empty or cancelled entry
            ' gives 0, which leaves the call unchanged.
            If IsNothing(Loc) = True Then
                Dim List As String = ""


                ' Numbered from 1, as Locs.Location holds Loc_List's entries from index 1.
                For Each pLoc In IDSS.Location.Locations.Loc_List
                    iLoc += 1
                    List &= iLoc & "   =   " & pLoc.Loc_Name & vbCrLf
                Next

                Dim Select_Loc As Integer = Val(InputBox("This call is set for a location you are not assigned to,  enter the number you want to set the location." & vbCrLf & "Location: " & aCall.Location & vbCrLf & vbCrLf & List & vbCrLf & vbCrLf))

                If Select_Loc > 0 Then
                    aCall.Location = Locs.Location(Select_Loc).Loc_Name

                End If
                Exit Sub
            End If

            ' iLoc becomes the 1-based position of the call's location in Loc_List. The pay
            ' adjustment lookup further down reads Locs.Location with it, so this count must match
            ' that numbering.
            For Each pLoc In IDSS.Location.Locations.Loc_List
                iLoc += 1
                If pLoc.Loc_Name = Loc.Loc_Name Then Exit For
            Next

            ' The account submenus are built from the location of the call, and later
            ' right-clicks at the same location reuse them. Two copies exist because
            ' one MenuItem cannot sit in both the column menu and Change ?.
            If IsNothing(mnuChange_Accounts) OrElse Not Object.Equals(mnuChange_Accounts.Tag, Loc.Loc_ID) Then
                mnuChange_Accounts = New MenuItem("Change Account")
                mnuChange_Accounts2 = New MenuItem("Change Account")
                mnuChange_Accounts.Tag = Loc.Loc_ID
                ' Each account submenu starts with a blank entry and "Charge Account", followed by
                ' the location's accounts, and all of them go to ChangeAccount.
                mnuChange_Accounts.MenuItems.Add("", AddressOf ChangeAccount)
                mnuChange_Accounts2.MenuItems.Add("", AddressOf ChangeAccount)

                mnuChange_Accounts.MenuItems.Add("Charge Account", AddressOf ChangeAccount)
                mnuChange_Accounts2.MenuItems.Add("Charge Account", AddressOf ChangeAccount)

                For Each acct_detail In IDSS.Accounts.Acc_List
                    ' Only active accounts assigned to this location are listed, so an inactive
                    ' account or one from another location can't be chosen from here.
                    If acct_detail.Account_Active = True Then
                        If acct_detail.is_In_Loc(Loc.Loc_ID) = True Then
                            mnuChange_Accounts.MenuItems.Add(acct_detail.Account_Name, AddressOf ChangeAccount)
                            mnuChange_Accounts2.MenuItems.Add(acct_detail.Account_Name, AddressOf ChangeAccount)
                        End If
                    End If
                Next
            End If

            ' Finds the column under the cursor by walking columns in display order and adding up
            ' their widths. For example, with displayed widths 100, 80 and 120, a click at X=150
            ' passes 100, stops at 180, and leaves item as the second displayed column. If the
            ' list has no columns, item stays the new, unattached header and no column case below
            ' matches.
            Dim iCol As Byte = 0
            Dim Check_Next As Integer = 0
            Dim item As New ColumnHeader
            While iCol <> lvCalls.Columns.Count
                For Each item In lvCalls.Columns
                    If item.DisplayIndex = iCol Then
                        iCol += 1
                        Check_Next += item.Width
                        If e.X <= Check_Next Then
                            Exit While
                        End If
                    End If
                Next
            End While


            Dim mnuCnt As New ContextMenu

            ' The first items depend on the current view: 0 offers confirm, 1, 3 and 4 offer
            ' unconfirm, and 2 offers moves back to unconfirmed or pending.
            Select Case Current_View
                Case 0
                    mnuCnt.MenuItems.Add("Confirm Call(s)", AddressOf ConfirmCalls)

                Case 1
                    mnuCnt.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)

                Case 2
                    mnuCnt.MenuItems.Add("Back to Unconfirmed", AddressOf menu__Back_To_Unconfirmed)
                    mnuCnt.MenuItems.Add("Back to Pending", AddressOf menu__Back_To_Pending)

                Case 3
                    mnuCnt.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)

                Case 4
                    mnuCnt.MenuItems.Add("Unconfirm Call(s)", AddressOf UnconfirmCalls)

            End Select

            ' This Status, Task and TC set is used only for the column shortcut. The "Change ?"
            ' submenu later gets fresh instances, because adding a MenuItem to a second parent
            ' would pull it out of the first.
            Dim mnuChange_Status As New MenuItem("Change Status")
            mnuChange_Status.MenuItems.Add("Complete", AddressOf ChangeStatus_Complete)
            mnuChange_Status.MenuItems.Add("Cancel", AddressOf ChangeStatus_Cancel)
            mnuChange_Status.MenuItems.Add("GOA", AddressOf ChangeStatus_GOA)
            mnuChange_Status.MenuItems.Add("VOID", AddressOf ChangeStatus_VOID)

            Dim mnuChange_Task As New MenuItem("Change Task")
            mnuChange_Task.MenuItems.Add("CDU", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("EDU.CDU", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("EDU.Pick", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Pick", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Tire", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Jump", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Gas", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Auto.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Bus.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Res.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("MDuty", AddressOf ChangeTask)



            Dim mnuChange_TC As New MenuItem("Change TC")
            mnuChange_TC.MenuItems.Add("1", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("2", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("3", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("4", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("5", AddressOf ChangeTC)

            ' The tech submenus are built on the first right-click and reused after that. Each
            ' item's Name carries the person's ID for ChangeTech, so the handler doesn't have to
            ' parse the display text.
            If IsNothing(mnuChange_Tech) Then
                mnuChange_Tech = New System.Windows.Forms.MenuItem("Change Tech")
                mnuChange_Tech2 = New System.Windows.Forms.MenuItem("Change Tech")


                For Each per As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List
                    Dim mnu As New System.Windows.Forms.MenuItem(per.Display_Name & "   (" & per.Displayed_ID & ")", AddressOf ChangeTech)
                    mnuChange_Tech.MenuItems.Add(mnu)
                    mnu.Name = per.ID

                    Dim mnu2 As New System.Windows.Forms.MenuItem(per.Display_Name & "   (" & per.Displayed_ID & ")", AddressOf ChangeTech)
                    mnuChange_Tech2.MenuItems.Add(mnu2)
                    mnu2.Name = per.ID
                Next
            End If


            mnuCnt.MenuItems.Add("-")
            ' item.Index is the column's position in Columns, not its display position, so the
            ' shortcut follows the column even after the user reorders columns. Indexes without a
            ' case, such as 13 or 17 to 22, add only the leading separator.
            Select Case item.Index
                Case 0
                    mnuCnt.MenuItems.Add("Change Name", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 3
                    mnuCnt.MenuItems.Add("Change Invoice", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")

                Case 1
                    mnuCnt.MenuItems.Add("Change Date", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("Change Date(s)", AddressOf ChangeDates)
                    mnuCnt.MenuItems.Add("-")
                Case 2
                    mnuCnt.MenuItems.Add(mnuChange_Task)

                    mnuCnt.MenuItems.Add("-")
                Case 4
                    mnuCnt.MenuItems.Add("Change PayType", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 5
                    ' Accounts that Account__Is_National reports as national get no account-change
                    ' shortcut here, and none in "Change ?" further down.
                    If Account__Is_National(aCall.Account) = False Then
                        mnuCnt.MenuItems.Add(mnuChange_Accounts)
                        mnuCnt.MenuItems.Add("-")
                    End If
                Case 6
                    mnuCnt.MenuItems.Add(mnuChange_TC)
                    mnuCnt.MenuItems.Add("-")
                Case 7
                    mnuCnt.MenuItems.Add("Change Base Pay", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 8
                    mnuCnt.MenuItems.Add("Change OOA", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 9
                    mnuCnt.MenuItems.Add("Change Hol/Haz(s)", AddressOf menu__ChangeHolHaz)
                    mnuCnt.MenuItems.Add("-")
                Case 10
                    mnuCnt.MenuItems.Add("Change Tax", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 11
                    mnuCnt.MenuItems.Add("Change Parts", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 12
                    mnuCnt.MenuItems.Add("Change Labor", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")

                Case 28 ' Surcharge
                    mnuCnt.MenuItems.Add("Change Surcharge", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
                Case 14
                    mnuCnt.MenuItems.Add(mnuChange_Status)
                    mnuCnt.MenuItems.Add("-")
                Case 15
                    mnuCnt.MenuItems.Add(mnuChange_Tech)
                    mnuCnt.MenuItems.Add("-")
                Case 16

                    mnuCnt.MenuItems.Add("Change Notes", AddressOf ChangeNote)
                    mnuCnt.MenuItems.Add("-")

                Case 23
                    mnuCnt.MenuItems.Add("Change Location", AddressOf Change_Location)
                    mnuCnt.MenuItems.Add("-")
                Case 25
                    mnuCnt.MenuItems.Add("Change Cost of Goods", AddressOf menu__ChangePayment)
                    mnuCnt.MenuItems.Add("-")
            End Select

            ' "Change ?" offers every edit whatever column was clicked, so edits that have no
            ' column shortcut can still be reached.
            Dim mnuChange_ As New MenuItem("Change ?")
            Dim mnuAdjust_Pay As New MenuItem("Adjust Pay")
            Dim mnuRemove_Adjust_Pay As New MenuItem("*Remove*")
            ' Two copies of the location's pay adjustment string are needed, because each Cut loop
            ' uses up its own copy while building the Apply and Remove lists.
            Dim sCheck_Pay As String = Locs.Location(iLoc).Pay_Adjustments
            Dim sCheck_Pay_Remove As String = Locs.Location(iLoc).Pay_Adjustments

            mnuAdjust_Pay.MenuItems.Add("Clear Selected", AddressOf Apply_Pay_Adjustment)
            mnuAdjust_Pay.MenuItems.Add("-")

            ' The loop ends only because Cut shortens sCheck_Pay on each pass, taking one
            ' "iA8,"-separated entry from the front. sCheck_Pay_Remove is cut in step with it.
            Do Until sCheck_Pay = ""
                mnuAdjust_Pay.MenuItems.Add(Cut(sCheck_Pay, "iA8,"), AddressOf Apply_Pay_Adjustment)
                mnuRemove_Adjust_Pay.MenuItems.Add(Cut(sCheck_Pay_Remove, "iA8,"), AddressOf Remove_Pay_Adjustment)
            Loop

            mnuAdjust_Pay.MenuItems.Add("-")
            mnuAdjust_Pay.MenuItems.Add("*Add New*", AddressOf New_Pay_Adjustment)
            mnuAdjust_Pay.MenuItems.Add(mnuRemove_Adjust_Pay)

            mnuChange_.MenuItems.Add(mnuAdjust_Pay)

            Dim iCount As Integer = 0

            Dim mnuAuth_Adjustment As New MenuItem("Auth Adjustment")
            ' The call's existing auth adjustments are listed under a "*Remove*" heading that has
            ' no handler of its own. Each entry below it calls the remove handler.
            If aCall.Auth_Adj <> "" Then
                mnuAuth_Adjustment.MenuItems.Add("*Remove*")
                sCheck_Pay = aCall.Auth_Adj
                While sCheck_Pay <> ""
                    Dim T_Tax As New IDSS.Accounting.Auth_Adjustment__Detail
                    T_Tax.Decompile_Call(sCheck_Pay)
                    ' A percentage amount shows as the raw number and any other amount as
                    ' currency, and labor-affecting adjustments add "(Adj Labor)". For example, a
                    ' fixed 12.5 that affects gross reads "Title (Adj Labor): $12.50" under a US
                    ' culture.
                    mnuAuth_Adjustment.MenuItems.Add(T_Tax.Title & IIf(T_Tax.Affect_Gross, " (Adj Labor): " & IIf(T_Tax.Amt_Percentage, T_Tax.Amount, CMv(T_Tax.Amount).ToString("c")), ": " & IIf(T_Tax.Amt_Percentage, T_Tax.Amount, CMv(T_Tax.Amount).ToString("c"))), AddressOf Change__Auth_Adjustment__Remove)
                    iCount += 1
                End While
                mnuAuth_Adjustment.MenuItems.Add("-")
            End If
            ' New adjustments can be assigned only while the call holds fewer than 4. At 4 or
            ' more, only "Limit Reached" is shown, with no handler.
            If iCount < 4 Then
                If Auth_Adjustments.Count = 0 Then
                    mnuAuth_Adjustment.MenuItems.Add("Setup required under settings")
                Else
                    mnuAuth_Adjustment.MenuItems.Add("*Assign*")
                    For Each Tax As Auth_Adjustment__Detail In Auth_Adjustments
                        mnuAuth_Adjustment.MenuItems.Add(Tax.Title & IIf(Tax.Affect_Gross, " (Adj Labor)", ""), AddressOf Change__Auth_Adjustment)
                    Next
                End If

            Else
                mnuAuth_Adjustment.MenuItems.Add("Limit Reached")
            End If

            mnuChange_.MenuItems.Add(mnuAuth_Adjustment)
            mnuChange_.MenuItems.Add("Change Surcharge", AddressOf Change_Additional_pay)


            mnuChange_.MenuItems.Add("Change Name", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Invoice", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Date", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Date(s)", AddressOf ChangeDates)
            mnuChange_.MenuItems.Add("Change PayType", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change OOA", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Hol/Haz(s)", AddressOf menu__ChangeHolHaz)
            mnuChange_.MenuItems.Add("Change Tax", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Parts", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Labor", AddressOf menu__ChangePayment)
            mnuChange_.MenuItems.Add("Change Surcharge", AddressOf menu__ChangePayment)
            ' This is a fresh Task menu for "Change ?", so the column-shortcut copy added to
            ' mnuCnt above stays where it is.
            mnuChange_Task = New System.Windows.Forms.MenuItem("Change Task")
            mnuChange_Task.MenuItems.Add("CDU", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("EDU.CDU", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("EDU.Pick", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Pick", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Tire", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Jump", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Gas", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Auto.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Bus.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("Res.LS", AddressOf ChangeTask)
            mnuChange_Task.MenuItems.Add("MDuty", AddressOf ChangeTask)
            mnuChange_.MenuItems.Add(mnuChange_Task)
            mnuChange_.MenuItems.Add("Change PayType", AddressOf menu__ChangePayment)
            If Account__Is_National(aCall.Account) = False Then
                mnuChange_.MenuItems.Add(mnuChange_Accounts2)
            End If

            ' The TC submenu in "Change ?" offers values 1 to 9, while the column shortcut built
            ' above offers only 1 to 5.
            mnuChange_TC = New System.Windows.Forms.MenuItem("Change TC")
            mnuChange_TC.MenuItems.Add("1", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("2", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("3", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("4", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("5", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("6", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("7", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("8", AddressOf ChangeTC)
            mnuChange_TC.MenuItems.Add("9", AddressOf ChangeTC)

            mnuChange_.MenuItems.Add(mnuChange_TC)

            mnuChange_Status = New System.Windows.Forms.MenuItem("Change Status")
            mnuChange_Status.MenuItems.Add("Complete", AddressOf ChangeStatus_Complete)
            mnuChange_Status.MenuItems.Add("Cancel", AddressOf ChangeStatus_Cancel)
            mnuChange_Status.MenuItems.Add("GOA", AddressOf ChangeStatus_GOA)
            mnuChange_Status.MenuItems.Add("VOID", AddressOf ChangeStatus_VOID)

            mnuChange_.MenuItems.Add(mnuChange_Status)


            mnuChange_.MenuItems.Add("Change Location", AddressOf Change_Location)
            mnuChange_.MenuItems.Add(mnuChange_Tech2)

            mnuChange_.MenuItems.Add("Change Notes", AddressOf ChangeNote)
            mnuChange_.MenuItems.Add("Change Cost of Goods", AddressOf menu__ChangePayment)
            Dim mnuChange_Tax_Area = New MenuItem("Change Tax Area")
            For Each mnuTax In Loc.Tax_Areas__Collect
                ' Each item's Tag carries the tax area's rate, so menu__Change_Tax_Area can read
                ' the rate without looking the area up by title.
                mnuChange_Tax_Area.MenuItems.Add(mnuTax.Title, AddressOf menu__Change_Tax_Area).Tag = mnuTax.Rate
            Next
            mnuChange_.MenuItems.Add(mnuChange_Tax_Area)


            mnuCnt.MenuItems.Add(mnuChange_)
            mnuCnt.MenuItems.Add("-")
            mnuCnt.MenuItems.Add("Re-Cal Pay", AddressOf ReCal_Pay_Selected)
            mnuCnt.MenuItems.Add("-")
            mnuCnt.MenuItems.Add("Change Call", AddressOf menu__ChangePayment)
            mnuCnt.MenuItems.Add("-")
            mnuCnt.MenuItems.Add("Fetch Call", AddressOf Show_Call)
            mnuCnt.MenuItems.Add("Fetch Digital Invoice", AddressOf menu__Fetch_Digital_Invoice)
            mnuCnt.MenuItems.Add("-")
            mnuCnt.MenuItems.Add("Mark Call(s) Unreported", AddressOf UnreportedCalls)
            ' The menu opens at the click point, relative to the list view that raised the event.
            mnuCnt.Show(sender, e.Location)

        End If
    End Sub
    ''' <summary>
    ''' Returns True only for two fixed account names. Users whose JobTitle is 100 get False for
    ''' every account, so they can change any call's account.
    ''' </summary>
    Private Function Account__Is_National(Account_Name As String) As Boolean
        If My_Settings.MeMe.JobTitle = 100 Then Return False
        If Account_Name = "Northwind Phone" Then Return True
        If Account_Name = "Northwind Fax" Then Return True



        Return False
    End Function

#End Region

#Region "Settings"

    ''' <summary>
    ''' Shows "Saving..." and disables the save button, then sends the compiled settings tagged with
    ''' this form's page ID. The button stays disabled until Changes_Saved or Changes_NotSaved runs
    ''' and enables it again.
    ''' </summary>
    Private Sub Save_Settings()
        buttSaveChanges2.Text = "Saving..."
        buttSaveChanges2.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Personnel, My_Page_ID)

    End Sub
    Sub Changes_Saved()
        buttSaveChanges2.Text = "Saved"
        buttSaveChanges2.Enabled = True

    End Sub
    Sub Changes_NotSaved()
        buttSaveChanges2.Text = "Save Changes"
        buttSaveChanges2.Enabled = True
    End Sub

#End Region

    ''' <summary>
    ''' Set once for each form instance and passed with settings sends from this form.
    ''' </summary>
    Dim My_Page_ID As String = IDSS.Misc.Get_Special_ID
    ''' <summary>
    ''' Collects an expense date, amount, tech and comment, asks for confirmation, then sends one
    ''' expense record to the server.
    ''' </summary>
    Private Sub buttNewExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewExpense.Click
        Dim Date_Deposited As DateTime
        ' The default entry pads month and day to two digits, but Format with "00" doesn't shorten
        ' the year, so the year appears with all its digits. Fix_Date must accept that form as
        ' well as the two formats in the prompt.
        If Not Fix_Date(InputBox("Enter Date of Expense" & vbCrLf & "MM/DD/YY" & vbCrLf & "MMDDYY", "New Expense", Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Year, "00")).Trim, Date_Deposited) Then
            MessageBox.Show("Invalid Date", "New Expense", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Val turns a non-numeric or cancelled entry into 0, which the next check rejects.
        ' Negative amounts pass.
        Dim Amount As Double = Val(InputBox("Enter Amount", "New Expense"))

        If Amount = 0 Then
            MessageBox.Show("Amount can not be zero",
                            "New Expense",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The tech is checked only after date and amount have been entered, so those prompts
        ' appear even when no tech is selected.
        If IsNothing(Target_Tech) Then
            MessageBox.Show("You must select a tech before adding a new deposit.",
                            "New Expense",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim Tech As String = Target_Tech.ID

        Dim Check As String = InputBox("Enter comments/reason for this expense", "Expense").Trim


        ' Only Yes sends the expense; No and Cancel both drop it without a message.
        If MessageBox.Show("Insert Expense?" & vbCrLf & vbCrLf &
                           "Tech: " & Target_Tech.Displayed_ID & vbCrLf &
                           "Expense Date: " & Date_Deposited.Date & vbCrLf &
                           "Pay Period: " & dtpFrom.Value.Date & vbCrLf &
                           "Amount: " & String.Format("{0:c}", Amount), "New Expense", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' The record is "08301" followed by tech ID, amount, expense date, pay period start
            ' and comment, joined with "<". The dates and amount are turned into text with the
            ' current culture.
            TCP_Con.Send_Data("08301" & Tech & "<" & Amount & "<" & Date_Deposited & "<" & dtpFrom.Value & "<" & Check)
            ' The button stays disabled after a send and is not enabled again in this handler.
            buttNewExpense.Enabled = False
        End If
    End Sub

    Private Sub tc2_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tc2.TabIndexChanged

    End Sub
#Region "Animation"
    ''' <summary>
    ''' Starts a flash on the view button picked by iButton (0 Unconfirmed to 4 Reconcile), starting
    ''' from LightGray with a 10 ms tick.
    ''' </summary>
    Private Sub Start_Ani(ByVal iButton As Integer)
        mc_Button = iButton
        mc_Range = 0
        mc_Color = Color.LightGray
        tmrAnimation.Interval = 10
        tmrAnimation.Start()
    End Sub
    Private Sub tmrAnimation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAnimation.Tick
        mc_Range += 1
        ' Red and blue rise by 1 up to 144 and green by 4 up to 254, each stopping once the next
        ' step would pass its limit. Starting from LightGray (211,211,211), red and blue can't
        ' rise, and green goes 215, 219 and so on up to 251, where it stays.
        mc_Color = Color.FromArgb(If((mc_Color.R + 1) > 144, mc_Color.R, (mc_Color.R + 1)), If((mc_Color.G + 4) > 254, mc_Color.G, (mc_Color.G + 4)), If(mc_Color.B + 1 > 144, mc_Color.B, (mc_Color.B + 1)))
        Select Case mc_Button
            Case 0
                rbUnconfirmed.BackColor = mc_Color
            Case 1
                rbPending.BackColor = mc_Color
            Case 2
                rbConfirmed.BackColor = mc_Color
            Case 3
                rbUnReported.BackColor = mc_Color
            Case 4
                rbReconcile.BackColor = mc_Color
        End Select
        ' After 20 ticks the timer stops and the button goes back to LightGray if it is checked,
        ' or WhiteSmoke if not.
        If mc_Range = 20 Then
            tmrAnimation.Stop()
            Select Case mc_Button
                Case 0
                    rbUnconfirmed.BackColor = If(rbUnconfirmed.Checked = True, Color.LightGray, Color.WhiteSmoke)
                Case 1
                    rbPending.BackColor = If(rbPending.Checked = True, Color.LightGray, Color.WhiteSmoke)
                Case 2
                    rbConfirmed.BackColor = If(rbConfirmed.Checked = True, Color.LightGray, Color.WhiteSmoke)
                Case 3
                    rbUnReported.BackColor = If(rbUnReported.Checked = True, Color.LightGray, Color.WhiteSmoke)
                Case 4
                    rbReconcile.BackColor = If(rbReconcile.Checked = True, Color.LightGray, Color.WhiteSmoke)
            End Select
        End If

    End Sub
#End Region


    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged, dtpTo.ValueChanged
        If Not IsNothing(frm_ToDo) Then
            frm_ToDo.tslblStart.Text = dtpFrom.Value
            frm_ToDo.tslblEnd.Text = dtpTo.Value
        End If
    End Sub

    Private Sub txtComments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComments.TextChanged
        ' Only typing into the focused box enables the update button; text set in code while the
        ' box is unfocused leaves it disabled.
        If txtComments.Focused Then
            buttUpdateComments.Enabled = True
        End If
    End Sub

    Private Sub Load_ToDO()
        If IsNothing(frm_ToDo) = True Then
            frm_ToDo = New frm_Accounting_ToDo_v7(Me)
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

    Private Sub buttToDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttToDo.Click
        Load_ToDO()
    End Sub
End Class
