Namespace PRIRELOR.EI
''' <summary>
''' The customer, service and payment pages of frm_Invoice. Each shows its part of one invoice as
''' caption / read-only value rows; Setup fills the page from the Invoice_Builder.
''' </summary>
Public Class ucEI_Customer
    Inherits UserControl
    ''' <summary>
    ''' Each Setup passes a flat array of alternating caption and value strings to EI_Page.Fill.
    ''' Fill rebuilds the page, so calling Setup again for another invoice replaces the rows instead
    ''' of adding to them.
    ''' </summary>
    Public Sub Setup(ByRef target_ib As Invoice_Builder)
        EI_Page.Fill(Me, {"Customer", target_ib.Cus_Name,
                          "Phone", target_ib.Cus_Phone,
                          "Email", target_ib.Cus_Email_Address,
                          "Receipt sent to (email)", target_ib.Sendout__Email_Address,
                          "Receipt sent to (phone)", target_ib.Sendout__Phone_Number,
                          "Account", target_ib.Account,
                          "PO", target_ib.Account_PO})
    End Sub
End Class

Public Class ucEI_Service
    Inherits UserControl
    Public Sub Setup(ByRef target_ib As Invoice_Builder)
        ' IIf evaluates both branches, so ToLocalTime always runs. A creation time whose year is
        ' before 2000 shows as an empty value, and any later one shows in the machine's local
        ' time.
        EI_Page.Fill(Me, {"Invoice Number", target_ib.Invoice_Number__Loc.ToString,
                          "Tech Sequence", target_ib.Invoice_Number__Tech.ToString,
                          "Issued On (your time)", IIf(target_ib.GMT_Created.Year < 2000, "", target_ib.GMT_Created.ToLocalTime.ToString),
                          "Status", target_ib.Status,
                          "Service", target_ib.Service_Performed,
                          "VIN", target_ib.Veh_Vin,
                          "Mileage", target_ib.Veh_Mileage,
                          "Job Notes", target_ib.Job_Notes})
    End Sub
End Class

Public Class ucEI_Payment
    Inherits UserControl
    Public Sub Setup(ByRef target_ib As Invoice_Builder)
        ' The "c" format renders each amount as currency in the current culture. The check number,
        ' card digits and approval are shown as stored.
        EI_Page.Fill(Me, {"Quoted", target_ib.Amt_Quote__Confirmed.ToString("c"),
                          "Total Collected", target_ib.Amt_Quote__Collected.ToString("c"),
                          "Cash", target_ib.Amt_Cash.ToString("c"),
                          "Check", target_ib.Amt_Check.ToString("c"),
                          "Check Number", target_ib.Amt_Check_Num,
                          "Credit Card", target_ib.Amt_Credit.ToString("c"),
                          "CC Last 4", target_ib.Amt_Credit__Last4,
                          "CC Approval", target_ib.Amt_Credit__Approval,
                          "Billed", target_ib.Amt_Account__PHaseOUT.ToString("c"),
                          "3rd Party Billed", target_ib.Amt_Billed_To_Other.ToString("c"),
                          "Billable", target_ib.Amt_Billable.ToString("c")})
    End Sub
End Class

Friend Class EI_Page
    ''' <summary>
    ''' Replaces the page's rows with one caption / value pair per two entries of Pairs.
    ''' </summary>
    Friend Shared Sub Fill(ByVal page As UserControl, ByVal Pairs As String())
        ' Clearing first keeps repeated Setup calls from stacking one table under another.
        page.Controls.Clear()
        Dim tl As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
        ' The first column sizes to the widest caption and the second takes all remaining width,
        ' so the value boxes stretch with the page.
        tl.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        tl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ' Stepping by two up to Length - 2 makes one row per complete pair. Five entries give i =
        ' 0 and 2, so two rows, and the fifth entry is ignored. An empty array adds no rows.
        For i As Integer = 0 To Pairs.Length - 2 Step 2
            ' With two columns and no explicit cell positions, the panel places controls in order,
            ' so each label lands in column 0 and its text box beside it in column 1.
            tl.Controls.Add(New Label With {.Text = Pairs(i), .AutoSize = True, .Anchor = AnchorStyles.Left})
            tl.Controls.Add(New TextBox With {.Text = Pairs(i + 1), .ReadOnly = True, .Dock = DockStyle.Fill})
        Next
        page.Controls.Add(tl)
    End Sub
End Class
End Namespace
