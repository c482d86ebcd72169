' Stand-in for Microsoft.Office.Interop.Excel (Excel's COM interop), which can't be had here: there is no COM and no
' Office. It holds only the members the program calls. Workbooks, sheets, cells and their formats live in ClosedXML
' workbooks. Excel's window can't be shown here, so showing Excel (Visible = True) writes each open workbook to
' <temp folder>/Excel/<workbook name>.xlsx (Book1.xlsx, ... for new workbooks), where the user can open it.
' Workbooks.Open reads .xlsx/.xlsm files. Charts are kept in memory but not written, because ClosedXML writes no charts.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Private _visible As Boolean
        Private ReadOnly _workbooks As Workbooks
        Friend ActiveWorkbook As Workbook

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ' Showing Excel hands the open workbooks to the user: each is written to its file.
                If value Then
                    For Each wb In _workbooks.List
                        wb.Show()
                    Next
                End If
            End Set
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ' Held only: the stand-in asks nothing when it closes.
        Public Property DisplayAlerts As Boolean = True

        ' Closing Excel drops its workbooks unsaved.
        Public Sub Quit()
            _workbooks.List.Clear()
            ActiveWorkbook = Nothing
        End Sub

        ' The charts of the active workbook.
        Public ReadOnly Property Charts As Charts
            Get
                Return ActiveWorkbook.Charts
            End Get
        End Property
    End Class

    Public Class Workbooks
        Private Shared _newBooks As Integer
        Private ReadOnly _app As Application
        Friend ReadOnly List As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ' A new workbook is named Book1, Book2, ... and holds Sheet1 to Sheet3, the first one active.
        Public Function Add() As Workbook
            Dim book As New XLWorkbook()
            For i = 1 To 3
                book.Worksheets.Add("Sheet" & i)
            Next
            Return Take(New Workbook(_app, "Book" & Threading.Interlocked.Increment(_newBooks), book))
        End Function

        Public Function Open(Filename As String) As Workbook
            Select Case Path.GetExtension(Filename).ToLowerInvariant()
                Case ".xlsx", ".xlsm", ".xltx", ".xltm"
                Case Else
                    Throw New NotSupportedException("This Excel stand-in reads only .xlsx/.xlsm workbooks: " & Filename)
            End Select
            Return Take(New Workbook(_app, Path.GetFileNameWithoutExtension(Filename), New XLWorkbook(Filename)))
        End Function

        Private Function Take(wb As Workbook) As Workbook
            List.Add(wb)
            _app.ActiveWorkbook = wb
            Return wb
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As XLWorkbook
        Friend ReadOnly Name As String
        Friend ReadOnly Charts As Charts
        Friend Active As Worksheet
        Private ReadOnly _sheets As Sheets
        Private ReadOnly _styles As New Styles()
        Private ReadOnly _wrappers As New Dictionary(Of IXLWorksheet, Worksheet)

        Friend Sub New(app As Application, name As String, book As XLWorkbook)
            Me.Book = book
            Me.Name = name
            Charts = New Charts(Me)
            _sheets = New Sheets(Me)
            If book.Worksheets.Count > 0 Then Active = Wrap(book.Worksheet(1))
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Styles As Styles
            Get
                Return _styles
            End Get
        End Property

        Friend Function Wrap(sheet As IXLWorksheet) As Worksheet
            Dim ws As Worksheet = Nothing
            If Not _wrappers.TryGetValue(sheet, ws) Then
                ws = New Worksheet(Me, sheet)
                _wrappers.Add(sheet, ws)
            End If
            Return ws
        End Function

        Friend Sub Show()
            Dim folder = Path.Combine(Path.GetTempPath(), "Excel")
            Directory.CreateDirectory(folder)
            Book.SaveAs(Path.Combine(folder, Name & ".xlsx"))
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _wb As Workbook

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        ' By position (from 1) or by name.
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return _wb.Wrap(_wb.Book.Worksheet(CStr(Index)))
                Return _wb.Wrap(_wb.Book.Worksheet(CInt(Index)))
            End Get
        End Property

        ' The new sheet goes in front of the active sheet and becomes the active sheet.
        Public Function Add() As Worksheet
            Dim n = 1
            Do While _wb.Book.Worksheets.Contains("Sheet" & n)
                n += 1
            Loop
            Dim position = If(_wb.Active Is Nothing, 1, _wb.Active.Sheet.Position)
            _wb.Active = _wb.Wrap(_wb.Book.Worksheets.Add("Sheet" & n, position))
            Return _wb.Active
        End Function
    End Class

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576
        Friend Const MaxColumn As Integer = 16384
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Sheet As IXLWorksheet
        Private ReadOnly _shapes As New Shapes()

        Friend Sub New(book As Workbook, sheet As IXLWorksheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub

        ' Cell1 and Cell2 are addresses ("A1", "A1:F1") or ranges; the result spans both.
        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Dim a = Bounds(Cell1)
            If Cell2 Is Nothing Then Return New Range(Me, a(0), a(1), a(2), a(3))
            Dim b = Bounds(Cell2)
            Return New Range(Me, Math.Min(a(0), b(0)), Math.Min(a(1), b(1)), Math.Max(a(2), b(2)), Math.Max(a(3), b(3)))
        End Function

        Private Function Bounds(cell As Object) As Integer()
            If TypeOf cell Is Range Then
                Dim r = CType(cell, Range)
                Return {r.Row1, r.Col1, r.Row2, r.Col2}
            End If
            Dim address = Sheet.Range(CStr(cell).ToUpperInvariant()).RangeAddress
            Return {address.FirstAddress.RowNumber, address.FirstAddress.ColumnNumber, address.LastAddress.RowNumber, address.LastAddress.ColumnNumber}
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn, RangeKind.Columns)
            End Get
        End Property

        ' The copy goes before or after the sheet given and is named like Excel names it: "Name (2)", "Name (3)", ...
        Public Sub Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing)
            Dim position As Integer
            If TypeOf After Is Worksheet Then
                position = CType(After, Worksheet).Sheet.Position + 1
            ElseIf TypeOf Before Is Worksheet Then
                position = CType(Before, Worksheet).Sheet.Position
            Else
                ' With neither Before nor After given this throws, whereas Excel copies the sheet
                ' into a new workbook.
                Throw New ArgumentException("Copy needs the sheet to go Before or After.")
            End If
            Dim n = 2
            Do While Book.Book.Worksheets.Contains(Name & " (" & n & ")")
                n += 1
            Loop
            Sheet.CopyTo(Name & " (" & n & ")", position)
        End Sub

        Public Property Name As String
            Get
                Return Sheet.Name
            End Get
            Set(value As String)
                Sheet.Name = value
            End Set
        End Property

        Public ReadOnly Property Shapes As Shapes
            Get
                Return _shapes
            End Get
        End Property
    End Class

    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Private ReadOnly _kind As RangeKind

        Friend Sub New(sheet As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, Optional kind As RangeKind = RangeKind.Cells)
            Me.Sheet = sheet
            Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2
            _kind = kind
        End Sub

        Friend Function XL() As IXLRange
            Return Sheet.Sheet.Range(Row1, Col1, Row2, Col2)
        End Function

        Private Function FirstCell() As IXLCell
            Return Sheet.Sheet.Cell(Row1, Col1)
        End Function

        ' (row, column) counts from this range's top-left cell. (index) alone is the index-th row of Rows, column of
        ' Columns, or cell (row by row) of any other range. Setting it sets that cell's value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return Cell(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                Cell(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function Cell(index As Object, column As Object) As Range
            Dim i = CInt(index)
            If column IsNot Nothing Then
                Dim r = Row1 + i - 1, c = Col1 + CInt(column) - 1
                Return New Range(Sheet, r, c, r, c)
            End If
            Select Case _kind
                Case RangeKind.Rows
                    Return New Range(Sheet, Row1 + i - 1, Col1, Row1 + i - 1, Col2)
                Case RangeKind.Columns
                    Return New Range(Sheet, Row1, Col1 + i - 1, Row2, Col1 + i - 1)
                Case Else
                    Dim width = Col2 - Col1 + 1
                    Dim r = Row1 + (i - 1) \ width, c = Col1 + (i - 1) Mod width
                    Return New Range(Sheet, r, c, r, c)
            End Select
        End Function

        ' Every cell of the range takes the value; text is read as Excel reads typed text: "=..." is a formula, a number
        ' is a number. A merged area keeps it in its first cell.
        Public Property Value As Object
            Get
                ' Only the top-left cell is read, even for a range of several cells, where Excel
                ' returns a two-dimensional array of all their values.
                Return Read(FirstCell())
            End Get
            Set(value As Object)
                ' An array set here is not spread over the cells as Excel spreads it: the same
                ' object goes to every cell.
                ForEachCell(Sub(c) Put(c, value, False))
            End Set
        End Property

        Public Property FormulaR1C1 As Object
            Get
                Dim c = FirstCell()
                If c.HasFormula Then Return "=" & c.FormulaR1C1
                Return Read(c)
            End Get
            Set(value As Object)
                ForEachCell(Sub(c) Put(c, value, True))
            End Set
        End Property

        Private Sub ForEachCell(action As Action(Of IXLCell))
            For r = Row1 To Row2
                For c = Col1 To Col2
                    Dim cell = Sheet.Sheet.Cell(r, c)
                    If cell.IsMerged() AndAlso Not cell.MergedRange().FirstCell().Address.Equals(cell.Address) Then Continue For
                    action(cell)
                Next
            Next
        End Sub

        Private Shared Sub Put(cell As IXLCell, value As Object, r1c1 As Boolean)
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse "".Equals(value) Then
                cell.Value = Blank.Value
            ElseIf TypeOf value Is String Then
                Dim s = CStr(value), d As Double
                If s.Length > 1 AndAlso s(0) = "="c Then
                    If r1c1 Then cell.FormulaR1C1 = s.Substring(1) Else cell.FormulaA1 = s.Substring(1)
                ElseIf Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, d) Then
                    cell.Value = d
                Else
                    cell.Value = s
                End If
            ElseIf TypeOf value Is [Enum] Then
                cell.Value = Convert.ToDouble(value)
            Else
                cell.Value = XLCellValue.FromObject(value, CultureInfo.CurrentCulture)
            End If
        End Sub

        Private Shared Function Read(cell As IXLCell) As Object
            Dim v = cell.Value
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.Text : Return v.GetText()
                Case XLDataType.DateTime : Return v.GetDateTime()
                Case XLDataType.TimeSpan : Return v.GetTimeSpan().TotalDays
                Case Else : Return v.ToString()
            End Select
        End Function

        ' Excel's alignment codes (XlHAlign / XlVAlign and the old 1-8 codes).
        Private Shared ReadOnly HCodes As Integer() = {1, -4131, -4108, -4152, 5, -4130, 7, -4117}
        Private Shared ReadOnly HValues As XLAlignmentHorizontalValues() = {XLAlignmentHorizontalValues.General, XLAlignmentHorizontalValues.Left, XLAlignmentHorizontalValues.Center, XLAlignmentHorizontalValues.Right, XLAlignmentHorizontalValues.Fill, XLAlignmentHorizontalValues.Justify, XLAlignmentHorizontalValues.CenterContinuous, XLAlignmentHorizontalValues.Distributed}
        Private Shared ReadOnly VCodes As Integer() = {-4160, -4108, -4107, -4130, -4117}
        Private Shared ReadOnly VValues As XLAlignmentVerticalValues() = {XLAlignmentVerticalValues.Top, XLAlignmentVerticalValues.Center, XLAlignmentVerticalValues.Bottom, XLAlignmentVerticalValues.Justify, XLAlignmentVerticalValues.Distributed}

        Public Property HorizontalAlignment As Object
            Get
                Return HCodes(Array.IndexOf(HValues, FirstCell().Style.Alignment.Horizontal))
            End Get
            Set(value As Object)
                Dim code = CInt(value)
                If code >= 1 AndAlso code <= 8 Then code = HCodes(code - 1)
                ' A code that matches no entry, such as 99, falls to index 0 and gives General,
                ' where Excel raises an error for a value it does not know.
                XL().Style.Alignment.Horizontal = HValues(Math.Max(0, Array.IndexOf(HCodes, code)))
            End Set
        End Property

        Public Property VerticalAlignment As Object
            Get
                Return VCodes(Array.IndexOf(VValues, FirstCell().Style.Alignment.Vertical))
            End Get
            Set(value As Object)
                Dim code = CInt(value)
                If code >= 1 AndAlso code <= 5 Then code = VCodes(code - 1)
                Dim i = Array.IndexOf(VCodes, code)
                ' A code that matches no entry gives Bottom (index 2) here, where Excel raises an
                ' error.
                XL().Style.Alignment.Vertical = VValues(If(i < 0, 2, i))
            End Set
        End Property

        ' In characters, as Excel counts it; setting it sets the width of every column of the range.
        Public Property ColumnWidth As Double
            Get
                ' Gives the first column's width even when the range's columns differ, where Excel
                ' returns Null.
                Return Sheet.Sheet.Column(Col1).Width
            End Get
            Set(value As Double)
                For c = Col1 To Col2
                    Sheet.Sheet.Column(c).Width = value
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property

        Public Sub Merge()
            XL().Merge()
        End Sub

        ' Distance in points from the left edge of column A (a column of width w is Truncate(7w + 5) pixels).
        Public ReadOnly Property Left As Double
            Get
                Dim x As Double = 0
                For c = 1 To Col1 - 1
                    x += Math.Truncate(Sheet.Sheet.Column(c).Width * 7 + 5) * 0.75
                Next
                Return x
            End Get
        End Property

        ' Distance in points from the top edge of row 1.
        Public ReadOnly Property Top As Double
            Get
                Dim y As Double = 0
                For r = 1 To Row1 - 1
                    y += Sheet.Sheet.Row(r).Height
                Next
                Return y
            End Get
        End Property
    End Class

    Friend Enum RangeKind
        Cells
        Rows
        Columns
    End Enum

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Bold As Boolean
            Get
                ' Reads the top-left cell only, where Excel returns Null when the range mixes bold
                ' and regular text.
                Return _range.Sheet.Sheet.Cell(_range.Row1, _range.Col1).Style.Font.Bold
            End Get
            Set(value As Boolean)
                _range.XL().Style.Font.Bold = value
            End Set
        End Property
    End Class

    Public Class Interior
        Private Const xlColorIndexNone As Integer = -4142
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ' An index into Excel's 56-colour palette (1 black, 2 white, 3 red, ... 15 grey); -4142 is no fill.
        ' Palette colour n is the indexed colour n + 7 of the file format.
        Public Property ColorIndex As Object
            Get
                Dim color = _range.Sheet.Sheet.Cell(_range.Row1, _range.Col1).Style.Fill.BackgroundColor
                If color.ColorType = XLColorType.Indexed AndAlso color.Indexed >= 8 AndAlso color.Indexed <= 63 Then Return color.Indexed - 7
                ' Any fill that is not one of the 56 indexed palette colours, such as an RGB
                ' colour, reads back as no fill here, where Excel gives the nearest palette index.
                Return xlColorIndexNone
            End Get
            Set(value As Object)
                Dim n = CInt(value)
                Dim fill = _range.XL().Style.Fill
                If n >= 1 AndAlso n <= 56 Then
                    fill.BackgroundColor = XLColor.FromIndex(n + 7)
                Else
                    fill.BackgroundColor = XLColor.NoColor
                End If
            End Set
        End Property
    End Class

    Public Class Borders
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
            Get
                Return New Border(_range, Index)
            End Get
        End Property
    End Class

    Public Class Border
        Private ReadOnly _range As Range
        Private ReadOnly _index As XlBordersIndex

        Friend Sub New(range As Range, index As XlBordersIndex)
            _range = range
            _index = index
        End Sub

        ' An edge is the outer edge of the range; xlContinuous draws Excel's default thin line.
        Public Property LineStyle As Object
            Get
                Dim b = _range.Sheet.Sheet.Cell(_range.Row1, _range.Col1).Style.Border
                Dim style As XLBorderStyleValues
                Select Case _index
                    Case XlBordersIndex.xlEdgeLeft : style = b.LeftBorder
                    Case XlBordersIndex.xlEdgeRight : style = b.RightBorder
                    Case XlBordersIndex.xlEdgeTop : style = b.TopBorder
                    Case XlBordersIndex.xlEdgeBottom : style = b.BottomBorder
                    Case Else
                        Dim drawn = If(_index = XlBordersIndex.xlDiagonalUp, b.DiagonalUp, b.DiagonalDown)
                        style = If(drawn, b.DiagonalBorder, XLBorderStyleValues.None)
                End Select
                ' Styles other than none and dotted read back as xlContinuous, and on setting, any
                ' code but xlLineStyleNone and xlDot is drawn thin, so Excel's dashed, double and
                ' other line styles are not kept.
                If style = XLBorderStyleValues.None Then Return XlLineStyle.xlLineStyleNone
                If style = XLBorderStyleValues.Dotted Then Return XlLineStyle.xlDot
                Return XlLineStyle.xlContinuous
            End Get
            Set(value As Object)
                Dim style As XLBorderStyleValues
                Select Case CInt(value)
                    Case XlLineStyle.xlLineStyleNone : style = XLBorderStyleValues.None
                    Case XlLineStyle.xlDot : style = XLBorderStyleValues.Dotted
                    Case Else : style = XLBorderStyleValues.Thin
                End Select
                Dim xr = _range.XL()
                Select Case _index
                    Case XlBordersIndex.xlEdgeLeft : xr.FirstColumn().Style.Border.LeftBorder = style
                    Case XlBordersIndex.xlEdgeRight : xr.LastColumn().Style.Border.RightBorder = style
                    Case XlBordersIndex.xlEdgeTop : xr.FirstRow().Style.Border.TopBorder = style
                    Case XlBordersIndex.xlEdgeBottom : xr.LastRow().Style.Border.BottomBorder = style
                    Case Else
                        Dim b = xr.Style.Border
                        If _index = XlBordersIndex.xlDiagonalUp Then b.DiagonalUp = (style <> XLBorderStyleValues.None) Else b.DiagonalDown = (style <> XLBorderStyleValues.None)
                        If style <> XLBorderStyleValues.None Then
                            b.DiagonalBorder = style
                        ElseIf Not b.DiagonalUp AndAlso Not b.DiagonalDown Then
                            b.DiagonalBorder = XLBorderStyleValues.None
                        End If
                End Select
            End Set
        End Property
    End Class

    Public Class Styles
        Private ReadOnly _list As New List(Of Style)

        Public Function Add(Name As String) As Style
            ' Only kept in this list: unlike Excel, the style is not added to the workbook or its
            ' file, no cell can take it, and its NumberFormat is only held.
            Dim s As New Style(Name)
            _list.Add(s)
            Return s
        End Function
    End Class

    Public Class Style
        Friend ReadOnly Name As String

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property NumberFormat As Object
    End Class

    ' Chart sheets of a workbook.
    Public Class Charts
        Private ReadOnly _wb As Workbook
        Friend ReadOnly List As New List(Of Chart)

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        Public Function Add() As Chart
            Dim c As New Chart(_wb)
            List.Add(c)
            Return c
        End Function
    End Class

    Public Class Chart
        Private ReadOnly _wb As Workbook
        Private ReadOnly _series As New List(Of Series)
        Friend Source As Range

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        Public Property ChartType As XlChartType

        ' One series per column of the source, or per row where the source is wider than it is tall.
        Public Sub SetSourceData(Source As Range)
            Me.Source = Source
            _series.Clear()
            Dim rows = Source.Row2 - Source.Row1 + 1, cols = Source.Col2 - Source.Col1 + 1
            For i = 1 To If(rows >= cols, cols, rows)
                Dim s As New Series()
                s.Values = If(rows >= cols, New Range(Source.Sheet, Source.Row1, Source.Col1 + i - 1, Source.Row2, Source.Col1 + i - 1),
                                            New Range(Source.Sheet, Source.Row1 + i - 1, Source.Col1, Source.Row1 + i - 1, Source.Col2))
                ' Series are named Series1, Series2, ... whatever the source holds, and every cell
                ' of a column or row counts as a value, where Excel takes a text first row or
                ' column as series names and categories.
                s.Name = "Series" & i
                _series.Add(s)
            Next
        End Sub

        ' By position (from 1) or by name.
        Public Function SeriesCollection(Index As Object) As Series
            If TypeOf Index Is String Then Return _series.First(Function(s) s.Name = CStr(Index))
            Return _series(CInt(Index) - 1)
        End Function

        ' xlLocationAsObject moves the chart sheet onto the worksheet named Name as a shape "Chart n".
        Public Function Location(Where As XlChartLocation, Name As Object) As Chart
            If Where = XlChartLocation.xlLocationAsObject Then
                Dim ws = _wb.Sheets(CStr(Name))
                _wb.Charts.List.Remove(Me)
                ws.Shapes.List.Add(New Shape("Chart " & (ws.Shapes.List.Count + 1), Me))
            End If
            Return Me
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property XValues As Object
        Friend Values As Range
    End Class

    Public Class Shapes
        Friend ReadOnly List As New List(Of Shape)

        ' By position (from 1) or by name.
        Public Function Item(Index As Object) As Shape
            If TypeOf Index Is String Then Return List.First(Function(s) s.Name = CStr(Index))
            Return List(CInt(Index) - 1)
        End Function
    End Class

    ' A chart placed on a worksheet; position and size in points (Excel's default chart is 360 x 216).
    Public Class Shape
        Friend ReadOnly Name As String
        Friend ReadOnly Chart As Chart

        Friend Sub New(name As String, chart As Chart)
            Me.Name = name
            Me.Chart = chart
        End Sub

        Public Property Left As Double
        Public Property Top As Double
        Public Property Width As Double = 360
        Public Property Height As Double = 216
    End Class

    Public Enum XlLineStyle
        xlContinuous = 1
        xlDot = -4118
        xlLineStyleNone = -4142
    End Enum

    Public Enum Constants
        xlCenter = -4108
    End Enum

    Public Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
    End Enum

    Public Enum XlChartType
        xlPieExploded = 69
    End Enum

    Public Enum XlChartLocation
        xlLocationAsObject = 2
    End Enum

End Namespace
