' Handles the accounting form's print, export, filter and navigation buttons. Printing and
' exporting build a fresh temporary ListView, either through the FixUp_ helpers or by copying
' lvCalls and lvTotals by hand, and pass it to cls_Print_Listview or IDSS.Export_PHASEOUT.v2, so
' the lists on screen are not changed. The full-detail export splits the payment column into four
' columns, which moves every later column three places to the right. Print_Tech fills a Word
' template with invoiced jobs from Working_Jobs, at most 24 per sheet, and jumps back to start
' another sheet until the list runs out.
Imports System.IO
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Paths
Imports WelroTra.PRIRELOR.Personnel

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "Print/Export"
    Private Sub buttPrint_Click(sender As Object, e As EventArgs) Handles buttPrint.Click
        Dim Tmp_View As New ListView
        Dim Printer As New cls_Print_Listview

        ' FixUp_Listview fills the empty Tmp_View. The heading names the location in location mode
        ' and the tech with their displayed ID otherwise, followed by the from and to dates
        ' written month/day/year with no zero padding.
        FixUp_Listview(Tmp_View)
        If Location__Mode Then
            Printer.Print_ListView(Tmp_View, "Pay Detail", Selected_Location.Loc_Name__Full() & " - " & dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, True, 2, 0, False, -1)
        Else
            Printer.Print_ListView(Tmp_View, "Pay Detail", Target_Tech.Display_Name & " (" & Target_Tech.Displayed_ID & ") - " & dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, True, 2, 0, False, -1)
        End If

        Printer = Nothing
    End Sub

    Private Sub buttExport_Excel_Click(sender As Object, e As EventArgs) Handles buttExport_Excel.Click, MainListToolStripMenuItem.Click
        Dim Tmp_View As New ListView
        ' Only 1 and 4 take the helper shortcuts. Any other number, including 2 and 3, falls
        ' through to the manual copy below, and only 3 changes what that copy produces.
        Dim Number As Integer = sInt(InputBox("Please enter the number for the export" & vbCrLf &
                                              "1) Print Friendly" & vbCrLf &
                                              "2) Full Detail" & vbCrLf &
                                              "3) Full Detail --" & vbCrLf &
                                              "4) Print Friendly ++" & vbCrLf & vbCrLf, "Export", "1"))

        If Number = 1 Then
            FixUp_Listview(Tmp_View)

            IDSS.Export_PHASEOUT.v2(Tmp_View, "Accounting Detail", "", "")
            Exit Sub

        ElseIf Number = 4 Then
            FixUp_Listview_v2(Tmp_View)

            IDSS.Export_PHASEOUT.v2(Tmp_View, "Accounting Detail", "", "")
            Exit Sub

        End If

        ''make headers
        Dim sCell As String
        ' Source column 4 becomes the four columns Cash, Check, Credit and Ac, added without a
        ' width. Each later source column n therefore lands at n+3 in Tmp_View, and the format
        ' pass further down uses those shifted positions.
        For iCol As Integer = 0 To lvCalls.Columns.Count - 1
            If iCol = 4 Then
                Tmp_View.Columns.Add("Cash")
                Tmp_View.Columns.Add("Check")
                Tmp_View.Columns.Add("Credit")
                Tmp_View.Columns.Add("Ac")
            Else
                Tmp_View.Columns.Add(lvCalls.Columns(iCol).Text.ToString(), lvCalls.Columns(iCol).Width)
            End If
        Next

        '' add calls
        For Each CurRow As ListViewItem In lvCalls.Items
            ' The item's own text is column 0, so the subitem loop starts at 1.
            Dim curSubItem As ListViewItem = New ListViewItem(CurRow.Text.ToString)

            For iCol As Integer = 1 To CurRow.SubItems.Count - 1

                If iCol = 4 Then
                    If CurRow.SubItems(iCol).Text <> "" Then

                        ''parse the string
                        Dim Tmp_String As String = CurRow.SubItems(iCol).Text.ToUpper 'I#### CA##/## CC##/## AC##/##
                        ' Removing the space in front of each code joins the code to the token
                        ' before it before the split on spaces.
                        Tmp_String = Tmp_String.Replace(" AC", "AC").Replace(" CC", "CC").Replace(" CA", "CA").Replace(" CK", "CK")

                        ''split the string
                        Dim Tmp_Split As String() = Tmp_String.Split(" "c)
                        ' Each amount starts at 0, and a later part with the same code overwrites
                        ' an earlier one.
                        Dim Tmp_CK As Double = 0
                        Dim Tmp_CA As Double = 0
                        Dim Tmp_CC As Double = 0
                        Dim Tmp_AC As Double = 0

                        ''assign the parts
                        For Each Part As String In Tmp_Split
                            If Part <> "" Then
                                ' Each part is matched against CA, CC, AC and CK in that order, so
                                ' a part containing more than one code goes to the first match.
                                ' Val reads only the leading number of the part and stops at the
                                ' first character that is not part of a number, so "12.5/3" gives
                                ' 12.5.
                                If Part.IndexOf("CA") > -1 Then
                                    Tmp_CA = Val(Part)
                                ElseIf Part.IndexOf("CC") > -1 Then
                                    Tmp_CC = Val(Part)
                                ElseIf Part.IndexOf("AC") > -1 Then
                                    Tmp_AC = Val(Part)
                                ElseIf Part.IndexOf("CK") > -1 Then
                                    Tmp_CK = Val(Part)
                                End If
                            End If
                        Next

                        ' The values are added in the order CA, CK, CC, AC to line up with the
                        ' Cash, Check, Credit and Ac headers. An amount of 0 leaves the cell empty
                        ' instead of showing 0.
                        curSubItem.SubItems.Add(IIf(Tmp_CA = 0, "", Tmp_CA))
                        curSubItem.SubItems.Add(IIf(Tmp_CK = 0, "", Tmp_CK))
                        curSubItem.SubItems.Add(IIf(Tmp_CC = 0, "", Tmp_CC))
                        curSubItem.SubItems.Add(IIf(Tmp_AC = 0, "", Tmp_AC))

                    Else
                        ' An empty payment cell still gets four blank subitems so the later
                        ' columns stay under their headers.
                        curSubItem.SubItems.Add("")
                        curSubItem.SubItems.Add("")
                        curSubItem.SubItems.Add("")
                        curSubItem.SubItems.Add("")
                    End If

                ElseIf iCol = 11 Then
                    ' With option 3, only the trimmed text before the first slash of source column
                    ' 11 is kept, so "8.5 / 9" becomes "8.5". Other options copy the cell
                    ' unchanged.
                    sCell = CurRow.SubItems(iCol).Text
                    If Number = 3 Then
                        If sCell.Contains("/") Then
                            sCell = sCell.Substring(0, sCell.IndexOf("/")).Trim
                        End If
                    End If
                    curSubItem.SubItems.Add(sCell)

                Else
                    sCell = CurRow.SubItems(iCol).Text
                    curSubItem.SubItems.Add(sCell)

                End If
            Next
            Tmp_View.Items.Add(curSubItem)
        Next

        ' A blank row separates the call rows from the totals rows.
        Tmp_View.Items.Add("")
        '' add totals
        For Each CurRow As ListViewItem In lvTotals.Items
            Dim curSubItem As ListViewItem = New ListViewItem(CurRow.Text.ToString)

            For iCol As Integer = 1 To CurRow.SubItems.Count - 1
                ' The totals row's column 4 goes into the Cash column as it is, followed by three
                ' blanks so the columns stay aligned with the call rows.
                If iCol = 4 Then
                    curSubItem.SubItems.Add(CurRow.SubItems(iCol).Text.ToString)
                    curSubItem.SubItems.Add("")
                    curSubItem.SubItems.Add("")
                    curSubItem.SubItems.Add("")
                Else
                    curSubItem.SubItems.Add(CurRow.SubItems(iCol).Text.ToString)
                End If
            Next
            Tmp_View.Items.Add(curSubItem)
        Next

        ''FORMAT
        For Each Item As ListViewItem In Tmp_View.Items
            ' The blank separator row has one subitem, so it falls outside this check and is left
            ' as it is.
            If Item.SubItems.Count >= 8 Then
                Dim iCol As Integer
                Dim TmpStr As String

                ' The indices in this pass are Tmp_View positions after the three-column shift.
                ' For a cell that contains a slash, the text after the first slash is run through
                ' Val and written with two decimals, so "10/12.5" becomes "12.50". Cells without a
                ' slash are left unchanged.
                iCol = 8
                If Item.SubItems(iCol).Text <> "" Then
                    If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                        ''if number format it
                        TmpStr = Item.SubItems(iCol).Text
                        TmpStr = TmpStr.Substring(TmpStr.IndexOf("/") + 1)
                        Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                    End If
                End If

                iCol = 9
                If Item.SubItems(iCol).Text <> "" Then
                    If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                        ''if number format it
                        TmpStr = Item.SubItems(iCol).Text
                        TmpStr = TmpStr.Substring(TmpStr.IndexOf("/") + 1)
                        Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                    End If
                End If

                ''formats hrs
                iCol = 11
                If Item.SubItems(iCol).Text <> "" Then
                    If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                        ''if number format it
                        TmpStr = Item.SubItems(iCol).Text
                        TmpStr = TmpStr.Substring(TmpStr.IndexOf("/") + 1)
                        Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                    End If
                End If

                ''formats rate
                iCol = 12
                If Item.SubItems(iCol).Text <> "" Then
                    If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                        ''if number format it
                        TmpStr = Item.SubItems(iCol).Text
                        TmpStr = TmpStr.Substring(TmpStr.IndexOf("/") + 1)
                        Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                    End If
                End If

                '' miles
                iCol = 15
                ' With option 3, column 15 keeps the number before the slash and the other options
                ' keep the number after it. For example, "40/22" becomes "40.00" with option 3 and
                ' "22.00" otherwise.
                If Number = 3 Then

                    If Item.SubItems(iCol).Text <> "" Then
                        If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                            ''if number format it
                            TmpStr = Item.SubItems(iCol).Text
                            TmpStr = TmpStr.Substring(0, Item.SubItems(iCol).Text.IndexOf("/"))
                            Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                        End If
                    End If
                Else

                    If Item.SubItems(iCol).Text <> "" Then
                        If Item.SubItems(iCol).Text.IndexOf("/") > -1 Then
                            ''if number format it
                            TmpStr = Item.SubItems(iCol).Text
                            TmpStr = TmpStr.Substring(TmpStr.IndexOf("/") + 1)
                            Item.SubItems(iCol).Text = Format(Val(TmpStr), "###0.00")
                        End If
                    End If

                End If

            End If
        Next

        ' Options 2 and 3 export the hand-built list under the same title as options 1 and 4.
        IDSS.Export_PHASEOUT.v2(Tmp_View, "Accounting Detail", "", "")

    End Sub
#End Region

    ''' <summary>
    ''' Changing either filter combo rebuilds the detail list through Refresh_DetailList.
    ''' </summary>
    Private Sub cmbFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter.SelectedIndexChanged
        Refresh_DetailList()
    End Sub
    Private Sub cmbTaskFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTaskFilter.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub buttReports_Click(sender As Object, e As EventArgs) Handles buttReports.Click
        ' Either condition opens the reports window. The form is shown by setting Visible, so it
        ' does not block this form. `Or` evaluates both sides, so the access check runs even when
        ' JobTitle is 100.
        If Pulsar_Call_Screen.Per.mod_Per.Check_My_Access(Pulsar_Call_Screen.Per.mod_Per.Access_Levels.Reports) Or My_Settings.MeMe.JobTitle = 100 Then
            Dim tmp_Report As New frm_Report
            tmp_Report.Visible = True
        End If
    End Sub

    Private Sub buttReCal_Click(sender As Object, e As EventArgs) Handles buttReCal.Click
        ' ReCal_Pay runs only after the user answers Yes.
        If MsgBox("Are you sure you want to recalculate pay for these calls?", vbYesNo, "Recalculate pay") = vbYes Then
            ReCal_Pay()
        End If
    End Sub

    Private Sub lblBase_Click(sender As Object, e As EventArgs) Handles lblBase.Click
    End Sub

    Private Sub buttPersonnel_Click(sender As Object, e As EventArgs) Handles buttPersonnel.Click
        ' Target_Tech is dereferenced below, so a missing selection stops here with a message.
        If IsNothing(Target_Tech) Then
            MsgBox("You must select someone.")
            Exit Sub
        End If

        ' The "Lanmenix" ID has no personnel record to open, so the button does nothing for it.
        If Target_Tech.ID <> "Lanmenix" Then

            ' This uses the same access rule as reports. The personnel manager is opened first,
            ' and then its Per_Box is told to load the selected ID.
            If Pulsar_Call_Screen.Per.mod_Per.Check_My_Access(Pulsar_Call_Screen.Per.mod_Per.Access_Levels.Personnel) Or My_Settings.MeMe.JobTitle = 100 Then
                IDSS.Personnel.Mgr.Open_Personnel()
                IDSS.Personnel.Mgr.Per_Box.Load_This_Person(Target_Tech.ID, 5)
            Else
                MsgBox("You do not have access to personnel.", , "Personnel")
            End If
        End If
    End Sub

    Private Sub Print_Tech()
        ' If the template is missing, the user is offered a download into the install folder. The
        ' routine then exits whether or not the download was chosen, so printing has to be started
        ' again.
        If Not File.Exists(IDSS.Paths.Install & "techinvoices.doc") Then
            If MessageBox.Show("The templete could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Download_File(Path_Web & "techinvoices.doc", IDSS.Paths.Install & "techinvoices.doc", False, False)
            End If
            Exit Sub
        End If

        Dim Again As Boolean
        Dim Word_App As Object
        ' RowNumer is declared above the DoItAgain label, so its value carries across each jump
        ' back. Each new sheet resumes after the last job handled, while SheetNum and Again reset
        ' on every pass.
        Dim RowNumer As Integer = -1

DoItAgain:
        Dim SheetNum As Byte = 0
        Again = False

        Try
            ' Word is held as a late-bound Object. If the instance cannot be created, the routine
            ' reports that Office is required and stops.
            Word_App = New Microsoft.Office.Interop.Word.Application
        Catch
            MsgBox("You are required to have Microsoft Office installed to print.", , "Print")
            Exit Sub
        End Try

        Try
            With Word_App
                ' The template opens read-only, and it is later closed with False so the
                ' replacements are never saved back to it.
                .Documents.Open(FileName:=IDSS.Paths.Install & "techinvoices.doc",
                                ReadOnly:=True, AddToRecentFiles:=False, Format:=Microsoft.Office.Interop.Word.WdOpenFormat.wdOpenFormatAuto)

                Dim crjob As IDSS.Accounting.ACall__Detail

                With .Selection.Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting()
                    ' Every occurrence of "Tech" in the document is replaced with the tech's
                    ' display name.
                    .Text = "Tech"
                    .Replacement.Text = Target_Tech.Display_Name
                    .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                    Do
                        RowNumer += 1
                        ' The loop ends when the index passes the last job in Working_Jobs.
                        If RowNumer > Working_Jobs.Count - 1 Then Exit Do
                        crjob = Working_Jobs(RowNumer)

                        ' Jobs with an invoice number of 0 are skipped and use no slot on the
                        ' sheet.
                        If crjob.InvoiceNum = 0 Then
                        Else

                            SheetNum += 1

                            ' Slots 01 to 24 are filled. The 25th invoiced job sets Again and
                            ' moves RowNumer back so that job starts the next sheet. For example,
                            ' 30 invoiced jobs print as one sheet of 24 and a second of 6.
                            If SheetNum = 25 Then
                                Again = True
                                RowNumer -= 1
                                Exit Do
                            End If

                            .Text = "D" & Format(SheetNum, "00")
                            .Replacement.Text = crjob.Date_Dispatched.Date
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "C" & Format(SheetNum, "00")

                            If crjob.CustomerName.Length > 17 Then
                                .Replacement.Text = crjob.CustomerName.Substring(0, 17)
                            Else
                                .Replacement.Text = crjob.CustomerName
                            End If

                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "T" & Format(SheetNum, "00")
                            .Replacement.Text = crjob.Task
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "I" & Format(SheetNum, "00")
                            .Replacement.Text = crjob.InvoiceNum
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                        End If

                    Loop

                    ''clear fields
                    If SheetNum < 25 Then
                        ' This runs only for a sheet that was not full. It replaces the remaining
                        ' placeholders up to slot 34 with a space. It starts at the last filled
                        ' slot, whose placeholders have already been replaced, so that slot's data
                        ' is kept.
                        For SheetNum = SheetNum To 34
                            .Text = "D" & Format(SheetNum, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "C" & Format(SheetNum, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "T" & Format(SheetNum, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                            .Text = "I" & Format(SheetNum, "00")
                            .Replacement.Text = " "
                            .Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                        Next
                    End If
                End With
            End With
        Catch
            ' Any failure while filling the template quits Word without saving and ends the print.
            MsgBox("err 1")
            Word_App.Quit(False)
            Exit Sub
        End Try

        ''print the file(s)
        Try
            ' Background:=False makes the call wait until printing finishes, so the document can
            ' be closed right after.
            Word_App.ActiveDocument.PrintOut(Range:=Microsoft.Office.Interop.Word.WdPrintOutRange.wdPrintAllDocument,
                     Item:=Microsoft.Office.Interop.Word.WdPrintOutItem.wdPrintDocumentContent, Copies:=1, Background:=False)
        Catch ex As Exception
            MsgBox("err 2")
            Word_App.ActiveDocument.Close(False)
            Word_App.Quit(False)
            Exit Sub
        End Try

        '' clean up the created word document
        Word_App.ActiveDocument.Close(False)
        Word_App.Quit(False)

        ' Another sheet is needed, so the routine goes back and starts a new Word instance with a
        ' fresh copy of the template.
        If Again = True Then GoTo DoItAgain

        Word_App = Nothing

    End Sub

    Private Sub buttPrintTotals_Click(sender As Object, e As EventArgs) Handles buttPrintTotals.Click
        Dim Tmp_View As New ListView
        Dim Printer As New cls_Print_Listview

        ' Totals use FixUp_Total_Listview, with the tech's name and ID as the title and the date
        ' range as the subtitle.
        FixUp_Total_Listview(Tmp_View)
        Printer.Print_ListView(Tmp_View, Target_Tech.Display_Name & " (" & Target_Tech.Displayed_ID & ")", "Totals - " & dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, False, 5, 0, False, -1)

    End Sub
    Private Sub buttExportTotals_Click(sender As Object, e As EventArgs) Handles buttExportTotals.Click
        Dim Tmp_View As New ListView
        ' The export uses the same totals list that is printed.
        FixUp_Total_Listview(Tmp_View)
        IDSS.Export_PHASEOUT.v2(Tmp_View, "Accounting Totals", "", "")
    End Sub

End Class
