' Displays the parts lines, labor lines, totals and tax settings held by an Invoice_Builder in two
' grids of text boxes that grow as rows are needed. Each row is a small holder of four text boxes.
' The first row of each grid comes from the designer and is registered on Load, and the add-line
' functions copy its layout for further rows. Fill_Screen splits delimited strings from the
' builder into records and fields with Cut and writes each record into the next row. It runs once
' Setup has supplied the builder and Load has registered the first rows, whichever of the two
' happens second.
Namespace PRIRELOR.EI
Public Class ucEI_LS_Invoice

    ''' <summary>
    ''' Groups the four text boxes of one parts row so Fill_Screen can reach a row's fields by name.
    ''' </summary>
    Private Class Part_Line
        Public qty As TextBox
        Public description As TextBox
        Public charge_per As TextBox
        Public total As TextBox
    End Class

    ''' <summary>
    ''' Same shape as Part_Line, used for the labor grid.
    ''' </summary>
    Private Class Labor_Line
        Public qty As TextBox
        Public description As TextBox
        Public charge_per As TextBox
        Public total As TextBox
    End Class

    ''' <summary>
    ''' Set only through Setup, and Fill_Screen reads every value from it, so it must not be Nothing
    ''' when Fill_Screen runs.
    ''' </summary>
    Private ib As Invoice_Builder = Nothing

    Public Event Data_Changed()
    ''' <summary>
    ''' Set at the end of Load. It tells Setup whether the first rows are registered yet, since
    ''' Fill_Screen indexes Part_Lines(0) and Labor_Lines(0).
    ''' </summary>
    Private Is_Loaded As Boolean = False

    ''' <summary>
    ''' Rows in screen order, with index 0 always the designer row. Each list's count also decides
    ''' where the next added row is placed.
    ''' </summary>
    Dim Part_Lines As New List(Of Part_Line)
    Dim Labor_Lines As New List(Of Labor_Line)

    ''' <summary>
    ''' Registers the designer rows before Fill_Screen can use them. If Setup was called first, the
    ''' screen is filled here.
    ''' </summary>
    Private Sub ucEI_LS_Invoice_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim new_Part_line As New Part_Line
        With new_Part_line
            .qty = txtPart_QTY_1
            .description = txtPart_Description_1
            .charge_per = txtPart_Charge_Per_1
            .total = txtPart_Total_1
        End With

        Part_Lines.Add(new_Part_line)

        Dim new_Labor_line As New Labor_Line
        With new_Labor_line
            .qty = txtLabor_QTY_1
            .description = txtLabor_Description_1
            .charge_per = txtLabor_Charge_Per_1
            .total = txtLabor_Total_1
        End With

        Labor_Lines.Add(new_Labor_line)

        If Not IsNothing(ib) Then
            Fill_Screen()
        End If

        Is_Loaded = True
    End Sub
    ''' <summary>
    ''' Stores the builder and fills the screen now if the control has already loaded; otherwise
    ''' Load does it.
    ''' </summary>
    Public Sub Setup(ByRef target_ib As Invoice_Builder)
        ib = target_ib
        If Is_Loaded Then
            Fill_Screen()
        End If
    End Sub
    Private Sub Fill_Screen()

        Dim working_string As String = ib.LS__Parts
        Dim cut_work As String

        Dim current_new_Part_line As Part_Line = Nothing
        ' Each pass takes one record off the front of working_string, so the loop relies on Cut
        ' shortening working_string until it is empty. A Nothing or empty string leaves the
        ' designer row untouched.
        Do While Not String.IsNullOrEmpty(working_string)
            cut_work = Cut(working_string, "y_lgo")

            ' The first record reuses the designer row and each later record adds a row. For
            ' example, three records fill one reused row and two added rows.
            If IsNothing(current_new_Part_line) Then
                current_new_Part_line = Part_Lines(0)
            Else
                current_new_Part_line = parts__Add_Line()
            End If

            ' Fields are taken in a fixed order, so the Cut calls whose results are dropped must
            ' stay to keep later fields aligned.
            With current_new_Part_line
                .description.Text = Cut(cut_work, "dy`p")              '0 - Description
                .qty.Text = Cut(cut_work, "dy`p")                      '1 - qty
                .charge_per.Text = Cut(cut_work, "dy`p")               '2 - charge_per
                Cut(cut_work, "dy`p")                                  '3 - unit
                .total.Text = Cut(cut_work, "dy`p")                    '4 - total
                Cut(cut_work, "dy`p")                                  '5 - Cost
                Cut(cut_work, "dy`p")                                  '6 - Marketing_Code
            End With
        Loop


        Dim current_new_Labor_line As Labor_Line = Nothing
        working_string = ib.LS__Labor
        Do While Not String.IsNullOrEmpty(working_string)
            cut_work = Cut(working_string, "y_lgo")

            If IsNothing(current_new_Labor_line) Then
                current_new_Labor_line = Labor_Lines(0)
            Else
                current_new_Labor_line = labor__Add_Line()
            End If

            ' Labor records are read as five fields, and the charge field is cut only to advance
            ' to the total.
            With current_new_Labor_line
                .description.Text = Cut(cut_work, "dy`p")                  '0 - Description
                .qty.Text = Cut(cut_work, "dy`p")                          '1 - Units
                .charge_per.Text = Cut(cut_work, "dy`p")                   '2 - cost
                Cut(cut_work, "dy`p")                                      '3 - charge
                .total.Text = Cut(cut_work, "dy`p")                        '4 - total
            End With
        Loop


        txtAgreement_Addition.Text = ib.Agreement_Addition
        txtWork_Performed.Text = ib.Work_Performed

        ' Grand totals come from the builder's own sums, not from the row text boxes.
        txtPart_GTotal.Text = Clean_Currency(ib.Parts_Total())
        txtLabor_GTotal.Text = Clean_Currency(ib.Labor_Total())

        txtTax_Rate.Text = ib.LS__Tax_Amt
        cmbTax_Area.Text = ib.LS__Tax_Area

        txtTax__GTotal.Text = Clean_Currency(ib.LS__Tax_Total)

        ' Account for LS tax checkboxes
        cbTax_Labor.Checked = ib.Invoice_Setting__Labor_Taxed
        cbTax_Parts.Checked = ib.Invoice_Setting__Parts_Taxed

        txtGrand_Total.Text = Clean_Currency(ib.Amt_Quote__Collected)

    End Sub

    ''' <summary>
    ''' Zero shows as a blank box. Other values use the current culture's currency format; for
    ''' example, 1234.5 gives $1,234.50 under en-US.
    ''' </summary>
    Private Function Clean_Currency(d As Decimal) As String
        If d = 0 Then Return ""
        Return d.ToString("c")
    End Function


    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles pParts.Paint

    End Sub
    Private Sub buttAdd_Line_Click(sender As Object, e As EventArgs) Handles buttAdd_Part_Line.Click
        parts__Add_Line()
    End Sub
    Private Function parts__Add_Line() As Part_Line

        ' Rows step by one pixel less than the template height so neighbouring borders overlap.
        ' For example, a template with Top 40 and Height 21 gives a step of 20, so with one row
        ' present the new row sits at 60, and with two rows it sits at 80.
        Dim Increment_Height = txtPart_Charge_Per_1.Height - 1
        ' The count is read before the new row is added, so it equals the new row's index.
        Dim Increment_Top = txtPart_Charge_Per_1.Top + (Part_Lines.Count * Increment_Height)
        Dim new_Line As New Part_Line
        With new_Line
            ' Each new box copies the font, size and left edge of its designer counterpart in the
            ' same column. Totals are right-aligned and the other columns are centred.
            .qty = New TextBox
            pParts.Controls.Add(.qty)
            .qty.Font = txtPart_QTY_1.Font
            .qty.Width = txtPart_QTY_1.Width
            .qty.Height = txtPart_QTY_1.Height
            .qty.Left = txtPart_QTY_1.Left
            .qty.Top = Increment_Top
            .qty.TextAlign = HorizontalAlignment.Center

            .description = New TextBox
            pParts.Controls.Add(.description)
            .description.Font = txtPart_Description_1.Font
            .description.Width = txtPart_Description_1.Width
            .description.Height = txtPart_Description_1.Height
            .description.Left = txtPart_Description_1.Left
            .description.Top = Increment_Top
            .description.TextAlign = HorizontalAlignment.Center

            .charge_per = New TextBox
            pParts.Controls.Add(.charge_per)
            .charge_per.Font = txtPart_Charge_Per_1.Font
            .charge_per.Width = txtPart_Charge_Per_1.Width
            .charge_per.Height = txtPart_Charge_Per_1.Height
            .charge_per.Left = txtPart_Charge_Per_1.Left
            .charge_per.Top = Increment_Top
            .charge_per.TextAlign = HorizontalAlignment.Center

            .total = New TextBox
            pParts.Controls.Add(.total)
            .total.Font = txtPart_Total_1.Font
            .total.Width = txtPart_Total_1.Width
            .total.Height = txtPart_Total_1.Height
            .total.Left = txtPart_Total_1.Left
            .total.Top = Increment_Top
            .total.TextAlign = HorizontalAlignment.Right
        End With
        Part_Lines.Add(new_Line)

        ' The panel grows by the same step so the new row is not clipped.
        pParts.Height = pParts.Height + Increment_Height

        Return new_Line
    End Function

    Private Sub buttAdd_Labor_Line_Click(sender As Object, e As EventArgs) Handles buttAdd_Labor_Line.Click
        labor__Add_Line()
    End Sub
    ''' <summary>
    ''' Uses the same placement rule as parts__Add_Line, applied to the labor template boxes and
    ''' pLabor.
    ''' </summary>
    Private Function labor__Add_Line() As Labor_Line

        Dim Increment_Height = txtLabor_Charge_Per_1.Height - 1
        Dim Increment_Top = txtLabor_Charge_Per_1.Top + (Labor_Lines.Count * Increment_Height)
        Dim new_Line As New Labor_Line
        With new_Line
            .qty = New TextBox
            pLabor.Controls.Add(.qty)
            .qty.Font = txtLabor_QTY_1.Font
            .qty.Width = txtLabor_QTY_1.Width
            .qty.Height = txtLabor_QTY_1.Height
            .qty.Left = txtLabor_QTY_1.Left
            .qty.Top = Increment_Top
            .qty.TextAlign = HorizontalAlignment.Center

            .description = New TextBox
            pLabor.Controls.Add(.description)
            .description.Font = txtLabor_Description_1.Font
            .description.Width = txtLabor_Description_1.Width
            .description.Height = txtLabor_Description_1.Height
            .description.Left = txtLabor_Description_1.Left
            .description.Top = Increment_Top
            .description.TextAlign = HorizontalAlignment.Center

            .charge_per = New TextBox
            pLabor.Controls.Add(.charge_per)
            .charge_per.Font = txtLabor_Charge_Per_1.Font
            .charge_per.Width = txtLabor_Charge_Per_1.Width
            .charge_per.Height = txtLabor_Charge_Per_1.Height
            .charge_per.Left = txtLabor_Charge_Per_1.Left
            .charge_per.Top = Increment_Top
            .charge_per.TextAlign = HorizontalAlignment.Center

            .total = New TextBox
            pLabor.Controls.Add(.total)
            .total.Font = txtLabor_Total_1.Font
            .total.Width = txtLabor_Total_1.Width
            .total.Height = txtLabor_Total_1.Height
            .total.Left = txtLabor_Total_1.Left
            .total.Top = Increment_Top
            .total.TextAlign = HorizontalAlignment.Right
        End With
        Labor_Lines.Add(new_Line)

        ' The labor panel grows by one step for each added row, matching the row spacing.
        pLabor.Height = pLabor.Height + Increment_Height

        Return new_Line
    End Function

End Class
End Namespace
