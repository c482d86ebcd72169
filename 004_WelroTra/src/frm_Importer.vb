' Previews delimited text in a Janus grid and lets the user map each column to one of the supplied
' column names through a row of combo boxes, then hands the parsed rows and chosen names to the
' host through Import_Start. Show_Data or Load_Data picks the delimiter and starts Thread_Refresh
' on a worker thread. That thread marshals column creation and each row onto the UI thread and
' waits for each call before going on, then runs Thread__Finished to apply the saved first-line
' and column-order defaults. Column_Count and cmbLst must stay in step with the grid's columns,
' since combo Tags are 1-based grid column numbers.
Imports System.Threading

Public Class frm_Importer
    Private Column_List As New List(Of String)

    Private Process_Type As WelroTra.PRIRELOR.Import.File_Type
    Private xList As New List(Of String())
    Private cmbLst As New List(Of ComboBox)

    ''' <summary>
    ''' Kept only so it can be handed back unchanged in Import_Start.
    ''' </summary>
    Private secret_Pass_Through() As String

    Private Column_Count As Integer
    Public Event Import_Start(ByVal xLst As List(Of String()), Cols() As String, secretPassThrough() As String)
    Public Event Order_Changed(ByVal Column_List As List(Of String), ByVal IgnoreFirstLine As Boolean)
    Private wasOrder_Changed As Boolean = True

    Private default_First_Line_Checked As Boolean
    ''' <summary>
    ''' Saved column names, one per column in column order, separated by the marker "&lt;a(3"; empty
    ''' entries mean the column is not used.
    ''' </summary>
    Private default_Column_Order_Data As String

    Public Sub New(ColumnNames() As String, secretPassThrough() As String, First_Line_Checked As Boolean, Column_Order_Data As String)

        ' This call is required by the designer.
        InitializeComponent()
        Column_List.AddRange(ColumnNames)
        secret_Pass_Through = secretPassThrough

        default_First_Line_Checked = First_Line_Checked
        default_Column_Order_Data = Column_Order_Data
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_Importer_Load(sender As Object, e As EventArgs) Handles Me.Load
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim N As Integer = 0
        N = Column_List.Count '- 1
        Dim c As ComboBox
        While N >= 1
            c = New ComboBox
            c.Name = "cmbCol" & N
            c.Items.Add("Col " & N & ": NOT USED")
            For Each itm In Column_List
                c.Items.Add("Col " & N & ": " & itm)
            Next
            ' Items(0) is the NOT USED entry, so Items(N) is the Nth name and combo N starts
            ' mapped to it, e.g. with names A, B, C combo 3 starts on "Col 3: C".
            c.SelectedItem = c.Items(N)
            pHeader.Controls.Add(c)
            c.Dock = DockStyle.Left
            c.DropDownStyle = ComboBoxStyle.DropDownList
            ' The Tag is the 1-based column number that the handlers use to reach grid column N-1
            ' and the click handler uses to put names in order.
            c.Tag = N
            cmbLst.Add(c)
            AddHandler c.SelectedIndexChanged, AddressOf cmbCol__SelectedIndexChanged
            N -= 1
        End While
        ' Thread__Create_Col compares the grid's column count against this to know when the text
        ' has more fields than there are names.
        Column_Count = Column_List.Count
        gx.AllowColumnDrag = False
    End Sub

    Private Sub Create_Column()
        Column_Count += 1
        Dim N As Integer = Column_Count


        Dim c As New ComboBox With {.Name = "cmbCol" & N}
        c.Items.Add("Col " & N & ": NOT USED")

        For Each itm In Column_List
            c.Items.Add("Col " & N & ": " & itm)

        Next

        ' An extra column has no matching name, so it starts as NOT USED.
        c.SelectedItem = c.Items(0)
        pHeader.Controls.Add(c)
        c.Dock = DockStyle.Left
        c.DropDownStyle = ComboBoxStyle.DropDownList
        c.Tag = N
        cmbLst.Add(c)
        AddHandler c.SelectedIndexChanged, AddressOf cmbCol__SelectedIndexChanged
        c.BringToFront()
    End Sub

    Private Sub cmbCol__SelectedIndexChanged(sender As ComboBox, e As EventArgs)
        ' The Focused test limits this to the user's own changes; code that sets SelectedItem
        ' calls Col__Updated itself.
        If sender.Focused Then
            Dim col As Integer = sender.Tag
            ' Combos exist for every name, but grid columns only for the fields found in the first
            ' line, so higher combos may have no column yet.
            If col <= gx.RootTable.Columns.Count Then
                gx.RootTable.Columns(col - 1).Caption = sender.Text
                gx.RootTable.Columns(col - 1).CellStyle = Nothing
                sender.Text.Substring(5).Trim()
                gx.AutoSizeColumns()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same caption update as the change handler but without the focus test, for use by code that
    ''' sets selections itself.
    ''' </summary>
    Private Sub Col__Updated(col As Integer, ByRef sender As ComboBox)

        If col <= gx.RootTable.Columns.Count Then
            gx.RootTable.Columns(col - 1).Caption = sender.Text
            gx.RootTable.Columns(col - 1).CellStyle = Nothing
            gx.AutoSizeColumns()
        End If

    End Sub

    Public Sub Show_Data(data As String)
        ' Process_Type has to be set before the thread starts, because Thread_Refresh reads it to
        ' pick the delimiter.
        Process_Type = WelroTra.PRIRELOR.Import.is_Tab_Or_Comma(data)
        Dim T As New Thread(AddressOf Thread_Refresh)
        T.Start(data)
    End Sub

    Public Sub Load_Data()

        Dim F As New OpenFileDialog
        If F.ShowDialog = DialogResult.OK Then
            Try
                Dim xD = IO.File.ReadAllText(F.FileName)
                Process_Type = WelroTra.PRIRELOR.Import.is_Tab_Or_Comma(xD)
                Dim T As New Thread(AddressOf Thread_Refresh)
                T.Start(xD)
            Catch ex As Exception
                MessageBox.Show("Failed to setup Import: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so every grid change goes through BeginInvoke and is awaited with
    ''' EndInvoke before the next step.
    ''' </summary>
    Private Sub Thread_Refresh(data As String)
        Try
            Dim x As String
            Dim delim As String = ","
            Select Case Process_Type
                Case WelroTra.PRIRELOR.Import.File_Type.Comma
                    delim = ","
                Case WelroTra.PRIRELOR.Import.File_Type.Tab
                    delim = vbTab
                Case WelroTra.PRIRELOR.Import.File_Type.Unknown
                    Throw New Exception("Unknown File Type")
            End Select
            Dim N As Integer = 0
            ' Appending the delimiter makes the last field end with a delimiter like the others,
            ' so "a,b" becomes "a,b," and yields two fields; it also means N ends at one or more.
            x = Peek(data, vbCrLf) & delim
            Dim d As IAsyncResult
            While Not String.IsNullOrEmpty(x)
                If x.Chars(0) = """"c Then
                    x = x.Substring(1)
                    ' For a quoted field the leading quote is dropped and the field ends at
                    ' quote-plus-delimiter, so a delimiter inside the quotes does not end the
                    ' field.
                    Cut(x, """" & delim)
                Else
                    Cut(x, delim)
                End If
                N += 1

                ' Fields past the supplied names get the caption "Col N" alone; the title is
                ' always "Col N", which Thread__Show_Data uses as the cell key.
                If N > Column_List.Count Then
                    d = Me.BeginInvoke(New Thread__Create_Col_Del(AddressOf Thread__Create_Col), "Col " & N, "Col " & N)
                Else
                    d = Me.BeginInvoke(New Thread__Create_Col_Del(AddressOf Thread__Create_Col), "Col " & N, "Col " & N & ": " & Column_List(N - 1))
                End If
                Me.EndInvoke(d)

            End While

            ' Rows are sized to the field count of the first line; extra fields are dropped at the
            ' break below, and missing ones stay Nothing after Array.Clear.
            Dim xV(N - 1) As String
            While Not String.IsNullOrEmpty(data)
                ' The first line is parsed again here, so it becomes grid row 0 and xList item 0,
                ' which the ignore-first-line option later removes.
                x = Cut(data, vbCrLf) & delim
                Array.Clear(xV, 0, xV.Length)

                Dim i As Integer = 0
                While Not String.IsNullOrEmpty(x)
                    If x.Chars(0) = """"c Then
                        x = x.Substring(1)
                        xV(i) = Cut(x, """" & delim)
                    Else
                        xV(i) = Cut(x, delim)
                    End If
                    i += 1
                    If i >= N Then Exit While
                End While
                ' xV is reused for every line, so a copy is stored; EndInvoke below makes the grid
                ' finish reading xV before it is cleared.
                xList.Add(xV.Clone)
                d = Me.BeginInvoke(New Thread__Show_Data_Del(AddressOf Thread__Show_Data), "Hey", xV)
                Me.EndInvoke(d)
            End While
            Me.Invoke(New MethodInvoker(AddressOf Thread__Finished))
        Catch ex As Exception
            MessageBox.Show("Failed decompiling Import: " & ex.Message)
        End Try

    End Sub

    Private Sub Thread__Finished()
        ' Setting Checked raises cbIgnoreFirstLine_CheckedChanged, which removes the first grid
        ' row when the value changes to True.
        cbIgnoreFirstLine.Checked = default_First_Line_Checked
        ToolStripMenuItem1.Enabled = True
        gx.AutoSizeColumns()

        If Not String.IsNullOrEmpty(default_Column_Order_Data) Then
            Dim xLst As New List(Of String)
            Dim x As String
            Dim dx As String
            dx = default_Column_Order_Data
            ' The blank entry at index 0 lines the list up with the 1-based combo Tags.
            xLst.Add("")
            While Not String.IsNullOrEmpty(dx)
                x = Cut(dx, "<a(3")
                xLst.Add(x)
            End While
            Dim N As Integer = 0
            For Each itm In cmbLst
                N = itm.Tag
                If N > xLst.Count - 1 Then Continue For
                If String.IsNullOrEmpty(xLst(N)) Then
                    itm.SelectedItem = itm.Items(0)
                Else
                    For Each ci As String In itm.Items
                        ' Substring(7) plus Trim drops the "Col N: " prefix for one- and two-digit
                        ' N, e.g. "Col 3: Name" and "Col 12: Name" both give "Name".
                        If ci.Substring(7).Trim = xLst(N) Then
                            itm.SelectedItem = ci
                            Exit For
                        End If
                    Next
                End If
                ' Needed because the selection above was set in code and the focus-filtered
                ' handler ignores it.
                Col__Updated(N, itm)
            Next

        End If
    End Sub

    Private Delegate Sub Thread__Create_Col_Del(ByVal title As String, ByVal Caption As String)
    Private Sub Thread__Create_Col(title As String, Caption As String)
        gx.RootTable.Columns.Add(title).Caption = Caption
        ' Keeps one combo per grid column when the text has more fields than there are names.
        If gx.RootTable.Columns.Count > Column_Count Then
            Create_Column()
        End If
    End Sub

    Private Delegate Sub Thread__Show_Data_Del(ByVal x As String, ByVal v() As String)
    Private Sub Thread__Show_Data(x As String, v() As String)

        Dim R As Janus.Windows.GridEX.GridEXRow = gx.AddItem
        R.BeginEdit()
        For i As Integer = 0 To v.GetUpperBound(0)
            ' Cells are keyed by the "Col n" titles given in Thread__Create_Col, so array index i
            ' fills column i + 1.
            R.Cells("Col " & i + 1).Value = v(i)
        Next
        R.EndEdit()
        R = Nothing
    End Sub

    Private First_Row As New List(Of String)
    Private Sub cbIgnoreFirstLine_CheckedChanged(sender As Object, e As EventArgs) Handles cbIgnoreFirstLine.CheckedChanged
        If gx.RowCount <> 0 Then
            ' Only the grid changes here; the stored values let the row be reinserted at position
            ' 0 when the box is cleared, and xList is trimmed only on import.
            If cbIgnoreFirstLine.Checked Then
                Dim R As Janus.Windows.GridEX.GridEXRow = gx.GetRow(0)
                First_Row.Clear()
                For i As Integer = 0 To R.Cells.Count - 1
                    First_Row.Add(CStr(R.Cells(i).Value))
                Next
                R.Delete()

            Else
                Dim R As Janus.Windows.GridEX.GridEXRow = gx.AddItem(0)
                R.BeginEdit()
                For i = 0 To First_Row.Count - 1
                    R.Cells(i).Value = First_Row(i)
                Next
                R.EndEdit()
                R = Nothing

            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim lst As New List(Of String)
        ' Walks column numbers in order and finds the combo with that Tag, so the names come out
        ' in column order whatever the combos' order in cmbLst; NOT USED columns give "".
        For i As Integer = 1 To Column_Count
            For Each itm In cmbLst
                If (itm.Tag = i) Then
                    If itm.Text.Contains("NOT USED") Then


                        lst.Add("")
                    Else
                        lst.Add(itm.Text.Substring(7).Trim)
                    End If
                    Exit For
                End If
            Next
        Next
        If wasOrder_Changed Then RaiseEvent Order_Changed(lst, cbIgnoreFirstLine.Checked)
        If cbIgnoreFirstLine.Checked Then
            ' Row 0 of xList is the first line of the text, matching the grid row removed by the
            ' checkbox.
            xList.RemoveAt(0)
        End If
        RaiseEvent Import_Start(xList, lst.ToArray, secret_Pass_Through)
        Me.Close()
    End Sub
End Class
