''' <summary>
''' A form that lists one employee's deposits for a date range and enters new deposit amounts for
''' that employee, talking to a server through TCP_Con.Send_Data. A refresh sends request code 08301
''' and a new deposit sends 08300, and each disables its button while it waits. Refresh_Deposits
''' fills the list from the reply, and Add_New_Good or Add_New_Error reports the save result; each
''' of these re-enables the matching button. Selected_ID carries the employee ID from the refresh
''' request into the rows built from its reply. The byte passed to New indexes form_shell_ID, which
''' is cleared on disposal.
''' </summary>
Public Class frm_Accounting_Deposits
    Dim my_ID As Byte
    Dim PersonnelID() As String
    Dim Selected_ID As String
    Private Sub frm_Accounting_Deposits_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Releases the form_shell_ID slot recorded by the constructor.
        form_shell_ID(my_ID) = 0

    End Sub

    Private Sub frm_Accounting_Deposits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim I As Integer


        ' After the 15th the default is this month's first half, otherwise last month's second
        ' half; on the 10th of March this shows "February - 2nd Half".
        If Now.Day > 15 Then
            cmbPP.Text = MonthName(Now.Month) & " - 1st Half"
        Else
            cmbPP.Text = MonthName(Now.AddMonths(-1).Month) & " - 2nd Half"
        End If

        ' Slot 0 stays empty and names start at index 1, which is why the later sort starts at 1.
        ReDim PersonnelID(0)
        cmbWho.Items.Add("*Select Employee*")
        ' Only named, active people with a JobTitle above 19 are listed.
        For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(I).Per_Name <> "" And
                Personnel_OLD_LIST(I).JobTitle > 19 And
                Personnel_OLD_LIST(I).InActive = False Then
                Try
                    If Len(Personnel_OLD_LIST(I).ID) > 14 Then
                        cmbWho.Items.Add(Personnel_OLD_LIST(I).ID & " ---  " & Personnel_OLD_LIST(I).Per_Name)
                    Else
                        ' Pads IDs to 10 characters so the names line up; an ID of 11 to 14
                        ' characters makes the Space count negative, Space throws, and the Catch
                        ' reports the name instead of adding it.
                        cmbWho.Items.Add(Personnel_OLD_LIST(I).ID & Space(10 - Len(Personnel_OLD_LIST(I).ID)) & " ---      " & Personnel_OLD_LIST(I).Per_Name)
                    End If
                    ReDim Preserve PersonnelID(PersonnelID.GetUpperBound(0) + 1)
                    PersonnelID(PersonnelID.GetUpperBound(0)) = Personnel_OLD_LIST(I).ID & " --- " & Personnel_OLD_LIST(I).Per_Name

                Catch
                    MsgBox(Personnel_OLD_LIST(I).Per_Name & "'s ID was to long.")
                End Try
            End If
        Next

        cmbWho.Text = "*Select Employee*"

        ' Sorts UpperBound entries starting at index 1, i.e. every name after the empty slot; with
        ' three names it sorts indices 1 to 3.
        Array.Sort(PersonnelID, 1, PersonnelID.GetUpperBound(0))


        If Now.Day > 15 Then
            dtpFrom.Value = New Date(Now.Year, Now.Month, 16)
        Else
            dtpFrom.Value = New Date(Now.Year, Now.Month, 1)
        End If

        dtpTo.Value = Now

    End Sub


    Public Sub New(ByVal bID As Byte)
        InitializeComponent()
        my_ID = bID
    End Sub

    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        If cmbPP.Text = "Pay Periods" Then Exit Sub

        ' If no month name appears in the text, the loop ends with YY = 13.
        Dim YY As Byte
        For YY = 1 To 12
            If cmbPP.Text.IndexOf(MonthName(YY)) > -1 Then
                Exit For
            End If
        Next

        If YY > 12 Then Exit Sub

        Dim PPYear As Integer = Now.Year
        ' A month later than the current one means last year, so "November - 1st Half" chosen in
        ' March gives the previous November.
        If YY > Now.Month Then PPYear -= 1

        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtpFrom.Value = New Date(PPYear, YY, 1)
            dtpTo.Value = New Date(PPYear, YY, 15)
        Else
            If cmbPP.Text.IndexOf("2nd") > -1 Then
                dtpFrom.Value = New Date(PPYear, YY, 16)
                dtpTo.Value = New Date(PPYear, YY, Date.DaysInMonth(PPYear, YY))
            Else
                ' Text that names a month but neither half selects the whole month.
                dtpFrom.Value = New Date(PPYear, YY, 1)
                dtpTo.Value = New Date(PPYear, YY, Date.DaysInMonth(PPYear, YY))
            End If
        End If
    End Sub

    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click
        Dim str As String = cmbWho.Text.Trim

        If str.IndexOf("--") = -1 Then
            MessageBox.Show("You must select a tech before adding a new deposit.", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The ID is the text before " --", which fits both padded and unpadded entries built at
        ' load.
        str = str.Substring(0, str.IndexOf(" --")).Trim
        Selected_ID = str



        ' Each field, including the last, ends with "<"; the button stays disabled until
        ' Refresh_Deposits runs.
        TCP_Con.Send_Data("08301" & fDate_toString(dtpFrom.Value) & "<" & fDate_toString(dtpTo.Value) & "<" & str & "<")

        ToolStripStatusLabel1.Text = "Refreshing,  Please wait . . ."

        buttRefresh.Enabled = False
    End Sub

    Private Sub buttNewDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewDeposit.Click

        Dim Amount As Double

        ' Val gives 0 for a cancelled or non-numeric entry, and nothing is sent then.
        Amount = Val(InputBox("Enter Amount"))
        If Amount = 0 Then Exit Sub

        Dim str As String = cmbWho.Text.Trim

        If str.IndexOf("--") = -1 Then
            MessageBox.Show("You must select a tech before adding a new deposit.", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        str = str.Substring(0, str.IndexOf(" --")).Trim

        ToolStripStatusLabel1.Text = "Entering New Deposit,  Please wait . . ."

        TCP_Con.Send_Data("08300" & str & "<" & Amount & "<")

        buttNewDeposit.Enabled = False


    End Sub
    ''' <summary>
    ''' Reads four "&lt;"-ended fields per row with CutIt (two dates, an amount shown as currency,
    ''' then a text field) and loops until data is empty.
    ''' </summary>
    Public Sub Refresh_Deposits(ByVal data As String)
        lvDeposits.Items.Clear()

        Dim Complete As Date
        Dim Dep As Long

        Do Until data = ""
            Dep = 0
            Complete = CutIt(data, "<")
            Dim item As New ListViewItem(Complete.Date)
            Complete = CutIt(data, "<")

            item.SubItems.Add(Complete.Date)
            item.SubItems.Add(String.Format("{0:c}", Val(CutIt(data, "<"))))
            ' Every row shows the employee from the last refresh request, not a value from the
            ' reply.
            item.SubItems.Add(Selected_ID)
            item.SubItems.Add(CutIt(data, "<"))
            item.SubItems.Add("")
            item.SubItems.Add("")
            item.SubItems.Add(Dep)

            lvDeposits.Items.Add(item)

        Loop

        ToolStripStatusLabel1.Text = "Refresh complete"
        buttRefresh.Enabled = True

    End Sub
    ''' <summary>
    ''' Re-enables the button that buttNewDeposit_Click disabled, so another entry can be tried.
    ''' </summary>
    Public Sub Add_New_Error()

        ToolStripStatusLabel1.Text = "Deposit was NOT able to be saved!"

        buttNewDeposit.Enabled = True

    End Sub
    Public Sub Add_New_Good()

        ToolStripStatusLabel1.Text = "New deposit entered into the system."

        buttNewDeposit.Enabled = True

    End Sub
End Class
