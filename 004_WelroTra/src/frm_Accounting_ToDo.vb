Option Strict Off
Option Explicit On
Imports WelroTra.Per
Imports WelroTra.PRIRELOR
Public Class frm_Accounting_ToDo
    ''' <summary>
    ''' Results start at index 1; slot 0 stays empty, so an upper bound of 0 means no results.
    ''' </summary>
    Public ToDo_Emp(0) As strucToDO

    Private Sub tsbuttRefresh_Click(sender As Object, e As EventArgs) Handles tsbuttRefresh.Click
        Refresh_All()
    End Sub

    Public Sub Refresh_All()

        ' The button stays disabled while the service call runs and is enabled again after any
        ' error, so a second refresh cannot start on top of the first.
        tsbuttRefresh.Enabled = False

        Try
            ' Clearing the results first means a failed request leaves no old figures behind, and
            ' Refresh_List below then blanks the columns.
            ReDim ToDo_Emp(0)
            Dim NewList As String = ""
            For Each lItm As ListViewItem In lvPersonnelList.Items
                ' Each ID ends with a backtick, so IDs A and B give "A`B`"; column 0 holds the
                ' index into Personnel_OLD_LIST that the location handler stored.
                NewList = NewList & Personnel_OLD_LIST(Val(lItm.SubItems(0).Text)).ID & "`"
            Next
            Dim sFromServer As String = ""

            ' The same request goes to the service of the active location; if IP_Active_Now
            ' matches no case, the reply stays empty and no results are read.
            Select Case IP_Active_Now
                Case E_Locations.Nevada
                    sFromServer = My.WebServices.WelroTra_Reports_p_reports.report__Accounting_ToDo_Request("<REPORTS_SERVICE_KEY>", fDate_toString(CDate(tslblStart.Text)), fDate_toString(CDate(tslblEnd.Text)), NewList)
                Case E_Locations.Montana
                    sFromServer = My.WebServices.WelroTra_Reports_b_reports.report__Accounting_ToDo_Request("<REPORTS_SERVICE_KEY>", fDate_toString(CDate(tslblStart.Text)), fDate_toString(CDate(tslblEnd.Text)), NewList)
                Case E_Locations.Texas
                    sFromServer = My.WebServices.WelroTra_Reports_t_reports.report__Accounting_ToDo_Request("<REPORTS_SERVICE_KEY>", fDate_toString(CDate(tslblStart.Text)), fDate_toString(CDate(tslblEnd.Text)), NewList)
            End Select

            Dim icntr As Integer = 0
            ' Each record is five backtick-separated fields. The loop ends only when sFromServer
            ' is empty, so it depends on CutIt consuming the string with each call. The reply
            ' order (lUnCon, lPen, lCon) differs from the structure's declared order.
            Do While sFromServer <> ""
                icntr += 1
                ReDim Preserve ToDo_Emp(icntr)
                With ToDo_Emp(icntr)
                    .sTech = CutIt(sFromServer, "`")
                    .lUnCon = Val(CutIt(sFromServer, "`"))
                    .lPen = Val(CutIt(sFromServer, "`"))
                    .lCon = Val(CutIt(sFromServer, "`"))
                    .lUnRep = Val(CutIt(sFromServer, "`"))
                End With
            Loop

        Catch ex As Exception
            ' Any error, including a date label that CDate cannot read, is shown, and the refresh
            ' still continues to Refresh_List.
            MessageBox.Show(ex.Message, "Refresh")
        End Try

        Refresh_List()
        tsbuttRefresh.Enabled = True
    End Sub
    Public Sub Refresh_List()
        Dim lItm As New ListViewItem

        ' Columns 4 to 8 and the colour are reset for every row, so staff missing from the reply
        ' do not keep figures from an earlier refresh.
        For Each lItm In lvPersonnelList.Items
            With lItm
                .BackColor = Color.WhiteSmoke
                For iSub As Integer = 4 To 8
                    .SubItems(iSub).Text = ""
                Next
                For icntr As Integer = 1 To ToDo_Emp.GetUpperBound(0)
                    ' IDs are compared without regard to case, and the first matching result wins.
                    If Personnel_OLD_LIST(Val(.SubItems(0).Text)).ID.ToUpper = ToDo_Emp(icntr).sTech.ToUpper Then
                        With ToDo_Emp(icntr)
                            lItm.SubItems(4).Text = .lUnCon
                            lItm.SubItems(5).Text = .lPen
                            lItm.SubItems(6).Text = .lCon
                            lItm.SubItems(7).Text = .lUnRep

                            ' A zero total leaves the percentage blank and avoids dividing by
                            ' zero.
                            If (.lUnCon + .lPen + .lCon + .lUnRep) = 0 Then
                                lItm.SubItems(8).Text = ""
                            Else
                                ' The share of lPen, lCon and lUnRep in the total, with at most
                                ' one decimal; lPen 2, lCon 0, lUnRep 0 and lUnCon 1 give 2/3 and
                                ' show 66.7%.
                                lItm.SubItems(8).Text = Format(((.lPen + .lCon + .lUnRep) / (.lPen + .lCon + .lUnRep + .lUnCon)) * 100, "##0.#") & "%"

                                ' The row turns green once that share reaches 100%.
                                If ((.lPen + .lCon + .lUnRep) / (.lPen + .lCon + .lUnRep + .lUnCon)) * 100 >= 100 Then
                                    lItm.BackColor = Color.LightGreen
                                End If
                            End If
                        End With
                        Exit For
                    End If
                Next
            End With
        Next
    End Sub

    Private Sub frm_Accounting_ToDo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request is cancelled and the form is hidden, so the same instance and its
        ' data are reused when it is shown again.
        e.Cancel = True
        Me.Visible = False
    End Sub
    Private Sub frm_Accounting_ToDo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim icount As Integer

        ' Only locations the user has Accounting access to are offered, counted from index 1.
        For icount = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Accounting, icount) Then
                tscmbLoc.Items.Add(Locs.Location(icount).Loc_Name)
            End If
        Next

        ' A heading entry, then each month whole and in two halves, giving 37 entries.
        tscmbPP.Items.Add("Pay Periods")
        tscmbPP.Items.Add("January")
        tscmbPP.Items.Add("January - 1st Half")
        tscmbPP.Items.Add("January - 2nd Half")
        tscmbPP.Items.Add("February")
        tscmbPP.Items.Add("February - 1st Half")
        tscmbPP.Items.Add("February - 2nd Half")
        tscmbPP.Items.Add("March")
        tscmbPP.Items.Add("March - 1st Half")
        tscmbPP.Items.Add("March - 2nd Half")
        tscmbPP.Items.Add("April")
        tscmbPP.Items.Add("April - 1st Half")
        tscmbPP.Items.Add("April - 2nd Half")
        tscmbPP.Items.Add("May")
        tscmbPP.Items.Add("May - 1st Half")
        tscmbPP.Items.Add("May - 2nd Half")
        tscmbPP.Items.Add("June")
        tscmbPP.Items.Add("June - 1st Half")
        tscmbPP.Items.Add("June - 2nd Half")
        tscmbPP.Items.Add("July")
        tscmbPP.Items.Add("July - 1st Half")
        tscmbPP.Items.Add("July - 2nd Half")
        tscmbPP.Items.Add("August")
        tscmbPP.Items.Add("August - 1st Half")
        tscmbPP.Items.Add("August - 2nd Half")
        tscmbPP.Items.Add("September")
        tscmbPP.Items.Add("September - 1st Half")
        tscmbPP.Items.Add("September - 2nd Half")
        tscmbPP.Items.Add("October")
        tscmbPP.Items.Add("October - 1st Half")
        tscmbPP.Items.Add("October - 2nd Half")
        tscmbPP.Items.Add("November")
        tscmbPP.Items.Add("November - 1st Half")
        tscmbPP.Items.Add("November - 2nd Half")
        tscmbPP.Items.Add("December")
        tscmbPP.Items.Add("December - 1st Half")
        tscmbPP.Items.Add("December - 2nd Half")

        If tscmbLoc.Items.Count > 0 Then
            ' Selecting the first location raises SelectedIndexChanged, which fills the staff
            ' list.
            tscmbLoc.SelectedIndex = 0
        End If
    End Sub

    Private Sub tscmbPP_Click(sender As Object, e As EventArgs) Handles tscmbPP.Click
    End Sub
    Private Sub tscmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tscmbPP.SelectedIndexChanged
    End Sub
    Private Sub tscmbLoc_Click(sender As Object, e As EventArgs) Handles tscmbLoc.Click
    End Sub
    Private Sub tscmbLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tscmbLoc.SelectedIndexChanged
        lvPersonnelList.Items.Clear()

        Dim icount As Integer

        ' Finds the chosen location by name among the accessible ones; if there is no match,
        ' icount ends past the upper bound and the check below skips filling the list.
        For icount = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Accounting, icount) Then
                If Locs.Location(icount).Loc_Name = tscmbLoc.Text Then
                    Exit For
                End If
            End If
        Next

        If icount <= Locs.Location.GetUpperBound(0) Then

            ' Prefixing "*" lets a location ID at the start of the string match as well.
            For iTech As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                With Personnel_OLD_LIST(iTech)
                    ' The location's ID must stand between "*" marks in the staff location string.
                    If ("*" & .Location).IndexOf("*" & Locs.Location(icount).ID_String & "*") <> -1 Then
                        ' Only named, visible staff with a job title code above 19 are listed, and
                        ' administrators and supervisors are left out.
                        If .Per_Name <> "" And .JobTitle > 19 And Not .Invisible Then
                            If .JobTitle <> Per.mod_Per.Job_Titles.Administrator Then
                                If .JobTitle <> Per.mod_Per.Job_Titles.Supervisor Then

                                    ' Column 0 holds the array index as text for Refresh_All and
                                    ' Refresh_List to read back; the five empty sub-items are
                                    ' columns 4 to 8, filled by Refresh_List.
                                    Dim lItm As New ListViewItem(CStr(iTech))
                                    lItm.SubItems.Add(.Displayed_ID)
                                    lItm.SubItems.Add(.Per_Name)
                                    lItm.SubItems.Add(Gen.Gen.Get_Title(.JobTitle))
                                    lItm.SubItems.Add("")
                                    lItm.SubItems.Add("")
                                    lItm.SubItems.Add("")
                                    lItm.SubItems.Add("")
                                    lItm.SubItems.Add("")
                                    lvPersonnelList.Items.Add(lItm)
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        End If

    End Sub


    Private Sub lvPersonnelList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvPersonnelList.MouseDoubleClick
    End Sub
    Private Sub lvPersonnelList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPersonnelList.SelectedIndexChanged
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Exports the list view as it stands, with any filled result columns.
        Export_PHASEOUT.v2(lvPersonnelList, "Accounting Personnel", "", "")
    End Sub

    ''' <summary>
    ''' One result per staff ID from the service reply; sTech is matched against Personnel_OLD_LIST
    ''' IDs.
    ''' </summary>
    Public Structure strucToDO
        Dim sTech As String
        Dim lUnCon As Long
        Dim lCon As Long
        Dim lPen As Long
        Dim lUnRep As Long
    End Structure
End Class
