Imports Microsoft.VisualBasic
Imports System.io
Imports System.Data.SqlClient
Imports Win = System.Windows
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "Calls"
    ''' <summary>
    ''' Appends each of the 37 fields followed by "&lt;", so the line always ends with "&lt;". An
    ''' empty field leaves two delimiters side by side ("&lt;&lt;"), which keeps every field in its
    ''' position.
    ''' </summary>
    Private Function Compile_CallDetail(ByRef tCallDetail As strucCallDetail) As String
        Dim sBox As String = ""

        sBox &= tCallDetail.Account & "<"
        sBox &= tCallDetail.CancelReason & "<"
        sBox &= tCallDetail.CustomerName & "<"
        sBox &= tCallDetail.Date_Dispatched & "<"
        sBox &= tCallDetail.Date_PayPeriod & "<"
        sBox &= tCallDetail.ExtraInfo & "<"
        sBox &= tCallDetail.HolHaz & "<"
        sBox &= tCallDetail.Index & "<"
        sBox &= tCallDetail.InvoiceNum & "<"
        sBox &= tCallDetail.Labor & "<"
        sBox &= tCallDetail.Notes & "<"
        sBox &= tCallDetail.OOA & "<"
        sBox &= tCallDetail.Parts & "<"
        sBox &= tCallDetail.Pay & "<"
        sBox &= tCallDetail.Payment_Account & "<"
        sBox &= tCallDetail.Payment_Cash & "<"
        sBox &= tCallDetail.Payment_CC & "<"
        sBox &= tCallDetail.Payment_Check & "<"
        sBox &= tCallDetail.Quoted & "<"
        ' Status is written as a number, not a name, so a status of 3 becomes "3". CByte throws an
        ' OverflowException for values outside 0 to 255.
        sBox &= CByte(tCallDetail.Status) & "<"
        sBox &= tCallDetail.Task & "<"
        ' Tax is written in its default text form. Reading it back rounds it to two decimals, so a
        ' value can come back slightly different.
        sBox &= tCallDetail.Tax & "<"
        sBox &= tCallDetail.TC & "<"
        sBox &= tCallDetail.TechID & "<"
        sBox &= tCallDetail.Process_Flag & "<"
        sBox &= tCallDetail.Processed_By & "<"
        sBox &= tCallDetail.OOA_Paid & "<"
        sBox &= tCallDetail.HolHaz_Paid & "<"
        sBox &= tCallDetail.BasePay & "<"
        sBox &= tCallDetail.TaxUsed & "<"
        sBox &= tCallDetail.Location & "<"
        sBox &= tCallDetail.Labor_Paid & "<"
        sBox &= tCallDetail.Parts_Paid & "<"
        sBox &= tCallDetail.Mileage & "<"
        sBox &= tCallDetail.Pay_Adj_Type & "<"
        sBox &= tCallDetail.Pay_Adj_Amount & "<"
        sBox &= tCallDetail.Pay_Surcharge & "<"

        Return sBox
    End Function
    ''' <summary>
    ''' sBox is passed ByRef, so any change CutIt makes to it while reading the fields is visible to
    ''' the caller.
    ''' </summary>
    Private Function DeCompile_Calldetail(ByRef sBox As String) As strucCallDetail

        ' An object initializer assigns its members in the order they are written, so successive
        ' CutIt calls on sBox return the fields in Compile_CallDetail's order. Tax is formatted
        ' with "#####0.##" and then converted back with CDbl, which keeps at most two decimals:
        ' 7.256 becomes "7.26" and then 7.26. TechName is never written to the line, so it always
        ' comes back empty.
        Return New strucCallDetail With {.Account = CutIt(sBox, "<"), _
        .CancelReason = CutIt(sBox, "<"), _
        .CustomerName = CutIt(sBox, "<"), _
        .Date_Dispatched = CutIt(sBox, "<"), _
        .Date_PayPeriod = CutIt(sBox, "<"), _
        .ExtraInfo = CutIt(sBox, "<"), _
                                         .HolHaz = CutIt(sBox, "<"), _
                                         .Index = CutIt(sBox, "<"), _
                                         .InvoiceNum = CutIt(sBox, "<"), _
                                         .Labor = CutIt(sBox, "<"), _
                                         .Notes = CutIt(sBox, "<"), _
                                         .OOA = CutIt(sBox, "<"), _
                                         .Parts = CutIt(sBox, "<"), _
                                         .Pay = CutIt(sBox, "<"), _
                                         .Payment_Account = CutIt(sBox, "<"), _
                                         .Payment_Cash = CutIt(sBox, "<"), _
                                         .Payment_CC = CutIt(sBox, "<"), _
                                         .Payment_Check = CutIt(sBox, "<"), _
                                         .Quoted = CutIt(sBox, "<"), _
                                         .Status = CutIt(sBox, "<"), _
                                         .Task = CutIt(sBox, "<"), _
                                         .Tax = CDbl(sDecimal(CutIt(sBox, "<")).ToString("#####0.##")), _
                                         .TC = CutIt(sBox, "<"), _
                                         .TechID = CutIt(sBox, "<"), _
                                         .Process_Flag = CutIt(sBox, "<"), _
                                         .Processed_By = CutIt(sBox, "<"), _
                                         .OOA_Paid = CutIt(sBox, "<"), _
                                        .HolHaz_Paid = CutIt(sBox, "<"), _
                                        .BasePay = CutIt(sBox, "<"), _
                                        .TaxUsed = CutIt(sBox, "<"), _
                                         .Location = CutIt(sBox, "<"), _
                                         .Labor_Paid = CutIt(sBox, "<"), _
                                        .Parts_Paid = CutIt(sBox, "<"), _
                                        .Mileage = CutIt(sBox, "<"), _
                                         .Pay_Adj_Type = CutIt(sBox, "<"), _
                                         .Pay_Adj_Amount = CutIt(sBox, "<"), _
                                         .Pay_Surcharge = CutIt(sBox, "<"), _
                                        .TechName = ""}

    End Function

#End Region

End Class
