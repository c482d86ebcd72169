' Exports tabular data either to an Excel workbook through Office interop or to a CSV file. The
' shared Export_This_Excel and to_CSV take their rows from a ListView, while the instance
' Export_This_Excel takes them from a strucExport built by the caller. Both Excel paths open a new
' visible workbook, write any titles at the top, and pass the sheet's cells to a DumpData overload
' that writes a header row and then one row per item. Each CSV cell passes through Get_Cell for
' quoting.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Public Class cls_Excel
    Private Const FILE_TAG As String = "cls_Excel"

    Public Shared Function Export_This_Excel(ByRef lv As ListView, Optional ByVal sTitle As String = "", Optional ByVal sSecond_Title As String = "") As Boolean
        Try
            'Get a new workbook.
            Dim Application As New Excel.Application
            Application.Visible = True
            Dim wb As Excel.Workbook = Application.Workbooks.Add()
            Dim ws As Excel.Worksheet
            Try
                ws = CType(wb.Worksheets(1), Excel.Worksheet)
            Catch
                ws = CType(wb.Worksheets.Add(), Excel.Worksheet)
            End Try
            Dim cells As Excel.Range = ws.Cells
            cells(1, 1) = sTitle
            cells(2, 1) = sSecond_Title
            ' The header row is chosen from the titles. With both titles it goes to row 4, leaving
            ' row 3 blank; a second title alone also gives row 4. With only a title, row 2 holds
            ' the empty second title and the header goes to row 3. With neither, it goes to row 2.
            Dim bLocation As Byte
            If sSecond_Title <> "" Then
                bLocation = 4
            ElseIf sTitle <> "" Then
                bLocation = 3
            Else
                bLocation = 2
            End If

            ' Dump the data into the worksheet.
            If Not DumpData(lv, cells, bLocation) Then Return (False)
            ' On failure Excel stays open and visible with whatever was already written, and the
            ' method returns False.
            Application.Visible = True
            Return (True)
        Catch
            Return (False)
        End Try
    End Function

    Public Shared Function to_CSV(ByRef data As String, ByVal section As String) As String
        Dim filename As String
        Try
            ' FileMode.Create overwrites any existing file at the returned path.
            filename = cls_Excel__GridX.Collect_Filename(section)
            Dim fs As FileStream = New FileStream(filename, FileMode.Create)
            Dim sw As StreamWriter = New StreamWriter(fs)
            sw.Write(data)
            sw.Close()
            Return filename
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "to_CSV", FILE_TAG, True)
            ' This overload logs the error and returns "", while the ListView overload shows a
            ' message box and returns Nothing, so callers must check for both.
            Return ""
        End Try
    End Function

    Public Shared Function to_CSV(ByRef lv As ListView, ByVal section As String, Optional ByVal sTitle As String = "", Optional ByVal sSecond_Title As String = "") As String
        Dim filename As String
        Try
            filename = cls_Excel__GridX.Collect_Filename(section)
            Dim data As String = ""
            If sTitle <> "" Then data &= sTitle & vbCrLf
            If sSecond_Title <> "" Then data &= sSecond_Title & vbCrLf
            Dim i, j As Integer
            ' Every cell, headers included, is followed by a comma, so each line ends in a
            ' trailing comma. Titles, when given, come first on their own lines.
            For i = 0 To lv.Columns.Count - 1
                data &= Global.WelroTra.cls_Excel.Get_Cell(lv.Columns(i).Text) & ","
            Next i
            data &= vbCrLf
            For i = 0 To lv.Items.Count - 1
                For j = 0 To lv.Items(i).SubItems.Count - 1
                    data &= Global.WelroTra.cls_Excel.Get_Cell(lv.Items(i).SubItems(j).Text) & ","
                Next j
                data &= vbCrLf
            Next i
            Dim fs As FileStream = New FileStream(filename, FileMode.Create)
            Dim sw As StreamWriter = New StreamWriter(fs)
            sw.Write(data)
            sw.Close()
            Return filename
        Catch ex As Exception
            MessageBox.Show("Error Exporting to CSV file" & vbCrLf & vbCrLf & ex.Message, "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try
    End Function

#Region "Structure to Shared or Instancle"

    ''' <summary>
    ''' Column_Name and Loc are read from index 1, and Loc is indexed as (column, row).
    ''' </summary>
    Public Structure strucExport
        Public Title As String                 ' Results structures. 
        Public Column_Name() As String                 ' Results structures. 
        Public Loc(,) As String                 ' Results structures. 
    End Structure

    Public Sub Export_This_Excel(ByVal o As strucExport)
        Try
            'Get a new workbook.
            Dim Application As New Excel.Application
            Application.Visible = True
            Dim wb As Excel.Workbook = Application.Workbooks.Add()
            Dim ws As Excel.Worksheet
            Try
                ws = CType(wb.Worksheets(1), Excel.Worksheet)
            Catch
                ws = CType(wb.Worksheets.Add(), Excel.Worksheet)
            End Try
            Dim cells As Excel.Range = ws.Cells
            Dim bLocation As Byte
            ' With a title the header goes to row 2; without one it goes to row 1.
            If o.Title <> "" Then
                cells(1, 1) = o.Title
                bLocation = 2
            Else
                bLocation = 1
            End If

            ' Dump the data into the worksheet.
            DumpData(o, cells, bLocation)

            Application.Visible = True
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Trims the value, then quotes it for CSV. A value containing a quote has each quote doubled
    ''' and is wrapped in quotes, so ab"c becomes "ab""c". A value with only a comma is just
    ''' wrapped, so 1,5 becomes "1,5".
    ''' </summary>
    Private Shared Function Get_Cell(ByVal s As String) As String
        If s = "" Then Return ""
        s = s.Trim
        Dim sQuotes As String = s
        If s.IndexOf(""""c) > -1 Then
            sQuotes = """" & s.Replace("""", """""") & """"
        ElseIf s.IndexOf(",") > -1 Then
            sQuotes = """" & s & """"
        End If
        Return sQuotes
    End Function

#Region "Export Shared"

    ' Dump the data into the sheet starting at bStartCell.
    Private Shared Function DumpData(ByRef lv As ListView, ByRef oCells As Excel.Range, Optional ByVal bStartCell As Byte = 2) As Boolean
        Try
            Dim i, j As Integer
            ' Dump the column names.
            For j = 0 To lv.Columns.Count - 1
                oCells(bStartCell, j + 1) = lv.Columns(j).Text
            Next j
            ' Items start on the row after the header, so with a start of 3 the first item lands
            ' on row 4.
            For i = 0 To lv.Items.Count - 1
                For j = 0 To lv.Items(i).SubItems.Count - 1
                    ' Text starting with = gets a leading space so Excel stores it as text instead
                    ' of evaluating it as a formula.
                    If lv.Items(i).SubItems(j).Text.IndexOf("=") = 0 Then
                        oCells(i + 1 + bStartCell, j + 1) = " " & lv.Items(i).SubItems(j).Text
                    Else
                        oCells(i + 1 + bStartCell, j + 1) = lv.Items(i).SubItems(j).Text
                    End If
                Next j
            Next i
            Return True
        Catch Ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Export Instance"


    Private Sub DumpData(ByRef o As strucExport, ByRef oCells As Excel.Range, Optional ByVal bStartCell As Byte = 2)
        Dim i, j As Integer
        ' Dump the column names.
        For j = 1 To o.Column_Name.GetUpperBound(0)
            ' Column_Name(1) goes to column B, which leaves column A empty in this layout. With a
            ' start of 2, Loc(1,1) lands on row 3, column B.
            oCells(bStartCell, j + 1) = o.Column_Name(j)
        Next j
        For i = 1 To o.Loc.GetUpperBound(1)
            For j = 1 To o.Loc.GetUpperBound(0)
                If o.Loc(j, i).IndexOf("=") = 0 Then
                    oCells(i + bStartCell, j + 1) = " " & o.Loc(j, i)
                Else
                    oCells(i + bStartCell, j + 1) = o.Loc(j, i)
                End If
            Next j
        Next i
    End Sub

#End Region

End Class
