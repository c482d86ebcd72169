Namespace PRIRELOR.Calls
    ''' <summary>
    ''' The Tips window of frm_Print_Window: how the printout is set up before printing.
    ''' </summary>
    Public Class frm_Print_Window__Tip
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Builds the whole window in code: a fixed-size client area holding one label with the
        ''' three tips.
        ''' </summary>
        Public Sub New()
            Text = "Printing Tips"
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(420, 200)
            ' Docked to fill with 12-pixel padding, the label wraps its text inside about 396 by
            ' 176 pixels of the 420 by 200 client area.
            Dim lbl As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12),
                .Text = "Print Preview shows the page as it will print." & vbNewLine & vbNewLine &
                        "Margins, headers and footers are set in Page Setup before printing." & vbNewLine & vbNewLine &
                        "Print sends the page to the default printer."}
            Controls.Add(lbl)
        End Sub
    End Class
End Namespace
