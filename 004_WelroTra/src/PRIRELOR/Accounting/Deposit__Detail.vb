Option Strict On
Option Explicit On

Imports WelroTra.PRIRELOR.Accounting
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json
Imports System.Web

Namespace PRIRELOR.Accounting

    Public Class Deposit__Detail
        Public Auto_Num As Long
        Public DateTime_Entered As Date
        Public Pay_Period As Date
        Public Action_Type As Action_Types
        Public Amount_Cash As Decimal
        Public Entered_By As String
        Public Confirmed_By As String
        Public Confirmed_On As Date
        Public Tech_ID As String
        Public Comments As String
        Public Img_ID As String
        Public Img_List As String
        Public GMT_Stamp As Date

        ''' <summary>
        ''' The numeric values are written into the packed text, so changing them changes the
        ''' meaning of stored records.
        ''' </summary>
        Enum Action_Types
            Deposit = 1
            Deposit_Unconfirmed = 2
            Expense = 3
            Expense_UnConfirmed = 4
        End Enum

        ''' <summary>
        ''' Key_Mid separates every field in the packed text and also follows the last field;
        ''' Key_Znd marks the end of the whole record.
        ''' </summary>
        Const Key_Mid As String = "hg95ks"
        Const Key_Znd As String = "juAfj4"
        Public Function Compile() As String
            Return "" & CStr(Auto_Num) & Key_Mid &
                               Date_TS.SDT(DateTime_Entered) & Key_Mid &
                               Date_TS.SDT(Pay_Period) & Key_Mid &
                               CInt(Action_Type) & Key_Mid &
                               Amount_Cash & Key_Mid &
                               Entered_By & Key_Mid &
                               Confirmed_By & Key_Mid &
                               Date_TS.SDT(Confirmed_On) & Key_Mid &
                               Tech_ID & Key_Mid &
                               Comments & Key_Mid &
                               Img_ID & Key_Mid &
                               Img_List & Key_Mid &
                               Date_TS.SDT(GMT_Stamp) & Key_Mid & Key_Znd

        End Function

        ''' <summary>
        ''' sBlock is passed ByRef into Cut, so the caller's string can be changed by this call. The
        ''' text is first cut at Key_Znd into sTemp, and each field is then cut from sTemp at
        ''' Key_Mid, in the order Compile wrote them.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)

            Dim sTemp As String = Cut(sBlock, Key_Znd)

            Auto_Num = sLong(Cut(sTemp, Key_Mid))
            DateTime_Entered = Date_TS.set_SDT(Cut(sTemp, Key_Mid))
            Pay_Period = Date_TS.set_SDT(Cut(sTemp, Key_Mid))
            ' A number outside the enum is kept as is, and the title and ID methods then return it
            ' as digits.
            Action_Type = CType(sInt(Cut(sTemp, Key_Mid)), Action_Types)
            Amount_Cash = sDecimal(Cut(sTemp, Key_Mid))
            Entered_By = Cut(sTemp, Key_Mid)
            Confirmed_By = Cut(sTemp, Key_Mid)
            Confirmed_On = Date_TS.set_SDT(Cut(sTemp, Key_Mid))
            Tech_ID = Cut(sTemp, Key_Mid)
            Comments = Cut(sTemp, Key_Mid)
            Img_ID = Cut(sTemp, Key_Mid)
            Img_List = Cut(sTemp, Key_Mid)
            GMT_Stamp = Date_TS.set_SDT(Cut(sTemp, Key_Mid))

        End Sub
        ''' <summary>
        ''' The confirmed and unconfirmed states share one title, so the title alone does not show
        ''' whether an entry was confirmed.
        ''' </summary>
        Friend Function get_Action_Title() As String

            Select Case Action_Type
                Case Action_Types.Deposit, Action_Types.Deposit_Unconfirmed
                    Return "Deposit"
                Case Action_Types.Expense, Action_Types.Expense_UnConfirmed
                    Return "Expense"
                Case Else
                    Return Action_Type.ToString
            End Select


        End Function
        ''' <summary>
        ''' Returns the value of the confirmed type as text, "1" or "3", for both the confirmed and
        ''' unconfirmed state.
        ''' </summary>
        Friend Function get_Unconfirmed_ID() As String

            Select Case Action_Type
                Case Action_Types.Deposit, Action_Types.Deposit_Unconfirmed
                    Return "1"
                Case Action_Types.Expense, Action_Types.Expense_UnConfirmed
                    Return "3"
                Case Else
                    Return Action_Type.ToString
            End Select

        End Function
        ''' <summary>
        ''' Gives the same result as get_Unconfirmed_ID by forwarding the call.
        ''' </summary>
        Friend Function Unconfirmed_ID() As String
            Return get_Unconfirmed_ID()
        End Function
        ''' <summary>
        ''' This test is true for both deposit states, and is_Expense works the same way for
        ''' expenses. A stored number outside the enum makes both tests return False.
        ''' </summary>
        Friend Function is_Deposit() As Boolean
            If Action_Type = Action_Types.Deposit Or Action_Type = Action_Types.Deposit_Unconfirmed Then Return True
            Return False
        End Function
        Friend Function is_Expense() As Boolean
            If Action_Type = Action_Types.Expense Or Action_Type = Action_Types.Expense_UnConfirmed Then Return True
            Return False
        End Function

        ''' <summary>
        ''' Img_List holds image IDs separated by "*".
        ''' </summary>
        Friend Function get_First_Image() As String
            Return Peek(Img_List, "*")
        End Function

    End Class

End Namespace
