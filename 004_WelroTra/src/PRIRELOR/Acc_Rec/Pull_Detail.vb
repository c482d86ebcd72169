Imports System.Data.SqlClient
Namespace PRIRELOR.Acc_Rec
Public Class Pull_Detail
    Public Account_Mem As String
    Public Account_PO As String
    Public Customer_Name As String
    Public Pay_Period As Date
    Public Auto_ID As Long
    Public Invoice_Number As String
    Public Account_Amt As Decimal
    Public Account_Paid As Integer
    Public Collected_Account As Decimal
    Public Account_Ref As String
    Public Status As Integer
    Public Tech_Assigned As String
    Public Task As String
    Public Car_Vin As String
    ''' <summary>
    ''' Repeating triples of amount&lt;reference&lt;date&lt;, and only the first element of each
    ''' triple is summed; e.g. "25&lt;A&lt;??/??/??&lt;10&lt;B&lt;??/??/??&lt;" totals 35.
    ''' </summary>
    Public Account_Payments As String
    Public Account_Notes As String
    Public Sub_Area As String
    Public Charged_Labor As Decimal
    Public Charged_Parts As Decimal
    Public Call_ID As Long
    Public Tech_Mileage As Long
    Public Car_Miles As Long
    Public Call_UID As Guid
    Public Loc_ID As Long
    Public Target_Table As Integer
    Public GPS_Lat As Decimal
    Public GPS_Lon As Decimal
    Public Payroll_Notes As String
    Public Tech_Displayed As String
    Public Total_Collected As Decimal
    Public Sync_Status As String

    Private Const key_mid As String = "p~_c"
    Private Const key_end As String = "hkr^j"

    Public Function Compile() As String
        Dim s As String = ""
        s &= Account_Mem & key_mid
        s &= Account_PO & key_mid
        s &= Customer_Name & key_mid
        ' Dates are written with Date_TS.get_SDT and read back with Date_TS.set_SDT, so both sides
        ' use the same text form.
        s &= Date_TS.get_SDT(Pay_Period) & key_mid
        s &= CStr(Auto_ID) & key_mid
        s &= Invoice_Number & key_mid
        s &= Account_Amt.ToString() & key_mid
        s &= Account_Paid.ToString() & key_mid
        s &= Collected_Account.ToString() & key_mid
        s &= Account_Ref & key_mid
        s &= Status & key_mid
        s &= Tech_Assigned & key_mid
        s &= Task & key_mid
        s &= Car_Vin & key_mid
        s &= Account_Payments & key_mid
        s &= Account_Notes & key_mid
        s &= Sub_Area & key_mid
        s &= Charged_Labor.ToString() & key_mid
        s &= Charged_Parts.ToString() & key_mid
        s &= CStr(Call_ID) & key_mid
        s &= CStr(Tech_Mileage) & key_mid
        s &= CStr(Car_Miles) & key_mid
        s &= Call_UID.ToString() & key_mid
        s &= CStr(Loc_ID) & key_mid
        s &= CStr(Target_Table) & key_mid
        s &= CStr(GPS_Lat) & key_mid
        s &= CStr(GPS_Lon) & key_mid
        s &= Payroll_Notes & key_mid
        s &= key_end
        Return s
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        ' Each Cut(s, key_mid) yields the next field, so the sequence below must mirror Compile's
        ' write order exactly.
        Dim s As String = Cut(sBlock, key_end)
        Account_Mem = Cut(s, key_mid)
        Account_PO = Cut(s, key_mid)
        Customer_Name = Cut(s, key_mid)
        Pay_Period = Date_TS.set_SDT(Cut(s, key_mid))
        Auto_ID = Cut(s, key_mid)
        Invoice_Number = Cut(s, key_mid)
        Account_Amt = sDecimal(Cut(s, key_mid))
        Account_Paid = sInt(Cut(s, key_mid))
        Collected_Account = sDecimal(Cut(s, key_mid))
        Account_Ref = Cut(s, key_mid)
        Status = Cut(s, key_mid)
        Tech_Assigned = Cut(s, key_mid)
        Task = Cut(s, key_mid)
        Car_Vin = Cut(s, key_mid)
        Account_Payments = Cut(s, key_mid)
        Account_Notes = Cut(s, key_mid)
        Sub_Area = Cut(s, key_mid)
        Charged_Labor = sDecimal(Cut(s, key_mid))
        Charged_Parts = sDecimal(Cut(s, key_mid))
        Call_ID = Cut(s, key_mid)
        Tech_Mileage = Cut(s, key_mid)
        Car_Miles = Cut(s, key_mid)
        Call_UID = sGuid(Cut(s, key_mid))
        Loc_ID = Cut(s, key_mid)
        Target_Table = sInt(Cut(s, key_mid))
        GPS_Lat = sDecimal(Cut(s, key_mid))
        GPS_Lon = sDecimal(Cut(s, key_mid))
        Payroll_Notes = Cut(s, key_mid)

        ' Computed before the workaround below, so it already includes Account_Amt; e.g.
        ' Account_Amt 50 with payments "10<B<??/??/??<" gives 60.
        Total_Collected = Collect_Breakdown()

        'Work around for outdated client data (this is this case for Torsarix's historical data)
        If Account_Amt > 0 Then
            ' Moves the lump amount into a payment triple with an unknown date and zeroes it, so
            ' later sums match: "50<ref<??/??/??<10<B<??/??/??<" still totals 60.
            Account_Payments = Account_Amt & "<" & Account_Ref & "<??/??/??<" & Account_Payments
            Account_Amt = 0
        End If

    End Sub
    ''' <summary>
    ''' Sums only the amounts in Account_Payments and ignores Account_Amt; it cuts a local copy, so
    ''' Account_Payments itself is unchanged, and the reference and date parts are discarded.
    ''' </summary>
    Public Sub Update_Total_Collected()
        Total_Collected = 0
        Dim sTmp As String = Account_Payments
        Do While sTmp <> ""
            Total_Collected += sDecimal(Cut(sTmp, "<"))
            Cut(sTmp, "<")
            Cut(sTmp, "<")
        Loop

    End Sub

    ''' <summary>
    ''' Same walk as Update_Total_Collected, but it starts from Account_Amt, reads with CutIt, and
    ''' returns the total instead of storing it.
    ''' </summary>
    Friend Overloads Function Collect_Breakdown() As Decimal
        Collect_Breakdown = 0
        Collect_Breakdown = Account_Amt
        Dim sTmp As String = Account_Payments
        Do While sTmp <> ""
            Collect_Breakdown += sDecimal(CutIt(sTmp, "<"))
            CutIt(sTmp, "<")
            CutIt(sTmp, "<")
        Loop

    End Function
    ''' <summary>Status of an account job (the call status numbers).</summary>
    Public Enum eStatus As Integer
        Complete = 4
        GOA = 6
    End Enum
End Class
End Namespace
