''' <summary>
''' Recomputes a pay breakdown from the input boxes: base salary, a commission percentage of the
''' combined gross turn-in, and a percentage of city sales are summed into a period total, which is
''' then multiplied by txtPP for an annual figure.
''' </summary>
Public Class frm_Report_PayCal

    Private Sub frm_Reports_PayCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' One handler serves six input boxes, so editing any of them redraws every result field.
    ''' </summary>
    Private Sub txtBaseSalary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaseSalary.TextChanged, txtGross_TurnIn.TextChanged, txtCity_Sales.TextChanged, txtF_CitySales.TextChanged, txtF_Commission.TextChanged, txtF_Gross.TextChanged
        Refresh_Screen()
    End Sub

    Private Sub Refresh_Screen()
        Dim myTotal As Double = 0
        Dim myPartial As Double = 0
        ' Val returns 0 for blank or non-numeric text, so empty fields add nothing.
        txtP_Base.Text = String.Format("{0:c}", Val(txtBaseSalary.Text)) : myTotal += Val(txtBaseSalary.Text)
        txtP_Gross.Text = String.Format("{0:c}", Val(txtGross_TurnIn.Text) + Val(txtF_Gross.Text)) : myPartial = Val(txtGross_TurnIn.Text) + Val(txtF_Gross.Text)
        ' Percentages are entered as whole numbers, e.g. 2000 gross at 5 gives 2000 × 0.05 = 100.
        txtP_Comm.Text = String.Format("{0:c}", myPartial * (Val(txtF_Commission.Text) * 0.01)) : myTotal += myPartial * (Val(txtF_Commission.Text) * 0.01)
        txtP_City.Text = String.Format("{0:c}", Val(txtCity_Sales.Text) * (Val(txtF_CitySales.Text) * 0.01)) : myTotal += Val(txtCity_Sales.Text) * (Val(txtF_CitySales.Text) * 0.01)
        txtTotal.Text = String.Format("{0:c}", myTotal)
        ' For example, a total of 1500 with txtPP 26 shows 39,000.
        txtAnnual_Earning.Text = String.Format("{0:c}", myTotal * Val(txtPP.Text))
    End Sub


End Class
