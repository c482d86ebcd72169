' Builds a formatted weekly schedule for the currently selected location in a new, visible Excel
' worksheet through Office COM interop. One click handler does all the work: it writes the
' location name as a title cell, then a header row and up to five data rows for each of the seven
' weekdays. Rows are addressed by a running row counter, and columns by a character code turned
' into a single letter with Chr. Each data row reads one time-code slot through Locs.TimeCode,
' indexed by the selected location's per-day TC_Day value. Nothing is saved, and the workbook is
' left open in Excel for the user.
Imports System.Web.UI.WebControls
Imports Microsoft.Maps.MapControl.WPF
Imports Microsoft.Office.Interop
Imports Microsoft.Web.WebView2.Core
Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the sheet top to bottom with one shared row cursor, intRowNo. Each block writes its
    ''' cells and then advances the cursor, so the layout depends on the exact order of the writes
    ''' below. All data comes from Selected_Location and Locs; the sender and event arguments are
    ''' not used.
    ''' </summary>
    Private Sub buttExport_Excel_Click(sender As Object, e As EventArgs)
        Dim xlApp As Excel.Application
        Dim xlSheet As Excel.Worksheet
        Dim xlBook As Excel.Workbook
        ' Starts a separate Excel process and shows it at once, so the user sees the sheet fill in
        ' as each cell is written.
        xlApp = New Excel.Application
        xlApp.Visible = True
        xlBook = xlApp.Workbooks.Add()
        ' Worksheets.Add inserts a fresh sheet into the new workbook and makes it active; every
        ' write below goes to this sheet.
        xlSheet = xlBook.Worksheets.Add
        Dim cnt As Integer
        Dim cntC As Integer
        ' Holds the character code of the current column letter. 65 is "A", so after eight
        ' increments it is 73, "I", and "I" & 5 addresses cell I5. This only works while columns
        ' stay within the single letters A to Z.
        Dim CharNo As Long
        ' Row cursor shared by the title, header, data and closing-border steps. It only ever
        ' increases.
        Dim intRowNo As Integer = 1
        With xlSheet.Cells
            ' The elements of Locs.Location are never read here; only its upper bound decides
            ' whether the block runs. If GetUpperBound(0) is below 1, the body is skipped and the
            ' sheet stays empty. Otherwise the Exit For at the end stops the loop after its first
            ' pass.
            For cnt = 1 To Locs.Location.GetUpperBound(0)
                CharNo = 65
                ' Inside this block, members written with a leading dot, such as .TC_Day, belong
                ' to Selected_Location.
                With Selected_Location
                    ' Writes the title cell in A1: the location name, bold, with gray fill
                    ' (ColorIndex 15). It is the only cell that gets borders on all four sides.
                    xlSheet.Range(Chr(CharNo) & intRowNo).Value = Selected_Location.Loc_Name : xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 15 : xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous

                    intRowNo = intRowNo + 1
                    ' One pass per weekday, 1 to 7. Each pass writes one header row plus one row
                    ' for each used time slot of that day.
                    For cntC = 1 To 7
                        CharNo = 65
                        ' The day label comes from WeekdayName with its default first-day-of-week
                        ' argument, so which name goes with index 1 follows the system setting.
                        ' The data rows below use the same cntC to pick .TC_Day(cntC).
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = WeekdayName(cntC)
                        ' ColumnWidth on a single cell sets the width of the whole column. Each
                        ' weekday pass writes the same widths again, which leaves the final layout
                        ' unchanged.
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous

                        CharNo = CharNo + 1
                        ' Column B holds the time range of each slot, so it gets the widest
                        ' setting, 20.
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Range"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 20
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "CDU"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous

                        CharNo = CharNo + 1
                        ' Header labels and data fields pair by column position only. Under "Tire"
                        ' goes the TC value, under "Jump" JS, under "Gas" Gas, under "Trunk"
                        ' Trunk, under "Pick" LP, and under "Locksmith" only the LS_Used flag.
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Tire"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Jump"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Gas"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Trunk"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Pick"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 10
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                        CharNo = CharNo + 1
                        xlSheet.Range(Chr(CharNo) & intRowNo).Value = "Locksmith"
                        xlSheet.Range(Chr(CharNo) & intRowNo).ColumnWidth = 11
                        xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(CharNo) & intRowNo).Font.Bold = True : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 15
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous

                        ' Moves the cursor past the weekday header so the first used slot lands
                        ' directly beneath it.
                        intRowNo = intRowNo + 1
                        ' Checks five fixed slots, 0 to 4, of the time code selected for this
                        ' weekday by .TC_Day(cntC).
                        For IntTime As Byte = 0 To 4
                            ' Unused slots write nothing and do not move the cursor, so each day
                            ' takes 1 + (used slots) rows. For example, if every day has two used
                            ' slots, the days fill rows 2 to 22 and the cursor ends at 23.
                            If Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Used Then
                                CharNo = 65
                                ' Column A gets the slot name with fill ColorIndex 17. Its
                                ' continuous left edge and dotted right edge start the row's
                                ' border pattern.
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).TC_Name : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 17
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                CharNo = CharNo + 1
                                ' Builds the text "start - end" from two ToShortTimeString calls,
                                ' so the time format follows the current culture of the running
                                ' program.
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Time_Starts.ToShortTimeString & " - " & Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Time_Ends.ToShortTimeString : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50 : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                CharNo = CharNo + 1
                                ' IIf evaluates both of its arguments, so the CDU field is read
                                ' even when CDU_Used is False. The cell receives either that value
                                ' or the placeholder "-".
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).CDU_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).CDU, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                CharNo = CharNo + 1
                                ' Column D shows the slot's TC value when TC_Used is set. Its
                                ' continuous right edge closes the group that began with the
                                ' dotted edges of column C.
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).TC_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).TC, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous
                                CharNo = CharNo + 1
                                ' The JS column uses fill ColorIndex 45 and continuous edges on
                                ' both sides, which sets it apart from its neighbours, filled with
                                ' ColorIndex 50.
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).JS_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).JS, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 45
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous
                                CharNo = CharNo + 1
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Gas_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Gas, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                CharNo = CharNo + 1
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Trunk_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).Trunk, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                CharNo = CharNo + 1
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).LP_Used, Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).LP, "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 50
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous
                                CharNo = CharNo + 1
                                ' The last column shows only whether LS_Used is set: "Yes" or "-".
                                ' No value field is read for it, and it uses its own fill,
                                ' ColorIndex 36.
                                xlSheet.Range(Chr(CharNo) & intRowNo).Value = IIf(Locs.TimeCode(.TC_Day(cntC)).TC(IntTime).LS_Used, "Yes", "-") : xlSheet.Range(Chr(CharNo) & intRowNo).HorizontalAlignment = Excel.Constants.xlCenter : xlSheet.Range(Chr(CharNo) & intRowNo).Interior.ColorIndex = 36
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                                xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot
                                ' Advances only after a used slot has been written, so rows stay
                                ' packed with no gaps for unused slots.
                                intRowNo = intRowNo + 1
                            End If

                        Next
                    Next
                    CharNo = 65
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                    CharNo = CharNo + 1
                    xlSheet.Range(Chr(CharNo) & intRowNo).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                End With
                ' Stops after the first pass, so at most one location block is written, always
                ' taken from Selected_Location.
                Exit For
            Next
        End With
        ' Leaves Excel visible with the unsaved workbook open. Saving and closing are left to the
        ' user.
        xlApp.Visible = True
    End Sub
End Class
