''' <summary>
''' Holds program-wide data for accounts and calls: a Public array of account records, three Public
''' arrays of call-detail records, and enums for fax kinds and call status. Because the arrays are
''' Public module fields, all code in the program reads and replaces the same instances. Each call
''' record stores its status as a number, and its Get_Status method turns that number into text.
''' </summary>
Module mod_BRAVEBEX

    ''' <summary>
    ''' This array and the call arrays below each start with one default element at index 0.
    ''' </summary>
    Public BRAVEBEXAccounts(0) As strucBRAVEBEXAccounts
    ''' <summary>
    ''' As a Structure this is a value type, so editing an element copied out of BRAVEBEXAccounts
    ''' leaves the array unchanged until the copy is assigned back.
    ''' </summary>
    Structure strucBRAVEBEXAccounts
        Dim AutoID As Long
        Dim Company_Name As String
        Dim Contact_Name As String
        Dim Address As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim ZipCode As String

        Dim Contact_Number As String
        Dim Contact_Fax As String
        Dim Contact_Mobile As String

        ''' <summary>
        ''' These amounts are Double, so sums of them can carry binary rounding; CoverageRange below
        ''' is the record's only Single.
        ''' </summary>
        Dim LS_Keeps__Service As Double
        Dim LS_Keeps__Per_KeyHole As Double
        Dim Quote__Service As Double
        Dim Quote__Per_KeyHole As Double
        Dim LS_Percent As Double
        Dim Notes As String

        Dim Email As String
        Dim TimeCode As Integer
        Dim Settings As String

        Dim CoverageRange As Single
    End Structure
    ''' <summary>
    ''' No values are given, so they follow declaration order: Call_Detail is 0, Reminder 1,
    ''' Cancellation 2, Payment_Invoice 3; inserting or reordering members changes these numbers.
    ''' </summary>
    Enum BRAVEBEX_Fax_Types
        Call_Detail
        Reminder
        Cancellation
        Payment_Invoice
    End Enum
    ''' <summary>
    ''' The numbers are explicit and not in declaration order. Live is 0, so a default
    ''' strucBRAVEBEXCallDetail has Statue Live.
    ''' </summary>
    Enum BRAVEBEX_Status_Types
        ''' <summary>
        ''' Each number is explicit, so reordering members keeps their values, but changing a number
        ''' changes the meaning of any Statue already holding it.
        ''' </summary>
        Completed = 1
        Quote = 10
        Lead = 7
        Live = 0
        Cancelled = 5
        Junk = 20
        NoPro = 21
        ProFound = 22
    End Enum
    Structure strucBRAVEBEXCallDetail
        Dim UID As Long
        Dim PID As Long
        Dim Provider_Point As Integer
        Dim Cus_Name As String
        Dim Cus_PhoneA As String
        Dim Cus_PhoneB As String
        Dim Cus_Address As String
        Dim Cus_State As String
        Dim Cus_ZipCode As String
        Dim Cus_City As String
        Dim Cus_Email As String
        ''' <summary>
        ''' An enum field can hold any Integer, not just the listed values, which is why Get_Status
        ''' needs its Case Else.
        ''' </summary>
        Dim Statue As BRAVEBEX_Status_Types
        Dim Extra_Info As String
        Dim Billing_Status As String
        ''' <summary>
        ''' Owed and Paid are text while the Q_ and LS_ amounts are Double, so arithmetic on them
        ''' needs a conversion first.
        ''' </summary>
        Dim Owed As String
        Dim Paid As String

        Dim DT_Stamp As Date
        Dim Scheduled_Time As Date
        Dim Call_Source As String
        Dim Call_Source_Extra As String
        Dim Logged_Notes As String
        Dim Scheduled_Range As Integer

        Dim CusQ_Ser As Double
        Dim CusQ_PKhl As Double

        Dim Q_Ser As Double
        Dim Q_PKhl As Double
        Dim Q_Other As Double
        Dim Q_Tax As Double
        Dim Q_Parts As Double

        Dim LS_Ser As Double
        Dim LS_PKhl As Double
        Dim LS_Percent As Double

        Dim LS_Fee_Ser As Double
        Dim LS_Fee_PKhl As Double
        Dim LS_Fee_Other As Double
        Dim LS_Fee_Parts As Double

        Dim Ded_Ser As Double
        Dim Ded_Pkhl As Double
        Dim Keyhole_Count As Integer

        Dim Dispatched_By As String
        Dim CC_Last4Digits As String
        Dim CC_Approval As String

        Dim Service_Requested As String
        Dim Call_Notes As String

        Dim Item_Name As String
        Dim Item_Bought As String
        Dim Item_Sold As String

        Dim Ship_To As String

        Dim DT_Complete As Date

        ''' <summary>
        ''' Returns the status name as text. Any number not listed in BRAVEBEX_Status_Types, such as 2,
        ''' gives "UK".
        ''' </summary>
        Public Function Get_Status() As String
            ' Each case matches one distinct value, so case order does not matter; for example
            ' Statue 7 returns "Lead" and 21 returns "NoPro".
            Select Case Statue
                Case BRAVEBEX_Status_Types.Cancelled
                    Return "Cancelled"
                Case BRAVEBEX_Status_Types.Completed
                    Return "Completed"
                Case BRAVEBEX_Status_Types.Junk
                    Return "Junk"
                Case BRAVEBEX_Status_Types.Lead
                    Return "Lead"
                Case BRAVEBEX_Status_Types.Live
                    Return "Live"
                Case BRAVEBEX_Status_Types.NoPro
                    Return "NoPro"
                Case BRAVEBEX_Status_Types.ProFound
                    Return "ProFound"
                Case BRAVEBEX_Status_Types.Quote
                    Return "Quote"
                Case Else
                    Return "UK"
            End Select
        End Function
    End Structure

    ''' <summary>
    ''' The default element in each array has Statue Live, empty strings and zero amounts.
    ''' </summary>
    Public BRAVEBEX_Call_Search(0) As strucBRAVEBEXCallDetail
    Public BRAVEBEX_Call_Lead(0) As strucBRAVEBEXCallDetail
    ''' <summary>
    ''' Each array is declared with upper bound 0 and holds one element until resized; the three are
    ''' separate, so an element placed in one is not seen in the others.
    ''' </summary>
    Public BRAVEBEX_Call_Live(0) As strucBRAVEBEXCallDetail

End Module
