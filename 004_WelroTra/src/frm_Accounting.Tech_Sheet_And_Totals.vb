Imports WelroTra.WCFv67.ServiceReference
Imports WelroTra.WCFv4
Imports WelroTra.PRIRELOR
Imports System.ServiceModel
Imports WelroTra.Per
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports WelroTra.mod_sandDance
Imports Microsoft.Office.Interop

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when a person is selected (Person_Used is not 0) and the user confirms. If
    ''' Interop.Word.dll is missing from the install folder, the user is offered a download, but
    ''' nothing is printed on this click, so they must click again after the download.
    ''' </summary>
    Private Sub buttTechSheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttTechSheet.Click

        If Person_Used = 0 Then Exit Sub

        If MsgBox("Are you sure you want to print a tech call sheet?", MsgBoxStyle.YesNo, "Print Tech Sheet") = MsgBoxResult.Yes Then
            If Not System.IO.File.Exists(Paths.Install & "Interop.Word.dll") Then
                If MessageBox.Show("Required system file could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then mod_General.Download_File(Path_Web & "Interop.Word.dll", Paths.Install & "Interop.Word.dll", False, False)

            Else
                Print_Tech()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the techinvoices.doc template with the selected person's invoiced jobs and prints it,
    ''' one Word session per page. Each page takes up to 24 jobs. The loop repeats while More_Pages
    ''' is set and carries Counter over so the next page starts at the first job not yet printed.
    ''' </summary>
    Private Sub Print_Tech()

        If Not System.IO.File.Exists(Paths.Install & "techinvoices.doc") Then
            If MessageBox.Show("The templete could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then mod_General.Download_File(Path_Web & "techinvoices.doc", Paths.Install & "techinvoices.doc", False, False)

            ' Exits even when the user chooses to download, so printing needs another click once
            ' the template is present.
            Exit Sub
        End If

        Dim oWDApp As Object
        Dim Line_Add As Byte
        Dim Counter As Integer
        Dim More_Pages As Boolean

        ' Counter is set only once, before the page loop, so it keeps its place across pages. It
        ' is incremented before use, so Working_Detail(0) is never printed.
        Counter = 0
        Do
            ' Both flags are reset for each page. Line_Add counts the filled lines on the current
            ' page only.
            Line_Add = 0
            More_Pages = False

            Try
                ' A fresh Word instance is created for every page. If creation fails, the code
                ' takes it that Office is not installed and stops without printing.
                oWDApp = New Microsoft.Office.Interop.Word.Application
            Catch
                MsgBox("You are required to have Microsoft Office installed to print.", , "Print")
                Exit Sub
            End Try

            Try
                ' The template is opened read-only, and the copy is later closed without saving,
                ' so the replacements never reach the file on disk.
                oWDApp.Documents.Open(FileName:=Paths.Install & "techinvoices.doc", ReadOnly:=True, AddToRecentFiles:=False, Format:=Word.WdOpenFormat.wdOpenFormatAuto)

                With oWDApp.Selection.Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting()
                    .Text = "Tech"
                    ' Replace-all changes every occurrence of the text "Tech" in the template to
                    ' the person's name, not just one placeholder.
                    .Replacement.Text = Personnel_OLD_LIST(Person_Used).Per_Name
                    .Execute(Replace:=Word.WdReplace.wdReplaceAll)


                    Do
                        Counter = Counter + 1
                        ' Running past the array's upper bound ends the page with no further
                        ' pages.
                        If Counter > Working_Detail.GetUpperBound(0) Then Exit Do
                        ' Rows whose InvoiceNum is 0 are skipped and use no line on the page.
                        If Working_Detail(Counter).InvoiceNum <> 0 Then
                            Line_Add = Line_Add + 1
                            ' Reaching 25 means 24 lines are already filled. Counter is stepped
                            ' back so the job that hit the limit becomes the first line of the
                            ' next page. For example, 30 invoiced jobs give 24 on page one and 6
                            ' on page two.
                            If Line_Add = 25 Then
                                More_Pages = True
                                Counter = Counter - 1
                                Exit Do
                            End If

                            .Text = "D" & Format(Line_Add, "00")
                            .Replacement.Text = Working_Detail(Counter).Date_Dispatched.Date

                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "C" & Format(Line_Add, "00")
                            ' Customer names are cut to 17 characters to fit the sheet's column.
                            If Working_Detail(Counter).CustomerName.Length > 17 Then
                                .Replacement.Text = Working_Detail(Counter).CustomerName.Substring(0, 17)
                            Else
                                .Replacement.Text = Working_Detail(Counter).CustomerName
                            End If
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "T" & Format(Line_Add, "00")
                            .Replacement.Text = Working_Detail(Counter).Task
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "I" & Format(Line_Add, "00")
                            .Replacement.Text = Working_Detail(Counter).InvoiceNum
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)
                        End If
                    Loop
                    ' On a partly filled page, the placeholders from the last filled number up to
                    ' 34 are replaced with a space. The already-filled number no longer matches
                    ' anything, and with no jobs at all the run starts at 00.
                    If Line_Add < 25 Then
                        For Line_Add = Line_Add To 34

                            .Text = "D" & Format(Line_Add, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "C" & Format(Line_Add, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "T" & Format(Line_Add, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)

                            .Text = "I" & Format(Line_Add, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Word.WdReplace.wdReplaceAll)
                        Next Line_Add
                    End If
                End With

            Catch
                ' A failure while opening or filling quits Word without saving and abandons any
                ' remaining pages.
                MsgBox("err 1")
                oWDApp.Quit(False)
                Exit Sub
            End Try

            Try
                ' Background:=False makes PrintOut finish before the document is closed on the
                ' next lines.
                oWDApp.ActiveDocument.PrintOut(Range:=Word.WdPrintOutRange.wdPrintAllDocument, Item:=Word.WdPrintOutItem.wdPrintDocumentContent, Copies:=1, Background:=False)
            Catch ex As Exception
                MsgBox("err 2")

                ' A print failure also closes without saving and stops the page loop.
                oWDApp.ActiveDocument.Close(False)
                oWDApp.Quit(False)
                Exit Sub

            End Try

            oWDApp.ActiveDocument.Close(False)
            oWDApp.Quit(False)
        Loop While More_Pages

        oWDApp = Nothing
    End Sub

    ''' <summary>
    ''' Prints the totals as a throwaway ListView. The title holds the person's name and displayed
    ''' ID, and the subtitle holds the date range as month/day/year taken from dtpFrom and dtpTo.
    ''' </summary>
    Private Sub buttPrintTotals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttPrintTotals.Click
        Dim tmpList As New System.Windows.Forms.ListView
        Dim Print As New cls_Print_Listview

        FixUp_Total_Listview(tmpList)

        Print.Print_ListView(tmpList, Personnel_OLD_LIST(Person_Used).Per_Name & " (" & Personnel_OLD_LIST(Person_Used).Displayed_ID & ")", "Totals - " & dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, False, 5, 0, False, -1)

    End Sub

    ''' <summary>
    ''' Exports the same throwaway totals list that the print button uses.
    ''' </summary>
    Private Sub buttExportTotals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttExportTotals.Click
        Dim tmpList As New System.Windows.Forms.ListView

        FixUp_Total_Listview(tmpList)
        Export_PHASEOUT.v2(tmpList, "Accounting Totals", "", "")


    End Sub


    ''' <summary>
    ''' Lays out the totals panel as rows from the label texts that Refresh_Totals writes, then adds
    ''' the listed deposits and a balance. It reads the labels as they stand, so they hold whatever
    ''' totals were last shown.
    ''' </summary>
    Private Sub FixUp_Total_Listview(ByRef lvTemp As System.Windows.Forms.ListView)
        lvTemp.View = View.Details

        With lvTemp.Columns
            .Add("Pay Type", 175)
            .Add("Count", 145)
            .Add("Amount", 175)
        End With

        ' Empty items act as spacer rows between the groups.
        lvTemp.Items.Add("")

        Dim tmp As System.Windows.Forms.ListViewItem
        Dim tmp3 As Double
        tmp = New System.Windows.Forms.ListViewItem("Cash")
        tmp.SubItems.Add(lblCashCount.Text)
        tmp.SubItems.Add(lblCashTotal.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("Check")
        tmp.SubItems.Add(lblCheckCount.Text)
        tmp.SubItems.Add(lblCheckTotal.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("Subtotal")
        tmp.SubItems.Add(lblCashCheckSubCount.Text)
        tmp.SubItems.Add(lblCashCheckSubTotal.Text)
        lvTemp.Items.Add(tmp)
        lvTemp.Items.Add("")
        tmp = New System.Windows.Forms.ListViewItem("Credit Cards")
        tmp.SubItems.Add(lblCCCount.Text)
        tmp.SubItems.Add(lblCCTotal.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("Total")
        tmp.SubItems.Add(lblCCSubCount.Text)
        tmp.SubItems.Add(lblCCSubTotal.Text)
        lvTemp.Items.Add(tmp)
        lvTemp.Items.Add("")
        tmp = New System.Windows.Forms.ListViewItem("Accounts")
        tmp.SubItems.Add(lblAccCount.Text)
        tmp.SubItems.Add(lblAccTotal.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("GOAs")
        tmp.SubItems.Add(lblGOACount.Text)
        tmp.SubItems.Add(lblGOATotal.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("Subtotal")
        tmp.SubItems.Add(lblAccSubCount.Text)
        tmp.SubItems.Add(lblAccSubTotal.Text)
        lvTemp.Items.Add(tmp)
        lvTemp.Items.Add("")
        ' Dead calls carry only a count, with no amount column.
        tmp = New System.Windows.Forms.ListViewItem("Dead Calls")
        tmp.SubItems.Add(lblDeadCount.Text)
        lvTemp.Items.Add(tmp)
        tmp = New System.Windows.Forms.ListViewItem("Grand Total")
        tmp.SubItems.Add(lblTotalCount.Text)
        tmp.SubItems.Add(lblTotalTotal.Text)
        lvTemp.Items.Add(tmp)
        lvTemp.Items.Add("")
        lvTemp.Items.Add("")
        lvTemp.Items.Add("")
        lvTemp.Items.Add("")
        tmp = New System.Windows.Forms.ListViewItem("Cash & Check")
        tmp.SubItems.Add(lblCashCheckSubCount.Text)
        tmp.SubItems.Add(lblCashCheckSubTotal.Text)
        lvTemp.Items.Add(tmp)

        tmp = New System.Windows.Forms.ListViewItem("Deposits")
        tmp.SubItems.Add("")
        tmp.SubItems.Add("")
        lvTemp.Items.Add(tmp)
        tmp3 = 0
        ' Each deposit row copies columns 2, 4 and 8 of lvDeposits. The amount in column 4 has "$"
        ' and "," removed and "(" turned into "-", so "($1,250.00)" becomes "-1250.00)" and Val
        ' reads -1250 because it stops at ")".
        For Each tmp2 As System.Windows.Forms.ListViewItem In lvDeposits.Items
            tmp3 += Val(tmp2.SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))

            tmp = New System.Windows.Forms.ListViewItem("")
            tmp.SubItems.Add(tmp2.SubItems(2).Text)
            tmp.SubItems.Add(String.Format("{0:c}", Val(tmp2.SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))))
            ' This adds a fourth sub-item, although only three columns are defined above.
            tmp.SubItems.Add(tmp2.SubItems(8).Text)
            lvTemp.Items.Add(tmp)
        Next
        tmp = New System.Windows.Forms.ListViewItem("Subtotal")
        tmp.SubItems.Add("")
        tmp.SubItems.Add(String.Format("{0:c}", tmp3))
        lvTemp.Items.Add(tmp)

        tmp = New System.Windows.Forms.ListViewItem("")
        tmp.SubItems.Add("")
        tmp.SubItems.Add("------------")
        lvTemp.Items.Add(tmp)

        tmp = New System.Windows.Forms.ListViewItem("Balance Due")
        tmp.SubItems.Add("")
        ' Balance Due is the deposits subtotal minus the cash and check subtotal label. For
        ' example, deposits of 300 against cash and checks of 500 show -200 in currency format.
        tmp.SubItems.Add(String.Format("{0:c}", tmp3 - Val(lblCashCheckSubTotal.Text.Replace("$", "").Replace(",", ""))))
        lvTemp.Items.Add(tmp)

    End Sub

    Private Sub cmbPP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPP.MouseUp
    End Sub

    ''' <summary>
    ''' Works out a date range from the chosen pay-period text. The month comes from an
    ''' invariant-culture (English) month name found in the text. "1st" gives days 1–15, "2nd" gives
    ''' the 16th to the month's last day, and anything else gives the whole month. If no month name
    ''' matches, the For loop leaves tmpMONTH at 13 and the dates stay unchanged.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" OrElse cmbPP.Text = "Pay Periods" Then Exit Sub

        Dim tmpMONTH As Byte

        For tmpMONTH = 1 To 12
            If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(tmpMONTH)) > -1 Then
                Exit For
            End If
        Next

        If tmpMONTH <= 12 Then
            Dim tmpNow As Date = Now
            ' A month later than the current one is taken as last year's. For example, choosing
            ' "November 1st" while it is March gives November of the previous year.
            If tmpMONTH > Now.Month Then tmpNow = tmpNow.AddYears(-1)
            If cmbPP.Text.IndexOf("1st") > -1 Then
                dtpFrom.Value = New Date(tmpNow.Year, tmpMONTH, 1)
                dtpTo.Value = New Date(tmpNow.Year, tmpMONTH, 15)
            ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                dtpFrom.Value = New Date(tmpNow.Year, tmpMONTH, 16)
                dtpTo.Value = New Date(tmpNow.Year, tmpMONTH, Date.DaysInMonth(tmpNow.Year, tmpMONTH))
            Else
                dtpFrom.Value = New Date(tmpNow.Year, tmpMONTH, 1)
                dtpTo.Value = New Date(tmpNow.Year, tmpMONTH, Date.DaysInMonth(tmpNow.Year, tmpMONTH))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the new-call dialog for the selected person. Its date defaults to the end of the
    ''' current range, and its location is resolved from the person's stored location.
    ''' </summary>
    Private Sub buttNewCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttNewCall.Click
        If Person_Used = 0 Then MessageBox.Show("Noone selected", "New Call", MessageBoxButtons.OK) : Exit Sub

        Dim ID As String = Personnel_OLD_LIST(Person_Used).ID

        Dim tmpNewCall As New frm_Accounting_change(Nothing, True, ID)

        tmpNewCall.Text = "Input New Call"
        tmpNewCall.dtpDate.Value = dtpTo.Value

        Dim tmpLoc As String = Personnel_OLD_LIST(Person_Used).Location
        ' The result of Cut is converted with sSingle and matched against each location's ID_Num,
        ' starting at index 1. If nothing matches, Location_To_Use is left unset.
        tmpLoc = Cut(tmpLoc, "*")

        For tmp As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(tmp).ID_Num = sSingle(tmpLoc) Then
                tmpNewCall.Location_To_Use = Locs.Location(tmp).Loc_Name
                Exit For
            End If
        Next tmp

        ' The dialog is modal, so this handler returns only after it is closed.
        tmpNewCall.ShowDialog()

    End Sub

    Private Sub cmbWho_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbWho.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' Each right mouse-down rebuilds the menu: "*ALL*" plus every location the user has Accounting
    ''' access to. Filter_Location later relies on each item's text being the location's full name.
    ''' </summary>
    Private Sub cmbWho_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbWho.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim tmp As New ContextMenu

            tmp.MenuItems.Add("*ALL*", AddressOf Filter_Location)

            For Each tmp2 As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, tmp2) = True Then
                    tmp.MenuItems.Add(tmp2.Loc_Name__Full, AddressOf Filter_Location)
                End If
            Next

            cmbWho.ContextMenu = tmp

        End If
    End Sub

    ''' <summary>
    ''' "*ALL*" reloads the personnel list with an empty filter. Otherwise the menu text is looked
    ''' up as a full location name, and its ID_String is passed on. An unknown name changes nothing.
    ''' </summary>
    Private Sub Filter_Location(ByVal sender As Object, ByVal e As EventArgs)
        Dim snd As MenuItem = sender

        If snd.Text = "*ALL*" Then
            Setup_Personnel_List("")
        Else
            Dim tmpLoc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(snd.Text)
            If IsNothing(tmpLoc) = False Then Setup_Personnel_List(tmpLoc.ID_String)
        End If
    End Sub

End Class
