' Replaces a GridEX grid's selection highlight: the constructor hooks SelectionChanged, and each
' event resets the previously painted row to black on white, then paints the first selected row
' white on the highlight color.
Namespace PRIRELOR.GX
Public Class Color_Selector

    Private Last_Selected_Row As Janus.Windows.GridEX.GridEXRow = Nothing


    Sub New(ByRef gx As Janus.Windows.GridEX.GridEX)
        AddHandler gx.SelectionChanged, AddressOf gx_SelectionChanged

    End Sub

    Private Sub gx_SelectionChanged(sender As Janus.Windows.GridEX.GridEX, e As System.EventArgs)
        If sender.SelectedItems.Count = 0 Then Exit Sub

        If Not IsNothing(Last_Selected_Row) Then
            If Not IsNothing(Last_Selected_Row.RowStyle) Then
                Last_Selected_Row.RowStyle.BackColor = Color.White
                Last_Selected_Row.RowStyle.ForeColor = Color.Black
            End If
        End If

        Dim crow As Janus.Windows.GridEX.GridEXRow = sender.SelectedItems(0).GetRow

        ' A new style is assigned because a row's RowStyle may be Nothing, as the check on the
        ' previous row allows.
        crow.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        crow.RowStyle.ForeColor = Color.White
        crow.RowStyle.BackColor = System.Drawing.SystemColors.Highlight

        Last_Selected_Row = crow


    End Sub


End Class
End Namespace
