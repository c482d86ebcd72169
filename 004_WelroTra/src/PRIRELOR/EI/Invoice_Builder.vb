Namespace PRIRELOR.EI
''' <summary>
''' One digital invoice a tech wrote for a job, as the accounting screens read it from the server.
''' A record of the digital-invoice lists is the invoice body followed by Invoice_Auto, the tech
''' and location invoice numbers, call_id_tracker, GMT_Created and Call_UID, each ended by "9*22a";
''' the callers read those and hand the body to Decompile / Decompile_Closed. The body holds the
''' fields below in the order Decompile reads them, each ended by key_mid, then key_end. LS__Parts
''' and LS__Labor are lists of LS_LineItem records.
''' </summary>
Public Class Invoice_Builder
    Public Invoice_Auto As Long
    Public Invoice_Number__Tech As Long
    Public Invoice_Number__Loc As Long
    Public call_id_tracker As Long
    Public GMT_Created As Date
    Public Call_UID As Guid

    Public Invoice_UID As Guid
    Public Status As String
    Public Cus_Name As String
    Public Cus_Phone As String
    Public Cus_Email_Address As String
    Public Sendout__Email_Address As String
    Public Sendout__Phone_Number As String
    Public Account As String
    Public Account_PO As String
    Public Service_Performed As String
    Public Work_Performed As String
    Public Job_Notes As String
    Public Veh_Vin As String
    Public Veh_Mileage As String

    Public Amt_Quote__Confirmed As Decimal
    Public Amt_Quote__Collected As Decimal
    Public Amt_Cash As Decimal
    Public Amt_Check As Decimal
    Public Amt_Check_Num As String
    Public Amt_Credit As Decimal
    Public Amt_Credit__Last4 As String
    Public Amt_Credit__Approval As String
    Public Amt_Account__PHaseOUT As Decimal
    Public Amt_Billed_To_Other As Decimal
    Public Amt_Billable As Decimal

    Public LS__Parts As String
    Public LS__Labor As String
    Public LS__Tax_Area As String
    Public LS__Tax_Amt As String
    Public LS__Tax_Total As Decimal
    Public Invoice_Setting__Labor_Taxed As Boolean
    Public Invoice_Setting__Parts_Taxed As Boolean
    Public Agreement_Addition As String

    Private Const key_mid As String = "]iB4"
    Private Const key_end As String = "~ib_q"

    Public Sub Decompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        Invoice_UID = sGuid(Cut(s, key_mid))
        Status = Cut(s, key_mid)
        Cus_Name = Cut(s, key_mid)
        Cus_Phone = Cut(s, key_mid)
        Cus_Email_Address = Cut(s, key_mid)
        Sendout__Email_Address = Cut(s, key_mid)
        Sendout__Phone_Number = Cut(s, key_mid)
        Account = Cut(s, key_mid)
        Account_PO = Cut(s, key_mid)
        Service_Performed = Cut(s, key_mid)
        Work_Performed = Cut(s, key_mid)
        Job_Notes = Cut(s, key_mid)
        Veh_Vin = Cut(s, key_mid)
        Veh_Mileage = Cut(s, key_mid)
        Amt_Quote__Confirmed = sDecimal(Cut(s, key_mid))
        Amt_Quote__Collected = sDecimal(Cut(s, key_mid))
        Amt_Cash = sDecimal(Cut(s, key_mid))
        Amt_Check = sDecimal(Cut(s, key_mid))
        Amt_Check_Num = Cut(s, key_mid)
        Amt_Credit = sDecimal(Cut(s, key_mid))
        Amt_Credit__Last4 = Cut(s, key_mid)
        Amt_Credit__Approval = Cut(s, key_mid)
        Amt_Account__PHaseOUT = sDecimal(Cut(s, key_mid))
        Amt_Billed_To_Other = sDecimal(Cut(s, key_mid))
        Amt_Billable = sDecimal(Cut(s, key_mid))
        LS__Parts = Cut(s, key_mid)
        LS__Labor = Cut(s, key_mid)
        LS__Tax_Area = Cut(s, key_mid)
        LS__Tax_Amt = Cut(s, key_mid)
        LS__Tax_Total = sDecimal(Cut(s, key_mid))
        Invoice_Setting__Labor_Taxed = sBool(Cut(s, key_mid))
        Invoice_Setting__Parts_Taxed = sBool(Cut(s, key_mid))
        Agreement_Addition = Cut(s, key_mid)
    End Sub
    ''' <summary>
    ''' A closed invoice is stored in the same body layout; an empty body gives an empty invoice.
    ''' </summary>
    Public Sub Decompile_Closed(ByVal sBlock As String)
        Decompile(sBlock)
    End Sub

    Public Function Parts_Total() As Decimal
        Return Items_Total(LS__Parts)
    End Function
    Public Function Labor_Total() As Decimal
        Return Items_Total(LS__Labor)
    End Function
    Private Shared Function Items_Total(ByVal sItems As String) As Decimal
        Dim t As Decimal = 0
        Do Until String.IsNullOrEmpty(sItems)
            Dim li As New LS_LineItem
            li.Decompile(sItems)
            t += li.Total
        Loop
        Return t
    End Function
End Class
End Namespace
