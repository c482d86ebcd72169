Imports System.Drawing.Printing

''' <summary>
''' Prints a ListView as a table: title and subtitle on the first page, column headers on every
''' page, the rows from Start_Row on, and the page number at the foot. Columns keep their on-screen
''' widths, scaled down together when they are wider than the page.
''' </summary>
Public Class cls_Print_Listview

    Private WithEvents Doc As New PrintDocument
    Private lv As ListView
    Private Title As String
    Private Sub_Title As String
    Private Row_Spacing As Integer
    Private Next_Row As Integer
    Private Page_No As Integer
    Private Print_Font As Font

    ''' <param name="Landscape">Prints the page sideways.</param>
    ''' <param name="Row_Spacing">Extra points between rows.</param>
    ''' <param name="Start_Row">The first row printed.</param>
    ''' <param name="No_Dialog">Prints straight to the default printer, without the print dialog.</param>
    ''' <param name="Font_Size">Size of the text; -1 takes the list's own font size.</param>
    Public Sub Print_ListView(ByVal lvList As ListView, ByVal sTitle As String, ByVal sSub_Title As String, ByVal Landscape As Boolean, ByVal Row_Spacing As Integer, ByVal Start_Row As Integer, ByVal No_Dialog As Boolean, ByVal Font_Size As Integer)
        lv = lvList
        Title = sTitle
        Sub_Title = sSub_Title
        Me.Row_Spacing = Row_Spacing
        Next_Row = Math.Max(0, Start_Row)
        Page_No = 0
        Print_Font = New Font(lv.Font.FontFamily, If(Font_Size > 0, CSng(Font_Size), lv.Font.Size))
        Doc.DocumentName = sTitle
        Doc.DefaultPageSettings.Landscape = Landscape

        If Not No_Dialog Then
            Using dlg As New PrintDialog
                dlg.Document = Doc
                If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            End Using
        End If
        Try
            Doc.Print()
        Catch ex As Exception
            MessageBox.Show("Could not print: " & ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Doc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Doc.PrintPage
        Dim g As Graphics = e.Graphics
        Dim m As Rectangle = e.MarginBounds
        Dim y As Single = m.Top
        Page_No += 1

        If Page_No = 1 Then
            Using tf As New Font(Print_Font.FontFamily, Print_Font.Size + 4, FontStyle.Bold)
                g.DrawString(Title, tf, Brushes.Black, m.Left, y)
                y += tf.GetHeight(g)
            End Using
            If Sub_Title <> "" Then
                g.DrawString(Sub_Title, Print_Font, Brushes.Black, m.Left, y)
                y += Print_Font.GetHeight(g)
            End If
            y += Print_Font.GetHeight(g)
        End If

        ' Columns are scaled to fit the printable width when the list is wider.
        Dim total As Integer = 0
        For Each c As ColumnHeader In lv.Columns
            total += Math.Max(c.Width, 0)
        Next
        Dim scale As Single = If(total > m.Width AndAlso total > 0, CSng(m.Width / total), 1.0F)
        Dim rowH As Single = Print_Font.GetHeight(g) + Row_Spacing

        Using hf As New Font(Print_Font, FontStyle.Bold)
            Dim x As Single = m.Left
            For Each c As ColumnHeader In lv.Columns
                g.DrawString(c.Text, hf, Brushes.Black, New RectangleF(x, y, c.Width * scale, rowH))
                x += c.Width * scale
            Next
        End Using
        y += rowH
        g.DrawLine(Pens.Black, m.Left, y, m.Left + total * scale, y)
        y += 2

        Dim first As Integer = Next_Row
        Do While Next_Row < lv.Items.Count AndAlso (y + rowH <= m.Bottom OrElse Next_Row = first)
            Dim x As Single = m.Left
            Dim itm As ListViewItem = lv.Items(Next_Row)
            For i As Integer = 0 To lv.Columns.Count - 1
                If i < itm.SubItems.Count Then
                    g.DrawString(itm.SubItems(i).Text, Print_Font, Brushes.Black, New RectangleF(x, y, lv.Columns(i).Width * scale, rowH))
                End If
                x += lv.Columns(i).Width * scale
            Next
            y += rowH
            Next_Row += 1
        Loop

        g.DrawString("Page " & Page_No, Print_Font, Brushes.Black, m.Left, m.Bottom + 4)
        e.HasMorePages = Next_Row < lv.Items.Count
    End Sub

End Class
