Public Structure strucCallDetail
    Dim Call_Tracking_ID As Long
    Dim CustomerName As String
    Dim InvoiceNum As Long ' Sort to see if dirty invoices exist
    Dim Index As Long
    Dim Date_Dispatched As Date
    Dim Date_PayPeriod As Date
    Dim Task As String
    Dim Quoted As Double
    Dim Payment_Cash As Double
    Dim Payment_CC As Double
    Dim Payment_Check As Double
    Dim Payment_Account As Double
    Dim Account As String
    Dim TC As Byte '                                 0 = NC 1=SA A=NCa B=SAa
    Dim Pay As Double
    Dim OOA As Double
    Dim HolHaz As Double
    Dim HolHaz_Paid As Double
    Dim OOA_Paid As Double
    Dim Tax As Double
    Dim Parts As Double
    Dim Parts_Paid As Double
    Dim Labor As Double
    Dim Labor_Paid As Double
    Dim Status As Pulsar_Call_Screen.Call_Status
    Dim TechID As String
    Dim Notes As String
    Dim ExtraInfo As String
    Dim CancelReason As String
    Dim Process_Flag As Byte '0=Unconfirmed 1=Pending 2=Confirmed 3=Unreported
    Dim Processed_By As String
    Dim BasePay As Double
    Dim TaxUsed As Byte '0=None 1=Parts,Labor  2=Total(Parts,Labor,sur)
    Dim Location As String
    Dim Mileage As Single
    Dim Pay_Adj_Type As String ' Amount,Percent (Bonus)  Amount,Percent (Charge)
    Dim Pay_Adj_Amount As Double
    Dim Pay_Surcharge As Double
    Dim Acc_Mem As String
    Dim Acc_PO As String
    Dim Auth_Adj_old As Double
    Dim Auth_Adj As String
    Dim Cost_of_Goods As Double
    Dim Sub_Area As String
    Dim Changed As Boolean

    Dim TechName As String

    Public Function Compile() As String
        With Me
            Compile = "" & .CustomerName & "hg95ks" & .InvoiceNum &
            "hg95ks" & .Index & "hg95ks" & .Date_Dispatched & "hg95ks" & .Date_PayPeriod &
            "hg95ks" & .Task & "hg95ks" & .Quoted & "hg95ks" & .Payment_Cash &
             "hg95ks" & .Payment_CC & "hg95ks" & .Payment_Check & "hg95ks" & .Payment_Account &
            "hg95ks" & .Account & "hg95ks" & .TC & "hg95ks" & .Pay & "hg95ks" & .OOA &
             "hg95ks" & .HolHaz & "hg95ks" & .HolHaz_Paid & "hg95ks" & .OOA_Paid & "hg95ks" & .Tax &
            "hg95ks" & .Parts & "hg95ks" & .Parts_Paid & "hg95ks" & .Labor & "hg95ks" & .Labor_Paid &
            "hg95ks" & .Status & "hg95ks" & .TechID & "hg95ks" & .Notes & "hg95ks" & .ExtraInfo &
            "hg95ks" & .CancelReason & "hg95ks" & .Process_Flag & "hg95ks" & .Processed_By & "hg95ks" & .BasePay &
            "hg95ks" & .TaxUsed & "hg95ks" & .Location & "hg95ks" & .Mileage & "hg95ks" & .Pay_Adj_Type &
            "hg95ks" & .Pay_Adj_Amount & "hg95ks" & .Pay_Surcharge & "hg95ks" & .Acc_Mem & "hg95ks" & .Acc_PO &
            "hg95ks" & .Cost_of_Goods & "hg95ks" & .Call_Tracking_ID & "hg95ks" & .Auth_Adj & "hg95ks" & .Sub_Area & "hg95ks" & "juAfj4"
        End With
    End Function
    ''' <summary>
    ''' sBlock is ByRef and handed straight to Cut with the record end "juAfj4", so whatever Cut
    ''' does to it reaches the caller; the fields are then taken from sRaw one "hg95ks" piece at a
    ''' time.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sRaw As String = Cut(sBlock, "juAfj4")
        With Me
            .CustomerName = Cut(sRaw, "hg95ks")
            .InvoiceNum = Val(Cut(sRaw, "hg95ks")) ' to see if dirty invoices exist
            .Index = sLong(Cut(sRaw, "hg95ks"))
            ' Both dates are converted implicitly from their text, which parses with the current
            ' culture, the same culture Compile's & used to format them.
            .Date_Dispatched = Cut(sRaw, "hg95ks")
            .Date_PayPeriod = Cut(sRaw, "hg95ks")
            .Task = Cut(sRaw, "hg95ks")
            .Quoted = Val(Cut(sRaw, "hg95ks"))
            .Payment_Cash = Val(Cut(sRaw, "hg95ks"))
            .Payment_CC = Val(Cut(sRaw, "hg95ks"))
            .Payment_Check = Val(Cut(sRaw, "hg95ks"))
            .Payment_Account = Val(Cut(sRaw, "hg95ks"))
            .Account = Cut(sRaw, "hg95ks")
            .TC = Val(Cut(sRaw, "hg95ks"))
            .Pay = Val(Cut(sRaw, "hg95ks"))
            .OOA = Val(Cut(sRaw, "hg95ks"))
            .HolHaz = Val(Cut(sRaw, "hg95ks"))
            .HolHaz_Paid = Val(Cut(sRaw, "hg95ks"))
            .OOA_Paid = Val(Cut(sRaw, "hg95ks"))
            ' Tax passes through Decimal and the "#####0.##" format before converting back to
            ' Double, which rounds it to at most two decimals: for example 12.3456 becomes "12.35"
            ' and then 12.35.
            .Tax = sDecimal(Cut(sRaw, "hg95ks")).ToString("#####0.##")
            .Parts = Val(Cut(sRaw, "hg95ks"))
            .Parts_Paid = Val(Cut(sRaw, "hg95ks"))
            .Labor = Val(Cut(sRaw, "hg95ks"))
            .Labor_Paid = Val(Cut(sRaw, "hg95ks"))

            ' CByte throws on text that is not a number in the Byte range, whereas the Val fields
            ' turn such text into 0.
            .Status = CByte(Cut(sRaw, "hg95ks"))

            .TechID = Cut(sRaw, "hg95ks")
            .Notes = Cut(sRaw, "hg95ks")
            .ExtraInfo = Cut(sRaw, "hg95ks")
            .CancelReason = Cut(sRaw, "hg95ks")
            .Process_Flag = Val(Cut(sRaw, "hg95ks"))
            .Processed_By = Cut(sRaw, "hg95ks")
            .BasePay = Val(Cut(sRaw, "hg95ks"))
            .TaxUsed = Val(Cut(sRaw, "hg95ks"))
            .Location = Cut(sRaw, "hg95ks")
            .Mileage = Val(Cut(sRaw, "hg95ks"))
            .Pay_Adj_Type = Cut(sRaw, "hg95ks")
            .Pay_Adj_Amount = Val(Cut(sRaw, "hg95ks"))
            .Pay_Surcharge = Val(Cut(sRaw, "hg95ks"))
            .Acc_Mem = Cut(sRaw, "hg95ks")
            .Acc_PO = Cut(sRaw, "hg95ks")
            .Cost_of_Goods = Val(Cut(sRaw, "hg95ks"))
            .Call_Tracking_ID = sLong(Cut(sRaw, "hg95ks"))
            .Auth_Adj = Cut(sRaw, "hg95ks")
            .Sub_Area = Cut(sRaw, "hg95ks")
        End With
    End Sub

    ''' <summary>
    ''' Values above 3 fall to Case Else, which returns the number itself as text, so 7 gives "7".
    ''' </summary>
    Public ReadOnly Property Process_Flag__to_String As String
        Get
            Select Case Process_Flag
                Case 0 : Return "Unconfirmed"
                Case 1 : Return "Pending"
                Case 2 : Return "Confirmed"
                Case 3 : Return "Unreported"
                Case Else : Return Process_Flag
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Sum of the four payment kinds; Quoted, Tax and the pay fields are not included.
    ''' </summary>
    Public ReadOnly Property Payment As Double
        Get
            Return Payment_Account + Payment_Cash + Payment_CC + Payment_Check
        End Get
    End Property
    ''' <summary>
    ''' Labor plus the parts margin: Labor 100, Parts 50 and Cost_of_Goods 30 give 100 + (50 - 30) =
    ''' 120.
    ''' </summary>
    Public ReadOnly Property Labor_plus_Parts_mins_CoG As Double
        Get
            Return Labor + (Parts - Cost_of_Goods)
        End Get
    End Property
End Structure
