''' <summary>
''' Reads a comma- or tab-separated text file on a background thread and collects cleaned values
''' into one string list per declared column. It then shows the first column's values in a grid and
''' returns OK or Cancel through DialogResult. The constructor creates the lists, and Load builds
''' the grid columns and starts exactly one reader thread, chosen by the separator type. The reader
''' hands control back to the UI thread through Invoke to run Show_Report, which also enables the
''' confirm item. Only values that clean to exactly ten characters are kept, and columns flagged
''' unique drop repeats.
''' </summary>
Public Class frm_Import_Check
    ''' <summary>
    ''' Define the column names and basic rules on what data is accepted
    ''' </summary>
    ''' <param name="coltitle">The title of the column</param>
    Public Class cold
        Public ColType As col_types
        Public is_Unquie As String
        Public Title As String
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Both optional arguments have defaults, so giving only a title makes a String column that
        ''' accepts repeated values.
        ''' </summary>
        Public Sub New(coltitle As String, Optional col_type As col_types = col_types.String, Optional isUnquie As Boolean = False)
            Title = coltitle
            ColType = col_type
            is_Unquie = isUnquie
        End Sub
    End Class

    Public Enum key_types
        Comma
        Tab
    End Enum

    Public Enum col_types
        [String]
        PhoneNumber
    End Enum

    ''' <summary>
    ''' Holds the column rules passed to the constructor, in the same order as the lists in data.
    ''' </summary>
    Private Column_List As List(Of cold)
    ''' <summary>
    ''' Holds one list of kept values per column, so data(n) belongs to Column_List(n); the reader
    ''' thread fills it and Show_Report reads it.
    ''' </summary>
    Friend data As List(Of List(Of String))
    Private target_Key As key_types
    Private target_File As String

    Private Column_Count As Integer

    Public Sub New(title As String, columns() As cold, targetKey As key_types, targetfile As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Text = title
        Column_List = New List(Of cold)
        Column_List.AddRange(columns)

        target_Key = targetKey
        target_File = targetfile
        Column_Count = columns.Length

        'Create the lists we need to hold the data
        data = New List(Of List(Of String))
        ' Creates one list per column, so an empty columns array leaves data with no lists at all.
        For i As Integer = 1 To Column_Count
            data.Add(New List(Of String))
        Next
    End Sub

    Private Sub Frm_Import_Check_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stays disabled until Show_Report runs, so the form cannot be confirmed before the file
        ' has been read.
        ToolStripMenuItem1.Enabled = False
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In Column_List
            gx.RootTable.Columns.Add(c.Title)
        Next

        ' Exit Sub stops the tab check below from running, so only one reader thread is ever
        ' started.
        If target_Key = key_types.Comma Then
            Dim t = New Threading.Thread(AddressOf numberinclCommaThread)
            t.Start()
            Exit Sub
        End If

        If target_Key = key_types.Tab Then
            Dim t = New Threading.Thread(AddressOf numberinclThread)
            t.Start()

        End If
    End Sub

    Private Sub numberinclCommaThread()
        Try

            Dim alldata = IO.File.ReadAllText(target_File)

            Dim targetString As String
            Dim Counter As Integer = -1
            Dim picked_column As Integer = 0

            ' Each pass takes the next line-feed-delimited line out of alldata; only the first
            ' comma field of that line is cleaned and checked.
            Do Until String.IsNullOrEmpty(alldata)
                Dim targetLine As String = mod_General.Cut(alldata, vbLf)
                targetString = PRIRELOR.Misc.PhoneNumber_Clean(mod_General.Cut(targetLine, ","))
                ' A field that cleans to 9 or 11 characters is skipped without being counted.
                If targetString.Length = 10 Then
                    Counter += 1

                    'Make sure that it is not already on the list
                    If Column_List(picked_column).is_Unquie Then
                        If Not Me.data(picked_column).Contains(targetString) Then
                            Me.data(picked_column).Add(targetString)
                        End If
                    Else
                        Me.data(picked_column).Add(targetString)
                    End If
                End If

            Loop


            ' Invoke runs Show_Report on the form's thread, because the grid and menu item belong
            ' to that thread.
            Invoke(New MethodInvoker(AddressOf Show_Report))

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)

        End Try
    End Sub

    Private Sub numberinclThread()
        Try

            Dim alldata = IO.File.ReadAllText(target_File)

            Dim targetString As String
            Dim targetLine As String
            Dim Counter As Integer = -1
            Dim picked_column As Integer = 0

            Do Until String.IsNullOrEmpty(alldata)
                targetLine = mod_General.Cut(alldata, vbLf)
                ' Unlike the comma reader, this inner loop checks every tab field on the line, and
                ' all kept values go into the list at picked_column.
                Do Until String.IsNullOrEmpty(targetLine)
                    targetString = PRIRELOR.Misc.PhoneNumber_Clean(mod_General.Cut(targetLine, vbTab))

                    If targetString.Length = 10 Then
                        Counter += 1

                        If Column_List(picked_column).is_Unquie Then
                            'Make sure that it is not already on the list
                            If Not Me.data(picked_column).Contains(targetString) Then
                                Me.data(picked_column).Add(targetString)
                            End If
                        Else
                            Me.data(picked_column).Add(targetString)
                        End If
                    End If
                Loop
            Loop


            Invoke(New MethodInvoker(AddressOf Show_Report))

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub Show_Report()
        ' Shows the size of column 0's list; for example, 25 kept numbers gives "Confirm 25
        ' Entries".
        ToolStripMenuItem1.Text = "Confirm " & data(0).Count & " Entries"
        ToolStripMenuItem1.Enabled = True

        For Each i In data(0)
            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            r.BeginEdit()
            ' PhoneNumber columns are only formatted for display; the list in data keeps the
            ' cleaned string.
            If Column_List(0).ColType = col_types.PhoneNumber Then
                r.Cells(0).Value = PRIRELOR.Misc.PhoneNumber_Pretty(i)
            Else
                r.Cells(0).Value = i
            End If

            r.EndEdit()
            r = Nothing
        Next

        gx.AutoSizeColumns()
    End Sub


    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Setting DialogResult closes a modal form, after which the caller can read the filled
        ' data lists.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub CancelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelToolStripMenuItem.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
