' Turns one delimited text report into a Janus GridEX grid with one grid row per DID entry, and
' can copy that grid into a new Excel workbook. The constructor passes the text to Setup_GX.
' Setup_GX first lays out a 20-row by 6-column column set: three header rows, a status header row
' and sixteen task rows, each task row with five numeric cells made by BuildCell. It then parses
' the text into rows, summing counts per task. Setup_GX counts the rows in iColumnsets_Count,
' which the Excel export and Get_ColumnSet_Count read, so the export only sees rows once the
' constructor has run.
Imports Janus.Windows.GridEX

Public Class frm_Report__Admin_Call_Type_Billing_Child

    ''' <summary>
    ''' The numbers 1 to 5 line up with the suffixes of the five numeric cells in each task row and
    ''' with the header order Complete, Cancel, GOA, Quote, Total.
    ''' </summary>
    Private Enum Status
        Complete = 1
        Cancel = 2
        GOA = 3
        Quote = 4
        Total = 5
    End Enum

    ''' <summary>
    ''' Holds the normalized task name of the record being parsed, so the error message in Setup_GX
    ''' can say which task was reached last.
    ''' </summary>
    Private sError_Cell As String
    ''' <summary>
    ''' Counts non-empty task records processed across every grid row and is never reset, so the
    ''' error message shows how many records had been read in total when parsing failed.
    ''' </summary>
    Private iStopper As Integer

    ''' <summary>
    ''' Number of grid rows Setup_GX has started. It is raised before a row's records are parsed, so
    ''' a row that fails partway is still counted. The export walks rows 0 to this value minus one.
    ''' </summary>
    Private iColumnsets_Count As Integer
    ''' <summary>
    ''' sGX_Box is the whole delimited report text. Setup_GX has to come after InitializeComponent
    ''' because gxOutput is created there.
    ''' </summary>
    Public Sub New(sGX_Box As String, sTitle As String)

        'This call is required by the designer.
        InitializeComponent()
        Me.Text = sTitle
        Setup_GX(sGX_Box)
        Debug.Print("Number of col sets: " & iColumnsets_Count)
        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Layout comes first and data second: the root table and its column set must exist before
    ''' AddItem, because every cell of a new row is looked up by column key.
    ''' </summary>
    Public Sub Setup_GX(sData As String)
        Dim sStatus_Header As String = ""
        gxOutput.AllowChildTableGroups = True
        gxOutput.Hierarchical = True

        Dim Column As GridEXColumn

        Dim tableDescription As New GridEXTable()
        ' UseColumnSets lets one grid row be drawn as a block of 20 layout rows by 6 layout
        ' columns, so ColumnSetRowCount must cover the highest row index used below, which is 19.
        tableDescription.CellLayoutMode = CellLayoutMode.UseColumnSets
        tableDescription.ColumnSetRowCount = 20


        Dim COLSET1 As GridEXColumnSet = tableDescription.ColumnSets.Add()
        COLSET1.Caption = "Admin Call Type/DID Billing"

        COLSET1.Width = 400
        ' Six layout columns: column 0 holds the labels and columns 1 to 5 hold the five numeric
        ' cells of each task.
        COLSET1.ColumnCount = 6

        COLSET1.HeaderAlignment = TextAlignment.Center

        ' Rows 0 to 2 each get a single column that spans all six layout columns (row span 1,
        ' column span 6).
        Column = New GridEXColumn("Call Center")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 0, 0, 1, 6)

        Column = New GridEXColumn("Location")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 1, 0, 1, 6)


        Column = New GridEXColumn("DID")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 2, 0, 1, 6)

        ' Row 3 is the status header line. Each of its six columns holds fixed text that the
        ' parsing loop writes into every row.
        Column = New GridEXColumn("Status")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 0)

        Column = New GridEXColumn("Complete")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 1)

        Column = New GridEXColumn("Cancel")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 2)

        Column = New GridEXColumn("GOA")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 3)

        Column = New GridEXColumn("Quote")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 4)

        Column = New GridEXColumn("Totals")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 3, 5)

        ' Each call adds the five numeric columns of one task row, keyed by the task name plus 1
        ' to 5, at layout columns 1 to 5. These names must match the names the parser produces,
        ' because cells are later looked up as sTask & n.
        BuildCell("CDU", 4, tableDescription, COLSET1)
        BuildCell("Trunk", 5, tableDescription, COLSET1)
        BuildCell("Gas", 6, tableDescription, COLSET1)
        BuildCell("JS", 7, tableDescription, COLSET1)
        BuildCell("Tire", 8, tableDescription, COLSET1)
        BuildCell("Air", 9, tableDescription, COLSET1)
        BuildCell("Pick", 10, tableDescription, COLSET1)
        BuildCell("Res.LS", 11, tableDescription, COLSET1)
        BuildCell("Auto.LS", 12, tableDescription, COLSET1)
        BuildCell("Bus.LS", 13, tableDescription, COLSET1)
        BuildCell("LS", 14, tableDescription, COLSET1)
        BuildCell("Bat", 15, tableDescription, COLSET1)
        BuildCell("Msg", 16, tableDescription, COLSET1)
        BuildCell("Tow", 17, tableDescription, COLSET1)
        BuildCell("UK", 18, tableDescription, COLSET1)
        BuildCell("Total", 19, tableDescription, COLSET1)

        'Setup Columns
        Column = New GridEXColumn("CDU")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 4, 0, 1, 1)

        Column = New GridEXColumn("Trunk")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 5, 0, 1, 1)

        Column = New GridEXColumn("Gas")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 6, 0, 1, 1)

        Column = New GridEXColumn("JS")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 7, 0, 1, 1)

        Column = New GridEXColumn("Tire")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 8, 0, 1, 1)

        Column = New GridEXColumn("Air")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 9, 0, 1, 1)

        Column = New GridEXColumn("Pick")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 10, 0, 1, 1)

        Column = New GridEXColumn("Res.LS")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 11, 0, 1, 1)

        Column = New GridEXColumn("Auto.LS")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 12, 0, 1, 1)

        Column = New GridEXColumn("Bus.LS")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 13, 0, 1, 1)

        Column = New GridEXColumn("LS")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 14, 0, 1, 1)

        Column = New GridEXColumn("Bat")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 15, 0, 1, 1)

        Column = New GridEXColumn("Msg")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 16, 0, 1, 1)

        Column = New GridEXColumn("Tow")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 17, 0, 1, 1)

        Column = New GridEXColumn("UK")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 18, 0, 1, 1)

        Column = New GridEXColumn("Total")
        Column.Width = 40
        tableDescription.Columns.Add(Column)
        COLSET1.Add(Column, 19, 0, 1, 1)

        ' Display information
        gxOutput.RootTable = tableDescription


        Dim sBillingMonth As String = ""
        Dim sDIDSet As String = ""
        Dim sCallCenter As String = ""
        Dim sLocation As String = ""
        Dim sDID As String = ""

        Dim sStatus_Data As String = ""
        Dim sTask As String = ""
        Dim sTask_Total As String = ""
        Dim iTask_Total As Integer = 0

        Dim grsRow As GridEXRow

        ' The loops run until each piece of text is empty, so every Cut call has to remove what it
        ' returns from the string passed in. The nesting is billing month, then call center and
        ' location, then a DID set split into DID entries, then task records inside each entry.
        ' Each marker string separates fields only at its own level.
        While sData <> ""
            sBillingMonth = Cut(sData, "o114k")
            While sBillingMonth <> ""
                ' Call center and location are the first two fields of a month block. The same
                ' field marker also ends the DID header further down. When the call center is
                ' empty, nothing more is read from this block.
                sCallCenter = Cut(sBillingMonth, "yq8Hfx")
                If sCallCenter <> "" Then
                    sLocation = Cut(sBillingMonth, "yq8Hfx")
                    ' The DID set runs up to its own marker and is then split into DID entries by
                    ' the inner loop.
                    sDIDSet = Cut(sBillingMonth, "juAfj4")
                    While sDIDSet <> ""
                        Try
                            ' Each DID entry starts with its header text up to the field marker.
                            ' What remains is a list of task records.
                            sDID = Cut(sDIDSet, "pk17L5")
                            sStatus_Header = Cut(sDID, "yq8Hfx")

                            ' Every DID entry becomes one grid row, and iColumnsets_Count is
                            ' raised along with it.
                            grsRow = gxOutput.AddItem()
                            grsRow.BeginEdit()

                            'These are the columnsets

                            Dim iCall_Center_Total As Integer
                            Dim iLocation_Total As Integer
                            Dim iDID_Total As Integer
                            Dim iStatus_Total As Integer
                            Dim iGrand_Total As Integer


                            Dim iTotal As Integer = 0

                            ' The running sums below belong to this row only. Each one collects
                            ' one of the five numeric columns over every task record of this DID
                            ' entry.
                            iColumnsets_Count += 1
                            iCall_Center_Total = 0
                            iLocation_Total = 0
                            iDID_Total = 0
                            iStatus_Total = 0
                            iGrand_Total = 0

                            ' A task record is a name followed by five counts, all separated by
                            ' the same marker. Exactly five further Cut calls must follow each
                            ' name, or later records would be read from the wrong position.
                            While sDID <> ""

                                Dim tempCell As String = ""


                                sTask = Cut(sDID, "hg95ks")

                                ' An empty task name is still followed by five count fields. These
                                ' are cut and discarded so the next record starts in the right
                                ' place.
                                If sTask = "" Then
                                    Cut(sDID, "hg95ks")
                                    Cut(sDID, "hg95ks")
                                    Cut(sDID, "hg95ks")
                                    Cut(sDID, "hg95ks")
                                    Cut(sDID, "hg95ks")

                                Else
                                    ' Counts the dots in the name. For example, "a.b.c" has 2, so
                                    ' one Cut on "." is applied before classification, while
                                    ' "Res.LS" has only 1 and is left as it is.
                                    Dim iCount As Integer = 0
                                    For i As Integer = 0 To sTask.Length - 1
                                        If sTask(i) = "." Then
                                            iCount += 1
                                        End If

                                    Next

                                    If iCount > 1 Then
                                        Cut(sTask, ".")
                                    End If

                                    ' Maps the raw name to one of the row keys built above.
                                    ' Matching is by substring, so order decides ties: Auto is
                                    ' tried before Bus and Res, and a name containing both "Tow"
                                    ' and "Total" becomes Tow. Anything unmatched goes to UK. No
                                    ' branch yields Trunk or Gas, so those rows receive no counts
                                    ' here.
                                    If Task_Is_Locksmith(sTask) Then
                                        'Specialties are locksmiths.
                                        If sTask.Contains("Auto") Then
                                            sTask = "Auto.LS"
                                        ElseIf sTask.Contains("Bus") Then
                                            sTask = "Bus.LS"
                                        ElseIf sTask.Contains("Res") Then
                                            sTask = "Res.LS"
                                        Else
                                            sTask = "LS"
                                        End If

                                    ElseIf sTask.Contains("CDU") Then
                                        sTask = "CDU"
                                    ElseIf sTask.Contains("JS") Then
                                        sTask = "JS"
                                    ElseIf sTask.Contains("Msg") Then
                                        sTask = "Msg"
                                    ElseIf sTask.Contains("Bat") Then
                                        sTask = "Bat"
                                    ElseIf sTask.Contains("Tire") Then
                                        sTask = "Tire"
                                    ElseIf sTask.Contains("Air") Then
                                        sTask = "Air"
                                    ElseIf sTask.Contains("Pick") Then
                                        sTask = "Pick"
                                    ElseIf sTask.Contains("Tow") Then
                                        sTask = "Tow"
                                    ElseIf sTask.Contains("Total") Then
                                        sTask = "Total"
                                    Else
                                        sTask = "UK"
                                    End If

                                    sError_Cell = sTask

                                    ' Header and label cells are rewritten for every non-empty
                                    ' record with the same values each time. A row whose records
                                    ' are all empty keeps these cells blank.
                                    grsRow.Cells("DID").Value = sStatus_Header

                                    grsRow.Cells("Call Center").Value = sCallCenter
                                    grsRow.Cells("Location").Value = sLocation

                                    grsRow.Cells("Status").Value = "Status"
                                    grsRow.Cells("Complete").Value = "Complete"
                                    grsRow.Cells("Cancel").Value = "Cancel"
                                    grsRow.Cells("GOA").Value = "GOA"
                                    grsRow.Cells("Quote").Value = "Quote"
                                    grsRow.Cells("Totals").Value = "Totals"


                                    grsRow.Cells("CDU").Value = "CDU"
                                    grsRow.Cells("Trunk").Value = "Trunk"
                                    grsRow.Cells("Gas").Value = "Gas"
                                    ' Label text can differ from the key; for example, key JS
                                    ' shows "Jumpstart". The Excel export copies this displayed
                                    ' text.
                                    grsRow.Cells("JS").Value = "Jumpstart"
                                    grsRow.Cells("Tire").Value = "Tire Change"
                                    grsRow.Cells("Air").Value = "Air"
                                    grsRow.Cells("Pick").Value = "Lock Pick"
                                    grsRow.Cells("Res.LS").Value = "Residential Locksmith"
                                    grsRow.Cells("Auto.LS").Value = "Auto Locksmith"
                                    grsRow.Cells("Bus.LS").Value = "Business Locksmith"
                                    grsRow.Cells("LS").Value = "Other Locksmith"
                                    grsRow.Cells("Bat").Value = "Battery Assist"
                                    grsRow.Cells("Msg").Value = "Message"
                                    grsRow.Cells("Tow").Value = "Tow"
                                    grsRow.Cells("UK").Value = "UK"
                                    grsRow.Cells("Total").Value = "Totals"

                                    iStopper += 1
                                    ' Column 1 of the task row. The existing value is read first
                                    ' so repeated records of the same task in one DID entry add
                                    ' up: two records mapped to LS with 1 and 4 leave LS1 at 5.
                                    ' Both branches produce the same sum, and each must cut
                                    ' exactly one field. The column's sum goes to
                                    ' iCall_Center_Total, which therefore holds the column 1 total
                                    ' of this DID entry.
                                    tempCell = grsRow.Cells(sTask & 1).Value

                                    If Val(tempCell) = 0 Then
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 1).Value = iTask_Total

                                        iCall_Center_Total += iTask_Total
                                    Else
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 1).Value = Val(tempCell) + iTask_Total

                                        iCall_Center_Total += iTask_Total

                                    End If


                                    ' Column 2 follows the same pattern, and its sum goes to
                                    ' iLocation_Total.
                                    tempCell = grsRow.Cells(sTask & 2).Value

                                    If Val(tempCell) = 0 Then

                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 2).Value = iTask_Total

                                        iLocation_Total += iTask_Total

                                    Else
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 2).Value = Val(tempCell) + iTask_Total

                                        iLocation_Total += iTask_Total

                                    End If

                                    ' Column 3 follows the same pattern, and its sum goes to
                                    ' iDID_Total.
                                    tempCell = grsRow.Cells(sTask & 3).Value

                                    If Val(tempCell) = 0 Then

                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 3).Value = iTask_Total
                                        iDID_Total += iTask_Total

                                    Else
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))

                                        grsRow.Cells(sTask & 3).Value = Val(tempCell) + iTask_Total
                                        iDID_Total += iTask_Total

                                    End If


                                    ' Column 4 follows the same pattern, and its sum goes to
                                    ' iStatus_Total.
                                    tempCell = grsRow.Cells(sTask & 4).Value

                                    If Val(tempCell) = 0 Then
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 4).Value = iTask_Total

                                        iStatus_Total += iTask_Total
                                    Else
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 4).Value = Val(tempCell) + iTask_Total

                                        iStatus_Total += iTask_Total

                                    End If

                                    ' Column 5 follows the same pattern, and its sum goes to
                                    ' iGrand_Total.
                                    tempCell = grsRow.Cells(sTask & 5).Value

                                    If Val(tempCell) = 0 Then
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))
                                        grsRow.Cells(sTask & 5).Value = iTask_Total

                                        iGrand_Total += iTask_Total
                                    Else
                                        iTask_Total = Val(Cut(sDID, "hg95ks"))

                                        grsRow.Cells(sTask & 5).Value = Val(tempCell) + iTask_Total

                                        iGrand_Total += iTask_Total

                                    End If

                                End If
                            End While

                            ' The running sums also include the record mapped to Total, which was
                            ' written into the Total cells as well, so subtracting the cell value
                            ' leaves the sum of the other tasks. For example, CDU1 = 3, Tow1 = 2
                            ' and an incoming Total record of 5 give iCall_Center_Total = 10 and
                            ' Total1 = 5, so Total1 becomes 10 - 5 = 5.
                            grsRow.Cells("Total" & 1).Value = iCall_Center_Total - CInt(Val(grsRow.Cells("Total" & 1).Value))
                            grsRow.Cells("Total" & 2).Value = iLocation_Total - CInt(Val(grsRow.Cells("Total" & 2).Value))
                            grsRow.Cells("Total" & 3).Value = iDID_Total - CInt(Val(grsRow.Cells("Total" & 3).Value))
                            grsRow.Cells("Total" & 4).Value = iStatus_Total - CInt(Val(grsRow.Cells("Total" & 4).Value))
                            grsRow.Cells("Total" & 5).Value = iGrand_Total - CInt(Val(grsRow.Cells("Total" & 5).Value))

                            ' EndEdit commits the row. It is skipped when an exception leaves the
                            ' Try block.
                            grsRow.EndEdit()
                        Catch ex As Exception
                            ' Any failure stops the whole parse. The message shows the exception
                            ' text, iStopper and the last task name. Return then leaves every
                            ' loop, so entries after the failing one are not loaded, while rows
                            ' added earlier stay in the grid.
                            MessageBox.Show(ex.Message & " " & iStopper & " " & sError_Cell)
                            Return
                        End Try
                    End While
                End If
            End While
        End While

    End Sub

    ''' <summary>
    ''' Adds five columns with empty captions, keyed sTask &amp; 1 to sTask &amp; 5, and places them
    ''' on layout row iRow at columns 1 to 5, each spanning one cell. For example, BuildCell("CDU",
    ''' 4, ...) creates CDU1 to CDU5 on row 4.
    ''' </summary>
    Private Sub BuildCell(sTask As String, iRow As Integer, ByRef oTable As GridEXTable, ByRef oColSet As GridEXColumnSet)

        For i As Integer = 1 To 5
            Dim Column As GridEXColumn = New GridEXColumn(sTask & i)
            Column.Width = 40
            Column.Caption = ""
            oTable.Columns.Add(Column)
            oColSet.Add(Column, iRow, i, 1, 1)
        Next


    End Sub

    ''' <summary>
    ''' Copies each grid row into a new Excel workbook as a 20-row block, with blocks stacked and no
    ''' gap between them. Grid row i fills spreadsheet rows 20*i+1 to 20*i+20; for example, grid row
    ''' 1 uses rows 21 to 40. This method only makes Excel visible at the end and does not save the
    ''' workbook.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Dim appXL As Microsoft.Office.Interop.Excel.Application
        Dim wbXl As Microsoft.Office.Interop.Excel.Workbook
        Dim shXL As Microsoft.Office.Interop.Excel.Worksheet
        Dim raXL As Microsoft.Office.Interop.Excel.Range

        Dim oCls_Excel As New cls_Excel

        Dim x As Integer = 0
        'loadcolumn
        appXL = New Microsoft.Office.Interop.Excel.Application
        wbXl = appXL.Workbooks.Add
        shXL = wbXl.Worksheets(1)
        wbXl.Styles.Add("A").NumberFormat = "@"
        ' x is 1 after this step, so the else branch picks the first worksheet, and that sheet
        ' receives every block.
        x += 1
        If x > 3 Then
            shXL = wbXl.Worksheets.Add
        Else
            shXL = wbXl.Worksheets(x)
        End If

        Dim grsRow As GridEXRow
        Dim iRowcount As Integer = 0

        Dim sFirst As String = ""
        Dim sLast As String = ""

        ' Loops over iColumnsets_Count rather than the grid's own row count, so it relies on
        ' Setup_GX having added exactly that many rows.
        For i As Integer = 0 To iColumnsets_Count - 1

            'Call Center, Location, DID
            raXL = shXL.Cells
            ' The three header lines are merged across columns A to F, matching the six-column
            ' span of rows 0 to 2 in the grid layout.
            iRowcount += 1

            sFirst = "a" & iRowcount
            sLast = "f" & iRowcount
            With shXL.Range(sFirst, sLast)
                .Merge()
                .FormulaR1C1 = gxOutput.GetRow(i).Cells("Call Center").Text
                .HorizontalAlignment = 3
                .VerticalAlignment = 3
            End With

            iRowcount += 1
            sFirst = "a" & iRowcount
            sLast = "f" & iRowcount
            With shXL.Range(sFirst, sLast)
                .Merge()
                .FormulaR1C1 = gxOutput.GetRow(i).Cells("Location").Text
                .HorizontalAlignment = 3
                .VerticalAlignment = 3
            End With

            iRowcount += 1
            sFirst = "a" & iRowcount
            sLast = "f" & iRowcount
            With shXL.Range(sFirst, sLast)
                .Merge()
                .FormulaR1C1 = gxOutput.GetRow(i).Cells("DID").Text
                .HorizontalAlignment = 3
                .VerticalAlignment = 3
            End With

            ' The same grid row is held once here and used for the status line and all task lines
            ' below.
            grsRow = gxOutput.GetRow(i)

            ' Status header line. Column A is widened again in every block, which repeats the same
            ' setting.
            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Status").Text
            raXL(iRowcount, 1).columnwidth = 30
            raXL(iRowcount, 2).value = grsRow.Cells("Complete").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Cancel").Text
            raXL(iRowcount, 4).value = grsRow.Cells("GOA").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Quote").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Totals").Text

            ' Each task line writes the label and then the five numbered cells in the grid's
            ' column order, so columns B to F line up under Complete, Cancel, GOA, Quote and
            ' Totals.
            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("CDU").Text
            raXL(iRowcount, 2).value = grsRow.Cells("CDU1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("CDU2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("CDU3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("CDU4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("CDU5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Trunk").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Trunk1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Trunk2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Trunk3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Trunk4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Trunk5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Gas").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Gas1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Gas2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Gas3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Gas4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Gas5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("JS").Text
            raXL(iRowcount, 2).value = grsRow.Cells("JS1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("JS2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("JS3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("JS4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("JS5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Tire").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Tire1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Tire2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Tire3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Tire4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Tire5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Air").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Air1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Air2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Air3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Air4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Air5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Pick").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Pick1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Pick2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Pick3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Pick4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Pick5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Res.LS").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Res.LS1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Res.LS2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Res.LS3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Res.LS4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Res.LS5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Auto.LS").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Auto.LS1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Auto.LS2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Auto.LS3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Auto.LS4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Auto.LS5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Bus.LS").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Bus.LS1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Bus.LS2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Bus.LS3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Bus.LS4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Bus.LS5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("LS").Text
            raXL(iRowcount, 2).value = grsRow.Cells("LS1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("LS2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("LS3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("LS4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("LS5").Text


            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Bat").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Bat1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Bat2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Bat3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Bat4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Bat5").Text

            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Msg").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Msg1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Msg2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Msg3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Msg4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Msg5").Text


            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Tow").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Tow1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Tow2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Tow3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Tow4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Tow5").Text


            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("UK").Text
            raXL(iRowcount, 2).value = grsRow.Cells("UK1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("UK2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("UK3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("UK4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("UK5").Text


            ' The Total line carries the values computed after parsing in Setup_GX. Excel does no
            ' summing here.
            iRowcount += 1
            raXL(iRowcount, 1).value = grsRow.Cells("Total").Text
            raXL(iRowcount, 2).value = grsRow.Cells("Total1").Text
            raXL(iRowcount, 3).value = grsRow.Cells("Total2").Text
            raXL(iRowcount, 4).value = grsRow.Cells("Total3").Text
            raXL(iRowcount, 5).value = grsRow.Cells("Total4").Text
            raXL(iRowcount, 6).value = grsRow.Cells("Total5").Text
        Next


        ' Export Excel File.
        appXL.Visible = True

    End Sub

    ''' <summary>
    ''' Returns how many grid rows Setup_GX started, including a row that failed partway through
    ''' parsing.
    ''' </summary>
    Public Function Get_ColumnSet_Count() As Integer
        Return iColumnsets_Count
    End Function

End Class
