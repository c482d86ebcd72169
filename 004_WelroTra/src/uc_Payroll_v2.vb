' A user control for editing one payroll pay rule (a Payroll_Pro_Item__Detail) for one person: its
' amount, title, labor type, flags, and lists of time codes, services and accounts. Setup stores
' the person, Reset builds the service and account pick lists from that person's locations, and
' Reset then writes Selected_Item onto the screen. The add buttons open context menus built from
' those pick lists. A menu click adds the entry to both Selected_Item and its list view, and
' clicking a list view row removes it from both. Collect_Screen copies the remaining fields back
' and calls Compile_Items, so callers should call it before reading Selected_Item.
Imports WelroTra.PRIRELOR.Accounts
Imports WelroTra.PRIRELOR.Currency
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Location
Public Class uc_Payroll_v2


    ''' <summary>
    ''' The item being edited. Load sets it to a new empty item, so the Setup overload that takes an
    ''' item needs Load to have run first. The menu and list handlers change its lists directly as
    ''' the user works.
    ''' </summary>
    Friend Selected_Item As Payroll_Pro_Item__Detail

    ''' <summary>
    ''' Service titles offered by the service add menu. Reset rebuilds this list from the person's
    ''' locations.
    ''' </summary>
    Dim Possible_Services As New List(Of String)
    Dim Target_Per As Personnel__Detail = Nothing
    ''' <summary>
    ''' Account names split by Account_Type: 2 goes here, 3 to MotorClub, 4 to National. Each list
    ''' fills its own submenu in buttAccounts_Add_MouseUp.
    ''' </summary>
    Dim Possible_Accounts__Local As New List(Of String)
    Dim Possible_Accounts__MotorClub As New List(Of String)
    Dim Possible_Accounts__National As New List(Of String)

    Private Sub uc_Payroll_v2_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Selected_Item = New Payroll_Pro_Item__Detail
    End Sub

    ''' <summary>
    ''' Edits whatever Selected_Item already holds, which after Load is a new empty item.
    ''' </summary>
    Public Sub Setup(ByRef p As Personnel__Detail)

        Target_Per = p
        Reset()

    End Sub

    Public Sub Setup(ByRef p As Personnel__Detail, t As Payroll_Pro_Item__Detail)

        Target_Per = p
        Selected_Item.DeCompile(t.Compile)
        Reset()

    End Sub

    Public Sub Based_On(Based_On As Payroll_Pro_Item__Detail)


    End Sub

    Private Sub Reset()

        ' All pick lists are cleared first, so calling Setup again rebuilds them instead of adding
        ' to them.
        Possible_Services.Clear()
        Possible_Accounts__Local.Clear()
        Possible_Accounts__MotorClub.Clear()
        Possible_Accounts__National.Clear()
        Dim Local_Pick_Location_IDs As New List(Of Long)
        ' Example: a Location of "3*7*" becomes "*3*7*", which matches IDs "3" and "7" but not
        ' "37". The leading "*" lets the first ID match, and the last ID matches only if the text
        ' ends with "*".
        For Each l In Locations.Loc_List
            ' A location counts when the person's Location text holds its ID string between "*"
            ' marks. Each matching location adds its service titles once and its ID for the account
            ' filter below.
            If ("*" & Target_Per.Location).Contains("*" & l.ID_String & "*") Then
                For Each s In l.Services
                    If Not Possible_Services.Contains(s.Title) Then Possible_Services.Add(s.Title)
                Next
                Local_Pick_Location_IDs.Add(l.Loc_ID)
            End If
        Next

        ' An account is kept when is_In_Loc is true for any matched location ID; the GoTo skips
        ' the Continue For and goes on to the type checks. With no matched locations, every
        ' account is skipped and all three account menus come out empty.
        For Each a In Acc_List
            For Each l In Local_Pick_Location_IDs
                If a.is_In_Loc(l) Then GoTo Nxt_Account
            Next
            Continue For
Nxt_Account:
            ' Accounts of any type other than 2, 3 or 4 are never offered.
            If a.Account_Type = 2 Then
                ' The Contains checks keep each name once when accounts of the same name appear
                ' more than once.
                If Not Possible_Accounts__Local.Contains(a.Account_Name) Then Possible_Accounts__Local.Add(a.Account_Name)
            End If
            If a.Account_Type = 3 Then
                If Not Possible_Accounts__MotorClub.Contains(a.Account_Name) Then Possible_Accounts__MotorClub.Add(a.Account_Name)
            End If
            If a.Account_Type = 4 Then
                If Not Possible_Accounts__National.Contains(a.Account_Name) Then Possible_Accounts__National.Add(a.Account_Name)
            End If
        Next

        ' Sorting puts the menu entries in alphabetical order.
        Possible_Services.Sort()
        Possible_Accounts__Local.Sort()
        Possible_Accounts__MotorClub.Sort()
        Possible_Accounts__National.Sort()

        ' Setting the Checked boxes here also runs their CheckedChanged handlers when the state
        ' changes, which enables or disables the matching add buttons and lists.
        With Selected_Item
            txtAmount.Text = .Amount
            txtTitle.Text = .Title
            cbAccounts_All.Checked = .All_Accounts
            cbPublic.Checked = .All_Public
            cbTC_All.Checked = .All_TCs
            cbServices_All.Checked = .All_Services
            ComboBox1.Text = .Labor_Type
            cbCollected_Required.Checked = .Collection_Required
            cbPay_On_No_Collected.Checked = .Zero_Collection_Required

            ' The list views are cleared before they are refilled, so a repeat Reset does not show
            ' duplicate rows.
            lvTCs.Items.Clear()
            For Each t In .TCs_List
                lvTCs.Items.Add(t.ToString)
            Next
            lvServices.Items.Clear()
            For Each s In .Services_List
                lvServices.Items.Add(s)
            Next
            lvAccounts.Items.Clear()
            For Each a In .Accounts_List
                lvAccounts.Items.Add(a)
            Next
        End With

    End Sub

    ''' <summary>
    ''' Only scalar fields are read here. The three lists are already kept in step with the screen
    ''' by the menu and MouseUp handlers. Compile_Items runs last, after every field is set.
    ''' </summary>
    Friend Sub Collect_Screen()
        With Selected_Item
            .Amount = txtAmount.Text.Trim
            ' Amount keeps the raw text, Amount_Value holds Cleand's number, and the percent flag
            ' comes only from a "%" in the text. For "15%", Amount is "15%" and Amount_Is_Percent
            ' is True.
            .Amount_Value = Cleand(txtAmount.Text.Trim)
            .Amount_Is_Percent = .Amount.Contains("%")

            .Labor_Type = ComboBox1.Text
            .Title = txtTitle.Text.Trim
            .All_Accounts = cbAccounts_All.Checked
            .All_Public = cbPublic.Checked
            .All_TCs = cbTC_All.Checked
            .All_Services = cbServices_All.Checked
            .Collection_Required = cbCollected_Required.Checked
            .Zero_Collection_Required = cbPay_On_No_Collected.Checked
        End With
        Selected_Item.Compile_Items()
    End Sub

    ''' <summary>
    ''' Checking "all" only disables the add button and the list. Any codes already chosen stay in
    ''' Selected_Item.TCs_List.
    ''' </summary>
    Private Sub cbTC_All_CheckedChanged(sender As Object, e As EventArgs) Handles cbTC_All.CheckedChanged
        If cbTC_All.Checked Then
            buttTC_Add.Enabled = False
            lvTCs.Enabled = False
        Else
            buttTC_Add.Enabled = True
            lvTCs.Enabled = True
        End If
    End Sub

    Private Sub cbServices_All_CheckedChanged(sender As Object, e As EventArgs) Handles cbServices_All.CheckedChanged
        If cbServices_All.Checked Then
            buttService_Add.Enabled = False
            lvServices.Enabled = False
        Else
            buttService_Add.Enabled = True
            lvServices.Enabled = True
        End If
    End Sub

    Private Sub cbAccounts_All_CheckedChanged(sender As Object, e As EventArgs) Handles cbAccounts_All.CheckedChanged
        If cbAccounts_All.Checked Then
            buttAccounts_Add.Enabled = False
            lvAccounts.Enabled = False
        Else
            buttAccounts_Add.Enabled = True
            lvAccounts.Enabled = True
        End If
    End Sub

#Region "Time Codes"
    ''' <summary>
    ''' The menu item text is the time code number. Only the enabled items carry this handler, so a
    ''' code already chosen cannot be added twice from the menu.
    ''' </summary>
    Private Sub menu__TC(sender As Object, e As EventArgs)
        Dim TC As Integer = sInt(DirectCast(sender, MenuItem).Text)
        Selected_Item.TCs_List.Add(TC)
        lvTCs.Items.Add(TC)
    End Sub
    ''' <summary>
    ''' Clicking a row removes that code from both the item and the view. Nothing changes if the
    ''' item's list does not hold the code.
    ''' </summary>
    Private Sub lvTCs_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvTCs.MouseUp
        If lvTCs.SelectedItems.Count = 0 Then Exit Sub

        Dim TC As Integer = sInt(lvTCs.SelectedItems(0).Text)
        If Selected_Item.TCs_List.Contains(TC) Then
            Selected_Item.TCs_List.Remove(TC)
            lvTCs.Items.Remove(lvTCs.SelectedItems(0))
        End If
    End Sub
#End Region

#Region "Accounts"

    Private Sub lvAccounts_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvAccounts.MouseUp
        If lvAccounts.SelectedItems.Count = 0 Then Exit Sub

        Dim Acc As String = lvAccounts.SelectedItems(0).Text
        If Selected_Item.Accounts_List.Contains(Acc) Then
            Selected_Item.Accounts_List.Remove(Acc)
            lvAccounts.Items.Remove(lvAccounts.SelectedItems(0))
        End If
    End Sub

#End Region

#Region "Services"

    Private Sub lvServices_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvServices.MouseUp
        If lvServices.SelectedItems.Count = 0 Then Exit Sub

        Dim Ser As String = lvServices.SelectedItems(0).Text
        If Selected_Item.Services_List.Contains(Ser) Then
            Selected_Item.Services_List.Remove(Ser)
            lvServices.Items.Remove(lvServices.SelectedItems(0))
        End If
    End Sub

#End Region

#Region "Buttons"

    Private Sub buttTC_Add_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
                                 Handles buttTC_Add.MouseUp
        ' Offers time codes 1 to 10. Codes already chosen appear disabled with " selected" added
        ' to their text.
        Dim Temp As New ContextMenu
        For i As Integer = 1 To 10
            If Selected_Item.TCs_List.Contains(i) Then
                Temp.MenuItems.Add(i.ToString + " selected").Enabled = False
            Else
                Temp.MenuItems.Add(i.ToString, AddressOf menu__TC)
            End If
        Next
        ' The menu opens at the mouse position relative to the button.
        Temp.Show(DirectCast(sender, Control), e.Location)
    End Sub

    Private Sub buttService_Add_Click(sender As Object, e As EventArgs) Handles buttService_Add.Click


    End Sub

    Private Sub buttService_Add_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
     Handles buttService_Add.MouseUp
        Dim Temp As New ContextMenu
        ' Only services from the person's locations, as gathered by Reset, are offered.
        For Each s In Possible_Services
            If Selected_Item.Services_List.Contains(s) Then
                Temp.MenuItems.Add(s + " selected").Enabled = False
            Else
                Temp.MenuItems.Add(s, AddressOf menu__Service)
            End If
        Next
        Temp.Show(DirectCast(sender, Control), e.Location)
    End Sub

    Private Sub buttAccounts_Add_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttAccounts_Add.MouseUp

        Dim Temp As New ContextMenu

        ' Each account type gets its own submenu. A type with no accounts still shows its submenu,
        ' just with no entries.
        Dim Local As New MenuItem("Local Accounts")
        For Each a In Possible_Accounts__Local
            If Selected_Item.Accounts_List.Contains(a) Then
                Local.MenuItems.Add(a + " selected").Enabled = False
            Else
                Local.MenuItems.Add(a, AddressOf menu__Account)
            End If
        Next
        Temp.MenuItems.Add(Local)

        Dim Motorclub As New MenuItem("Motorclub Accounts")
        For Each a In Possible_Accounts__MotorClub
            If Selected_Item.Accounts_List.Contains(a) Then
                Motorclub.MenuItems.Add(a + " selected").Enabled = False
            Else
                Motorclub.MenuItems.Add(a, AddressOf menu__Account)
            End If
        Next
        Temp.MenuItems.Add(Motorclub)

        Dim National As New MenuItem("National Accounts")
        For Each a In Possible_Accounts__National
            If Selected_Item.Accounts_List.Contains(a) Then
                National.MenuItems.Add(a + " selected").Enabled = False
            Else
                National.MenuItems.Add(a, AddressOf menu__Account)
            End If
        Next
        Temp.MenuItems.Add(National)

        Temp.Show(DirectCast(sender, Control), e.Location)

    End Sub

    ''' <summary>
    ''' All three submenus share this handler. It adds the clicked name, so a name found under two
    ''' types is stored once per click and then shows as selected in both submenus.
    ''' </summary>
    Private Sub menu__Account(sender As Object, e As EventArgs)
        Dim a As String = DirectCast(sender, MenuItem).Text
        Selected_Item.Accounts_List.Add(a)
        lvAccounts.Items.Add(a)
    End Sub

    Private Sub menu__Service(sender As Object, e As EventArgs)
        Dim s As String = DirectCast(sender, MenuItem).Text
        Selected_Item.Services_List.Add(s)
        lvServices.Items.Add(s)
    End Sub

#End Region

#Region "Title & Amount"

    Private Sub txtTitle_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTitle.TextChanged

    End Sub

    ''' <summary>
    ''' Shows a live preview of the amount. For example, "15%" shows as a number followed by "
    ''' Percent", and a plain number shows in the current culture's currency format. Any exception
    ''' from Cleand shows "Invalid Amount" instead.
    ''' </summary>
    Private Sub txtAmount_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAmount.TextChanged
        Try
            Dim a As Decimal = Cleand(txtAmount.Text.Trim)

            If txtAmount.Text.Contains("%") Then
                lblAmountDetail.Text = a & " Percent"
            Else
                lblAmountDetail.Text = a.ToString("c") & " Whole Amount"
            End If
        Catch ex As Exception
            lblAmountDetail.Text = "Invalid Amount"
        End Try
    End Sub

    Private Sub buttAutoTitle_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the title from the labor type and adds "\ All Sources" only when both all-accounts
    ''' and public are checked. For example, "Total Labor" with both checked gives "Total Labor\ All
    ''' Sources".
    ''' </summary>
    Private Sub Refresh_Auto_Title()
        Dim Temp As String = ""
        Temp = ComboBox1.Text
        If cbAccounts_All.Checked And cbPublic.Checked Then Temp += "\ All Sources"

        txtTitle.Text = Temp
    End Sub

    ''' <summary>
    ''' Explains the three labor bases: Total Labor, Service Labor and Completed Call.
    ''' </summary>
    Private Sub buttHelp_Click(sender As Object, e As EventArgs) Handles buttHelp.Click
        MessageBox.Show("Total Labor: Pay will be based on the grand total of all sub labor items." & vbCrLf & vbCrLf &
                        "Service Labor: Pay will be based on Labor amount that does not include Out of Area, Holiday Charge, and Labor Group sub amounts." & vbCrLf & vbCrLf &
                        "Completed Call: Pays as long as the call is completed, EDU for example." & vbCrLf & vbCrLf, "Details")
    End Sub

#End Region

End Class
