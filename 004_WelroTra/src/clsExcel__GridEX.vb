' Exports the contents of a Janus GridEX grid, a ready-made string or a structure of names and
' cells to either a visible Excel workbook through Office interop or a dated CSV file under
' IDSS.Paths.Export, and also supplies a ListView column-click sorter. CSV routines build the
' whole text in memory, quote each cell through Get_Cell, ask Collect_Filename for an unused name
' and then write the file in one go. Excel routines open a new workbook, write any titles, work
' out the first free row and hand the sheet's Cells range to a DumpData routine, which places
' visible grid columns in display-position order. The sorter object remembers the last clicked
' column and direction between calls, so one instance should serve a given ListView.
Imports System.IO
Imports Janus.Windows.GridEX
Imports System.Text.RegularExpressions


Public Class cls_Excel__GridX

    Private Const FILE_TAG As String = "cls_Excel__GridX"

    Public Structure strucExport
        Public Title As String
        Public Column_Name() As String
        Public Loc(,) As String
    End Structure

    ''' <summary>
    ''' Returns False rather than throwing when Excel cannot start or a dump routine fails. The
    ''' Excel window is made visible before filling, so the user watches rows appear.
    ''' </summary>
    Public Shared Function Export_This_Excel(ByRef lv As GridEX, Optional sTitle As String = "", Optional sSecond_Title As String = "", Optional oHeaders_Only As Boolean = False, Optional oTop_Only As Boolean = False, Optional Multi_Col__Headers As Boolean = False) As Boolean

        Try

            Dim lvEx As New Microsoft.Office.Interop.Excel.Application
            lvEx.Visible = True
            Dim lvWb As Microsoft.Office.Interop.Excel.Workbook
            Dim lvSht As Microsoft.Office.Interop.Excel.Worksheet
            Dim lvCells As Microsoft.Office.Interop.Excel.Range

            lvWb = lvEx.Workbooks.Add
            ' Worksheets(1) is tried first; if the new workbook has no sheet to index, one is
            ' added instead.
            Try
                lvSht = lvWb.Worksheets(1)
            Catch ex As Exception
                lvSht = lvWb.Worksheets.Add()
            End Try
            lvCells = lvSht.Cells
            lvCells(1, 1) = sTitle
            lvCells(2, 1) = sSecond_Title

            ' First grid row after the titles, leaving a blank line: both titles gives row 4, only
            ' the first title gives 3, none gives 2. A second title without a first still starts
            ' at 4, leaving row 1 empty.
            Dim bStartCell As Byte
            If sSecond_Title <> "" Then
                bStartCell = 4
            ElseIf sTitle <> "" Then
                bStartCell = 3
            Else
                bStartCell = 2
            End If
            ' oTop_Only writes only the rows that GetRows returns, ignoring grouping; the other
            ' path lays out group captions with their child rows.
            If (oTop_Only) Then
                If DumpData_Top_Only(lv, lvCells, bStartCell, oHeaders_Only) = False Then
                    Return False
                End If
            Else
                If DumpData(lv, lvCells, bStartCell, oHeaders_Only, Multi_Col__Headers) = False Then
                    Return False
                End If
            End If
            lvEx.Visible = True

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Builds Export + section + "_year_MM_DD.csv" with zero-padded month and day. If that file
    ''' exists the counter is appended, starting at 2, e.g. "Stock_&lt;date&gt;.csv", then
    ''' "Stock_&lt;date&gt;_2.csv", "Stock_&lt;date&gt;_3.csv", until a free name is found.
    ''' </summary>
    Public Shared Function Collect_Filename(section As String) As String

        Dim fName As String = IDSS.Paths.Export + section + "_" + Now.Year.ToString + "_" + Now.Month.ToString("00") + "_" + Now.Day.ToString("00") + ".csv"

        'If file is in use, then change filename
        Dim count As Integer = 1
        While (File.Exists(fName))
            count += 1
            fName = IDSS.Paths.Export + section + "_" + Now.Year.ToString + "_" + Now.Month.ToString("00") + "_" + Now.Day.ToString("00") + "_" + count.ToString + ".csv"
        End While

        Return fName

    End Function


    ''' <summary>
    ''' Returns the written file name, or Nothing after showing a message box on any error. Each
    ''' visible column, header or cell, is followed by a comma, so every line ends with a trailing
    ''' comma.
    ''' </summary>
    Public Shared Function to_CSV(ByRef gx As GridEX, section As String, Optional sTitle As String = "", Optional sSecond_Title As String = "") As String

        'Export to tmp path
        Try

            'filename
            section = section.Replace("]", "").Replace(":", " ").Replace("/", "").Replace("[", "")
            Dim fName As String = Collect_Filename(section)

            'header
            Dim s As String = ""
            If (sTitle <> "") Then s += sTitle + vbCrLf
            If (sSecond_Title <> "") Then s += sSecond_Title + vbCrLf

            'columns
            For Each col As GridEXColumn In gx.RootTable.Columns
                If col.Visible Then s += Get_Cell(col.Caption) + ","
            Next
            s += vbCrLf

            'rows
            Dim o As GridEXRow
            For Each o In gx.GetRows

                For Each col As GridEXColumn In gx.RootTable.Columns
                    If col.Visible Then s += Get_Cell(o.Cells(col.Key).Text) + ","
                Next
                s += vbCrLf

            Next

            'dump contents
            Dim fs As FileStream = New FileStream(fName, FileMode.Create)
            Dim reSults As StreamWriter = New StreamWriter(fs)
            reSults.Write(s)
            reSults.Close()

            'return filename
            Return fName

        Catch ex As Exception
            MessageBox.Show("Error Exporting to CSV file" + vbCrLf + vbCrLf + ex.Message, "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try


    End Function


    ''' <summary>
    ''' Opens the written file with the program associated with its extension; a failed write
    ''' returns an empty name and nothing is opened.
    ''' </summary>
    Public Shared Sub Export_This_CSV__v2(ByRef data As String, section As String)

        Dim fName As String = to_CSV(data, section)
        If (String.IsNullOrEmpty(fName) = False) Then
            Process.Start(fName)
        End If

    End Sub

    ''' <summary>
    ''' Logs the error and returns an empty string instead of showing a message, which is what the
    ''' caller's IsNullOrEmpty check relies on.
    ''' </summary>
    Private Shared Function to_CSV(ByRef data As String, section As String) As String

        'Export to tmp path
        Try

            Dim fName As String = Collect_Filename(section)

            'dump contents
            Dim fs As FileStream = New FileStream(fName, FileMode.Create)
            Dim reSults As StreamWriter = New StreamWriter(fs)
            reSults.Write(data)
            reSults.Close()

            'return filename
            Return fName

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "to_CSV", FILE_TAG, True)
            Return ""
        End Try


    End Function


    ''' <summary>
    ''' Returns the file name, or Nothing after a message box on error. Unlike to_CSV, the section
    ''' text is passed to Collect_Filename unchanged.
    ''' </summary>
    Public Shared Function Export_This_CSV__v2(ByRef gx As GridEX, section As String, Optional sTitle As String = "", Optional sSecond_Title As String = "", Optional Headers_Only As Boolean = False) As String

        'Export to tmp path
        Try

            'filename
            Dim fName As String = Collect_Filename(section)

            'header
            Dim s As String = ""
            If (sTitle <> "") Then s += sTitle + vbCrLf
            If (sSecond_Title <> "") Then s += sSecond_Title + vbCrLf

            'columns
            If (Headers_Only) Then

                For Each o As GridEXRow In gx.GetRows
                    s += Get_Cell(o.GroupCaption) + "," + CStr(o.Children) + vbCrLf
                Next

            Else

                'Do we have grouped headers etc
                If (gx.GetRows().Length > 0 AndAlso gx.GetRows(0).ChildrenLoaded) Then
                    s += "Group,"
                    s += "Count,"
                End If

                For Each col As GridEXColumn In gx.RootTable.Columns
                    If col.Visible Then s += Get_Cell(col.Caption) + ","
                Next
                s += vbCrLf

                'rows
                For Each o As GridEXRow In gx.GetRows

                    If o.ChildrenLoaded Then

                        ' A group row writes its caption and count, then each child line starts
                        ' with two empty cells so its values line up under the column headers
                        ' after Group and Count.
                        s += Get_Cell(o.GroupCaption) + "," + CStr(o.Children) + vbCrLf

                        For Each p As GridEXRow In o.GetChildRows()

                            s += ",,"
                            For Each col As GridEXColumn In gx.RootTable.Columns
                                If col.Visible Then s += Get_Cell(p.Cells(col.Key).Text) + ","
                            Next
                            s += vbCrLf

                        Next

                    Else

                        For Each col As GridEXColumn In gx.RootTable.Columns
                            If col.Visible Then s += Get_Cell(o.Cells(col.Key).Text) + ","
                        Next
                        s += vbCrLf

                    End If

                Next

            End If

            'dump contents
            Dim fs As FileStream = New FileStream(fName, FileMode.Create)
            Dim reSults As StreamWriter = New StreamWriter(fs)
            reSults.Write(s)
            reSults.Close()

            'return filename
            Return fName

        Catch ex As Exception
            MessageBox.Show("Error Exporting to CSV file" + vbCrLf + vbCrLf + ex.Message, "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Takes a cls_Excel.strucExport. A non-empty title goes in row 1 and pushes the column names
    ''' to row 2; otherwise names start in row 1.
    ''' </summary>
    Public Shared Function Export_This_Excel(ByVal o As cls_Excel.strucExport) As Boolean

        Try

            Dim lvEx As New Microsoft.Office.Interop.Excel.Application
            lvEx.Visible = True
            Dim lvWb As Microsoft.Office.Interop.Excel.Workbook
            Dim lvSht As Microsoft.Office.Interop.Excel.Worksheet
            Dim lvCells As Microsoft.Office.Interop.Excel.Range

            lvWb = lvEx.Workbooks.Add
            Try
                lvSht = lvWb.Worksheets(1)
            Catch ex As Exception
                lvSht = lvWb.Worksheets.Add()
            End Try
            lvCells = lvSht.Cells

            Dim bStartCell As Byte
            If o.Title <> "" Then
                lvCells(1, 1) = o.Title
                bStartCell = 2
            Else
                bStartCell = 1
            End If
            If DumpData(o, lvCells, bStartCell) = False Then
                Return False
            Else
                lvEx.Visible = True
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Trims the text, then applies CSV quoting: embedded double quotes are doubled and the whole
    ''' value wrapped, so He said "hi" becomes "He said ""hi""". A value with only a comma is just
    ''' wrapped. Empty input returns empty.
    ''' </summary>
    Private Shared Function Get_Cell(ByVal s As String) As String

        If s = "" Then Return ""

        s = s.Trim()
        ' The quote test comes first, so a value holding both quotes and commas gets escaped as
        ' well as wrapped.
        If s.IndexOf(Chr(34)) > -1 Then
            Return Chr(34) + s.Replace(Chr(34), Chr(34) + Chr(34)) + Chr(34)
        ElseIf s.IndexOf(",") > -1 Then
            Return Chr(34) + s + Chr(34)
        Else : Return s
        End If

    End Function


    ''' <summary>
    ''' Writes a header row at bStartCell, then each row from GetRows at row Position + 1 +
    ''' bStartCell; with bStartCell 2, Position 0 lands in row 3. Grouping is not expanded.
    ''' </summary>
    Private Shared Function DumpData_Top_Only(ByRef gx As GridEX, ByRef oCells As Microsoft.Office.Interop.Excel.Range, Optional bStartCell As Byte = 2, Optional oHeader_Only As Boolean = False) As Boolean

        Try

            Dim x As Integer = 0
            If (oHeader_Only) Then
                oCells(bStartCell, 1) = "Header"
                oCells(bStartCell, 2) = "Total"
            Else

                ' Outer loop walks display positions 0..Count-1 and the inner loop finds the
                ' column at that position, so output follows on-screen order. x advances only for
                ' visible columns, so hidden ones leave no gap.
                For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                    For Each col1 As GridEXColumn In gx.RootTable.Columns

                        If (col1.Position = y AndAlso col1.Visible) Then

                            oCells(bStartCell, x + 1) = col1.Caption
                            x += 1

                        End If

                    Next

                Next

            End If

            For Each o As GridEXRow In gx.GetRows

                x = 0

                For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                    For Each col As GridEXColumn In gx.RootTable.Columns

                        If col.Position = y AndAlso col.Visible Then

                            ' A cell starting with "=" gets a leading space so Excel keeps it as
                            ' text rather than evaluating it as a formula.
                            If o.Cells(col.Key).Text.IndexOf("=") = 0 Then
                                oCells(o.Position + 1 + bStartCell, x + 1) = " " + o.Cells(col.Key).Text
                            Else
                                oCells(o.Position + 1 + bStartCell, x + 1) = o.Cells(col.Key).Text
                            End If
                            x += 1

                        End If

                    Next

                Next

            Next

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' iIncrement is the current sheet row and only moves down: optional column-set row, header
    ''' row, then data. Returns False on any error.
    ''' </summary>
    Private Shared Function DumpData(ByRef gx As GridEX, ByRef oCells As Microsoft.Office.Interop.Excel.Range, Optional bStartCell As Byte = 2, Optional oHeader_Only As Boolean = False, Optional Multi_Col__Headers As Boolean = False) As Boolean

        Try

            Dim iIncrement As Integer = bStartCell
            Dim x As Integer = 0

            'Support multi column groupings
            If (Multi_Col__Headers) Then

                ' m holds the highest column-set index already captioned. A visible column whose
                ' set index is not above m still takes a cell, but it is left blank. Example: set
                ' 0 with two columns, then set 1 with one, gives "A", blank, "B" across the row.
                Dim m As Integer = -1
                For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                    For Each col As GridEXColumn In gx.RootTable.Columns

                        If (col.Position = y AndAlso col.Visible) Then

                            'Skip column sets already written
                            If ((col.ColumnSet.Index) > m) Then
                                m = col.ColumnSet.Index
                            Else
                                x += 1
                                Continue For
                            End If

                            oCells(iIncrement, x + 1) = col.ColumnSet.Caption
                            x += 1

                        End If

                    Next

                Next

                iIncrement += 1

            End If

            x = 0
            If (oHeader_Only) Then
                oCells(iIncrement, 1) = "Header"
                oCells(iIncrement, 2) = "Total"
            Else

                For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                    For Each col1 As GridEXColumn In gx.RootTable.Columns

                        If (col1.Position = y AndAlso col1.Visible) Then

                            oCells(iIncrement, x + 1) = col1.Caption
                            x += 1

                        End If

                    Next

                Next

            End If

            ' Moves past the header row to the first data row.
            iIncrement += 1
            For Each o As GridEXRow In gx.GetRows

                'Is Group By
                If (o.Children > 0) Then

                    oCells(iIncrement, 1) = o.GroupCaption
                    oCells(iIncrement, 2) = o.Children
                    If (oHeader_Only) Then
                        iIncrement += 1
                    Else

                        ' Each child is written one row below the previous (the increment comes
                        ' before the write), and one more increment after the loop puts the next
                        ' group on a fresh row.
                        For Each c As GridEXRow In o.GetChildRows

                            x = 0
                            iIncrement += 1
                            For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                                For Each col As GridEXColumn In gx.RootTable.Columns

                                    If col.Position = y AndAlso col.Visible Then

                                        If c.Cells(col.Key).Text.IndexOf("=") = 0 Then
                                            oCells(iIncrement, x + 1) = " " + c.Cells(col.Key).Text
                                        Else
                                            oCells(iIncrement, x + 1) = c.Cells(col.Key).Text
                                        End If
                                        x += 1

                                    End If

                                Next

                            Next

                        Next
                        iIncrement += 1

                    End If

                Else

                    ' Ungrouped rows are placed by their Position plus iIncrement, which stays
                    ' fixed in this branch. With no titles the header is row 2, iIncrement is 3,
                    ' and Positions 0 and 1 go to rows 3 and 4.
                    x = 0
                    For y As Integer = 0 To gx.RootTable.Columns.Count - 1

                        For Each col As GridEXColumn In gx.RootTable.Columns

                            If col.Position = y AndAlso col.Visible Then

                                If o.Cells(col.Key).Text.IndexOf("=") = 0 Then
                                    oCells(o.Position + iIncrement, x + 1) = " " + o.Cells(col.Key).Text
                                Else
                                    oCells(o.Position + iIncrement, x + 1) = o.Cells(col.Key).Text
                                End If
                                x += 1

                            End If

                        Next

                    Next

                End If

            Next

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Column names go in row bStartCell, from column 2 onward. Data row r goes in row r plus
    ''' bStartCell, from column 2 onward.
    ''' </summary>
    Private Shared Function DumpData(ByRef o As cls_Excel.strucExport, ByRef oCells As Microsoft.Office.Interop.Excel.Range, Optional bStartCell As Byte = 2) As Boolean

        Try

            For c As Integer = 1 To o.Column_Name.GetUpperBound(0)
                oCells(bStartCell, c + 1) = o.Column_Name(c)
            Next
            For r As Integer = 1 To o.Loc.GetUpperBound(1)
                For c As Integer = 1 To o.Loc.GetUpperBound(0)
                    If o.Loc(c, r).IndexOf("=") = 0 Then
                        oCells(r + bStartCell, c + 1) = " " + o.Loc(c, r)
                    Else
                        oCells(r + bStartCell, c + 1) = o.Loc(c, r)
                    End If
                Next
            Next
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

End Class


Public Class cls_ListView_Sorter

    ''' <summary>
    ''' Compares two ListViewItems by the text of one subitem. oDir_ True gives ascending order,
    ''' False descending.
    ''' </summary>
    Private Class SORTER_Subitem
        Implements System.Collections.IComparer

        Private iTarget As Integer
        Private oDir_ As Boolean

        Public Sub New(ByVal iSubItem As Integer, Optional ByVal oDir As Boolean = False)
            iTarget = iSubItem
            oDir_ = oDir
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim xx As Object = CType(x, ListViewItem).SubItems(iTarget).Text
            Dim yy As Object = CType(y, ListViewItem).SubItems(iTarget).Text
            ' Numeric comparison is used only when both texts, with "%" removed, have a leading
            ' value above zero, e.g. "10%" against "9%" compares 10 with 9. If either is zero,
            ' negative or non-numeric, both fall back to upper-cased text, so "0" against "5" is
            ' compared as strings.
            If (Val(CType(x, ListViewItem).SubItems(iTarget).Text.Replace("%", "")) > 0) And (Val(CType(y, ListViewItem).SubItems(iTarget).Text.Replace("%", "")) > 0) Then
                Dim dx, dy As Double
                ' A value such as "1,234" converts in full; one with a unit or text suffix keeps its leading number.
                If Not Double.TryParse(CType(x, ListViewItem).SubItems(iTarget).Text.Replace("%", ""), dx) Then dx = Val(CType(x, ListViewItem).SubItems(iTarget).Text.Replace("%", ""))
                If Not Double.TryParse(CType(y, ListViewItem).SubItems(iTarget).Text.Replace("%", ""), dy) Then dy = Val(CType(y, ListViewItem).SubItems(iTarget).Text.Replace("%", ""))
                xx = dx
                yy = dy
            Else
                xx = CType(x, ListViewItem).SubItems(iTarget).Text.ToUpper
                yy = CType(y, ListViewItem).SubItems(iTarget).Text.ToUpper
            End If

            ' xx and yy are Objects, so the operators resolve at run time to a numeric compare for
            ' Doubles or a string compare for the upper-cased texts.
            If oDir_ = True Then
                If xx > yy Then
                    Return 1
                ElseIf xx = yy Then
                    Return 0
                Else : Return -1
                End If
            Else
                If xx < yy Then
                    Return 1
                ElseIf xx = yy Then
                    Return 0
                Else : Return -1
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' iLastCol starts at 0 and oFlip at False; a first click on column 0 flips to True, so any
    ''' first sort is ascending, as for a new column.
    ''' </summary>
    Private iLastCol As Integer
    Private oFlip As Boolean

    ''' <summary>
    ''' A click on a new column sorts ascending; clicking the same column again toggles the
    ''' direction each time.
    ''' </summary>
    Public Sub Sort(ByRef lv As ListView, ByRef e As ColumnClickEventArgs)

        Dim arr As New ArrayList
        Dim y As Integer
        Dim o As SORTER_Subitem

        ' Items are cloned into an ArrayList, sorted there, and the clones replace the cleared
        ' items, so the ListView ends up holding new item objects in the new order.
        For y = 0 To lv.Items.Count - 1
            arr.Add(lv.Items(y).Clone)
        Next

        If iLastCol <> e.Column Then
            iLastCol = e.Column
            oFlip = True
        Else
            oFlip = Not oFlip
        End If

        o = New SORTER_Subitem(e.Column, oFlip)
        arr.Sort(o)
        lv.Items.Clear()
        For y = 0 To arr.Count - 1
            lv.Items.Add(arr(y))
        Next

    End Sub

End Class
