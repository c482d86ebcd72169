Namespace PRIRELOR.Calls
''' <summary>
''' How a job was closed and what was charged and collected on it. It travels to the server behind
''' the call record (closeouts 5000/5001/5020, new accounting entries 8201-8203) and comes back the
''' same way (8202): the fields below in the order Compile writes them, each ended by key_mid, then
''' key_end.
''' </summary>
Public Class Call_Close__Packet
    ''' <summary>
    ''' This is the master account of the job's location: Server_Close looks it up by Loc_ID and
    ''' sends nothing when it comes back 0.
    ''' </summary>
    Public MA_ID As Long
    Public Closed_By As String
    ''' <summary>
    ''' This is a call status number, as in ACall__Status: 4 complete, 5 cancel, 6 GOA, 7 VOID.
    ''' Server_Close uses 7 to void a stale call.
    ''' </summary>
    Public Close_Status As Integer
    Public Close_Reason As String
    Public Close_Notes As String
    Public Call_Type As String
    ''' <summary>
    ''' This is a Process_Flags value, 0 to 3.
    ''' </summary>
    Public Process_Status As Integer
    Public Invoice_Number As Long
    Public Auth_Adj As String

    Public Charged_Labor As Decimal
    Public Charged_Parts As Decimal
    Public Charged_Labor_NonTax As Decimal
    Public Charged_Parts_NonTax As Decimal
    Public Charged_Surcharge As Decimal
    Public Charged_Surcharge__Non_Tax As Decimal
    Public Cost_of_Goods As Decimal
    Public Tax_Area As String

    Public Collected_Cash As Decimal
    Public Collected_Check As Decimal
    Public Collected_CC As Decimal
    Public Collected_Account As Decimal
    Public Collected_Tax As Decimal
    Public Collected_Holiday_Haz As Decimal
    Public Collected_OOA As Decimal
    Public Collected_Type As String

    Public Customer_Mileage As Decimal
    Public Tech_Mileage As Integer
    Public Work_Time As Integer
    Public Remote_Handled As Boolean

    Public Pay_Adj_Amount As Decimal
    Public Pay_Adj_Type As String
    ''' <summary>
    ''' This travels as Date_TS.get_SDT text and is read back with Date_TS.set_SDT, so both sides
    ''' must keep using that pair.
    ''' </summary>
    Public Custome_PayPeroid As Date
    ''' <summary>
    ''' Labor_Breakdown_Items is carried as one text field and is not split here.
    ''' </summary>
    Public Labor_Breakdown_Items As String
    Public Gross_Pay As Decimal
    Public Payroll_Notes As String

    Private Const key_mid As String = "}cP3"
    Private Const key_end As String = "&zCp!"

    Public Function Compile() As String
        Return "" &
            MA_ID & key_mid &
            Closed_By & key_mid &
            Close_Status & key_mid &
            Close_Reason & key_mid &
            Close_Notes & key_mid &
            Call_Type & key_mid &
            Process_Status & key_mid &
            Invoice_Number & key_mid &
            Auth_Adj & key_mid &
            Charged_Labor & key_mid &
            Charged_Parts & key_mid &
            Charged_Labor_NonTax & key_mid &
            Charged_Parts_NonTax & key_mid &
            Charged_Surcharge & key_mid &
            Charged_Surcharge__Non_Tax & key_mid &
            Cost_of_Goods & key_mid &
            Tax_Area & key_mid &
            Collected_Cash & key_mid &
            Collected_Check & key_mid &
            Collected_CC & key_mid &
            Collected_Account & key_mid &
            Collected_Tax & key_mid &
            Collected_Holiday_Haz & key_mid &
            Collected_OOA & key_mid &
            Collected_Type & key_mid &
            Customer_Mileage & key_mid &
            Tech_Mileage & key_mid &
            Work_Time & key_mid &
            Remote_Handled & key_mid &
            Pay_Adj_Amount & key_mid &
            Pay_Adj_Type & key_mid &
            Date_TS.get_SDT(Custome_PayPeroid) & key_mid &
            Labor_Breakdown_Items & key_mid &
            Gross_Pay & key_mid &
            Payroll_Notes & key_mid &
            key_end
    End Function
    ''' <summary>
    ''' Cuts this packet off sBlock at key_end, then reads each field in the order Compile wrote it.
    ''' A new field must go at the same position in both methods, before key_end.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        MA_ID = sLong(Cut(s, key_mid))
        Closed_By = Cut(s, key_mid)
        Close_Status = sInt(Cut(s, key_mid))
        Close_Reason = Cut(s, key_mid)
        Close_Notes = Cut(s, key_mid)
        Call_Type = Cut(s, key_mid)
        Process_Status = sInt(Cut(s, key_mid))
        Invoice_Number = sLong(Cut(s, key_mid))
        Auth_Adj = Cut(s, key_mid)
        Charged_Labor = sDecimal(Cut(s, key_mid))
        Charged_Parts = sDecimal(Cut(s, key_mid))
        Charged_Labor_NonTax = sDecimal(Cut(s, key_mid))
        Charged_Parts_NonTax = sDecimal(Cut(s, key_mid))
        Charged_Surcharge = sDecimal(Cut(s, key_mid))
        Charged_Surcharge__Non_Tax = sDecimal(Cut(s, key_mid))
        Cost_of_Goods = sDecimal(Cut(s, key_mid))
        Tax_Area = Cut(s, key_mid)
        Collected_Cash = sDecimal(Cut(s, key_mid))
        Collected_Check = sDecimal(Cut(s, key_mid))
        Collected_CC = sDecimal(Cut(s, key_mid))
        Collected_Account = sDecimal(Cut(s, key_mid))
        Collected_Tax = sDecimal(Cut(s, key_mid))
        Collected_Holiday_Haz = sDecimal(Cut(s, key_mid))
        Collected_OOA = sDecimal(Cut(s, key_mid))
        Collected_Type = Cut(s, key_mid)
        Customer_Mileage = sDecimal(Cut(s, key_mid))
        Tech_Mileage = sInt(Cut(s, key_mid))
        Work_Time = sInt(Cut(s, key_mid))
        Remote_Handled = sBool(Cut(s, key_mid))
        Pay_Adj_Amount = sDecimal(Cut(s, key_mid))
        Pay_Adj_Type = Cut(s, key_mid)
        Custome_PayPeroid = Date_TS.set_SDT(Cut(s, key_mid))
        Labor_Breakdown_Items = Cut(s, key_mid)
        Gross_Pay = sDecimal(Cut(s, key_mid))
        ' Payroll_Notes is the last field read, so anything after it inside the packet is ignored.
        Payroll_Notes = Cut(s, key_mid)
    End Sub
End Class
End Namespace
