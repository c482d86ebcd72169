Namespace PRIRELOR.Calls
''' <summary>
''' The accounting side of a call as the call search shows it in accounting mode: one field of the
''' call record, holding the amounts below in this order, each ended by key_mid.
''' </summary>
Public Class Accounting_Fields
    Public Collected_Cash, Collected_Check, Collected_CC, Collected_Account, Collected_Tax As Decimal
    Public Charged_Labor, Charged_Parts, Cost_of_Goods, Collected_Holiday_Haz, Collected_OOA As Decimal
    Public Payroll_Notes, Account_Notes As String
    Public Process_Status As Integer
    Public Tech_Paid_Holiday_Haz, Tech_Paid_OOA, Tech_Paid_Gross, Tech_Paid_BasePay, Tech_Paid_Labor, Tech_Paid_Parts As Decimal
    Public Charged_Surcharge, Charged_Parts__Non_Tax, Charged_Labor__Non_Tax, Account_Collected As Decimal

    Private Const key_mid As String = "a;Fq"

    ''' <summary>Same words as ACall__Detail.Process_Flag__to_String.</summary>
    Public ReadOnly Property Process_Status__To_String As String
        Get
            ' Numbers 0 to 3 are the Process_Flags values, and any other number shows as its
            ' digits, so 7 shows as "7".
            Select Case Process_Status
                Case 0 : Return "Unconfirmed"
                Case 1 : Return "Pending"
                Case 2 : Return "Confirmed"
                Case 3 : Return "Unreported"
                Case Else : Return Process_Status.ToString
            End Select
        End Get
    End Property

    ''' <summary>
    ''' s is passed ByVal, so cutting fields off it leaves the caller's string as it was, and the
    ''' same text can be read again.
    ''' </summary>
    Public Sub DeCompile(ByVal s As String)
        Collected_Cash = sDecimal(Cut(s, key_mid))
        Collected_Check = sDecimal(Cut(s, key_mid))
        Collected_CC = sDecimal(Cut(s, key_mid))
        Collected_Account = sDecimal(Cut(s, key_mid))
        Collected_Tax = sDecimal(Cut(s, key_mid))
        Charged_Labor = sDecimal(Cut(s, key_mid))
        Charged_Parts = sDecimal(Cut(s, key_mid))
        Cost_of_Goods = sDecimal(Cut(s, key_mid))
        Collected_Holiday_Haz = sDecimal(Cut(s, key_mid))
        Collected_OOA = sDecimal(Cut(s, key_mid))
        ' The two notes fields are plain text between key_mid marks, so a note that contains
        ' key_mid would shift every field read after it.
        Payroll_Notes = Cut(s, key_mid)
        Account_Notes = Cut(s, key_mid)
        Process_Status = sInt(Cut(s, key_mid))
        Tech_Paid_Holiday_Haz = sDecimal(Cut(s, key_mid))
        Tech_Paid_OOA = sDecimal(Cut(s, key_mid))
        Tech_Paid_Gross = sDecimal(Cut(s, key_mid))
        Tech_Paid_BasePay = sDecimal(Cut(s, key_mid))
        Tech_Paid_Labor = sDecimal(Cut(s, key_mid))
        Tech_Paid_Parts = sDecimal(Cut(s, key_mid))
        Charged_Surcharge = sDecimal(Cut(s, key_mid))
        Charged_Parts__Non_Tax = sDecimal(Cut(s, key_mid))
        Charged_Labor__Non_Tax = sDecimal(Cut(s, key_mid))
        ' Account_Collected is the last field read, and any text left in s after it is ignored.
        Account_Collected = sDecimal(Cut(s, key_mid))
    End Sub
End Class
End Namespace
