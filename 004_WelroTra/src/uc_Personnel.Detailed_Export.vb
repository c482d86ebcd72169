Imports System.Windows.Forms.ListView
Imports WelroTra.Gen
Imports WelroTra.Per
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Public Class uc_Personnel
    Inherits UserControl

    ''' <summary>
    ''' Writes one row per checked personnel entry into a new, visible Excel workbook. Each entry is
    ''' looked up in Personnel_OLD_LIST. Headers go on row 2 and data starts on row 3, in eleven
    ''' columns, A to K.
    ''' </summary>
    Private Sub Export_Personnel_Detailedly()
        ' The Interop copy is fetched before the checked-items test, so it is downloaded even when
        ' no entry is checked.
        Download_File(Path_Web & "Interop.Excel.dll", IDSS.Paths.Install & "Interop.Excel.dll", False, False)

        ' When nothing is checked, the method returns before Excel starts, so no empty workbook
        ' opens.
        If lvPersonnel.CheckedItems.Count = 0 Then
            Exit Sub

        End If

        'Start a new workbook
        Dim xlApp As New Excel.Application
        ' Excel is visible from the start, so the user sees the cells fill in. It is set visible
        ' again after the last border.
        xlApp.Visible = True
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSheet As Excel.Worksheet

        'Either select the first sheet in the workbook or create one
        Try
            ' Excel sheet indexes start at 1. If reading the first sheet throws, a new sheet is
            ' added and used instead.
            xlSheet = xlBook.Worksheets(1)
        Catch
            xlSheet = xlBook.Worksheets.Add
        End Try

        ' i is the sheet row, s is the character code of the current column letter, and n indexes
        ' Personnel_OLD_LIST.
        Dim i As Integer
        Dim n As Integer
        Dim s As Long
        Dim it As ListViewItem

        With xlSheet.Cells
            'Format the page for title
            i = 2
            ' Chr(s) & i builds a cell address, and each s += 1 steps to the next letter. Example:
            ' s = Asc("A") = 65, and three increments later s = 68 gives "D2", the Access header.
            ' Chr yields one letter, so this scheme can only reach column Z.
            s = Asc("A")
            xlSheet.Range(Chr(s) & i).Value = "Name"
            ' Data rows set the same width again later, and the last write wins. A width change
            ' has to be made in both the header and the data-row code.
            xlSheet.Range(Chr(s) & i).ColumnWidth = 20
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            ' All header cells share ColorIndex 15 and a bottom border. Only the Name header also
            ' gets a left edge, which closes the table's left side.
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "ID"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 7

            ' The other headers are centred. The Name header keeps Excel's default alignment.
            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Title"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 15

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous


            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Access"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 6.57
            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            'tabulated Home Phone here
            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Home #"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 20

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Personal #"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 20

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Work #"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 20

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            'tabulated Contacts of Holegation here
            s += 1
            ' Device 1 to Device 4 correspond to OutBound(1) to OutBound(4) in the data rows. The
            ' header order must match the order in which the data columns are written.
            xlSheet.Range(Chr(s) & i).Value = "Device 1"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 35

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Device 2"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 35

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Device 3"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 35

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            s += 1
            xlSheet.Range(Chr(s) & i).Value = "Device 4"
            xlSheet.Range(Chr(s) & i).ColumnWidth = 35

            xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
            xlSheet.Range(Chr(s) & i).Font.Bold = True
            xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 15
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous

            'Display each personnels here

            i = 3
            ' Each checked list item is matched to its record by name and ID. Unchecked items
            ' never reach the sheet.
            For Each it In lvPersonnel.CheckedItems
                ' The search starts at index 1, so entry 0 is never matched. If no Exit For
                ' occurs, VB leaves n one past the upper bound. Example: with an upper bound of 5
                ' and no match, n ends at 6.
                For n = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    ' The item's text must equal Per_Name, and its second column must equal ID.
                    ' And evaluates both sides. If several records match, the first one wins.
                    If it.Text = Personnel_OLD_LIST(n).Per_Name And it.SubItems(1).Text = Personnel_OLD_LIST(n).ID Then
                        Exit For 'this means the current personnel is found
                    End If
                Next n
                ' This test is how a match is detected. An n past the upper bound means the item
                ' had no matching record, and it is skipped.
                If n <= Personnel_OLD_LIST.GetUpperBound(0) Then
                    With Personnel_OLD_LIST(n)
                        ' s goes back to column A for each record, so every row uses the same
                        ' layout as the header.
                        s = Asc("A")
                        xlSheet.Range(Chr(s) & i).Value = .Per_Name
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 20

                        ' Each column group has its own ColorIndex: 17 for name, ID and title, 45
                        ' for access, 50 for the three phones and 36 for the four devices. Edges
                        ' inside a group are dotted and edges between groups are continuous.
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 17
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .Displayed_ID
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 7
                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter

                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 17
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        ' The Title column holds the result of Gen.Get_Title for JobTitle, not the
                        ' raw JobTitle value.
                        xlSheet.Range(Chr(s) & i).Value = WelroTra.Gen.Gen.Get_Title(.JobTitle)
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 15

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 17
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous

                        s += 1
                        ' Access shows "Yes" when the record has any login name and "No" when
                        ' Login_Name is an empty string.
                        xlSheet.Range(Chr(s) & i).Value = IIf(.Login_Name <> "", "Yes", "No")
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 6.57

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 45
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous

                        s += 1
                        ' Home, personal and work numbers form one group. Only its outer edges are
                        ' continuous.
                        xlSheet.Range(Chr(s) & i).Value = .Contact_Home
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 20

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 50
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .Contact_Per
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 20

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 50
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .Contact_Work
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 20

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 50
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous

                        s += 1
                        ' OutBound slots 1 to 4 fill the device columns. Slot 0 is not exported.
                        xlSheet.Range(Chr(s) & i).Value = .OutBound(1)
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 35

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 36
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .OutBound(2)
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 35

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 36
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .OutBound(3)
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 35

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 36
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlDot

                        s += 1
                        xlSheet.Range(Chr(s) & i).Value = .OutBound(4)
                        xlSheet.Range(Chr(s) & i).ColumnWidth = 35

                        xlSheet.Range(Chr(s) & i).HorizontalAlignment = Excel.Constants.xlCenter
                        xlSheet.Range(Chr(s) & i).Interior.ColorIndex = 36
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlDot
                        xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous

                        ' The row advances only after a record is written, so checked items
                        ' without a match leave no blank rows.
                        i += 1
                    End With
                End If
            Next
            'Draw the border line below the final record
            s = Asc("A")

            ' After the loop, i is the first row below the last record, so its top edges draw the
            ' closing line. If nothing matched, i is still 3 and the line sits under the header.
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
            s += 1
            ' Eleven cells, A to K, get a top edge, one per column. A new column needs one more
            ' step here, in addition to its header and data code.
            xlSheet.Range(Chr(s) & i).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous

            ' Shows Excel again once the sheet is complete, matching the setting made at startup.
            xlApp.Visible = True
        End With
    End Sub

End Class
