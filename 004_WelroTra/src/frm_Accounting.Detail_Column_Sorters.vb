' Sorts call detail rows on the accounting form. Each comparer class orders boxed strucCallDetail
' records by a single field, ascending, returning 1, 0 or -1. Sort_Payment is the only comparer
' that first derives a value, taking one amount from several payment fields before comparing.
' Every Compare uses DirectCast on both arguments, so any object that is not a strucCallDetail
' raises InvalidCastException rather than being ordered. The file also declares a private column
' enumeration and two delegate signatures.
Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo
Imports System.Math

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members take integer values from zero in declaration order, for example Customer_Name = 0,
    ''' Invoice_Amount = 4 and Sub_Area = 27. Inserting or reordering a member shifts the value of
    ''' every member after it.
    ''' </summary>
    Private Enum Detail_Column
        Customer_Name
        PPDate
        Task
        Invoice_Number
        Invoice_Amount
        Account_Name
        TimeCode
        Base_Pay
        OOA
        HolHaz
        Tax
        Parts
        Labor
        Gross
        Status
        Tech
        Notes
        Call_Index
        Mileage
        Pay_Adjustment
        Tax_Area
        Surcharge
        Pay_Percent
        Location
        Auth_Adjustment
        Cost_of_Goods
        Auth_Adjustment_Labor
        Sub_Area
    End Enum
    Partial Public Class Sort_Payment
        Implements IComparer
        ''' <summary>
        ''' Reduces each record to one payment amount, then compares the two amounts as Doubles.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Both amounts start at 0. A record with no positive payment field keeps 0 and sorts
            ' with other unpaid or zero rows.
            Dim pay_x As Double
            Dim pay_y As Double

            ' The ElseIf chain takes the first positive field in the order Account, Cash, CC,
            ' Check and ignores the rest. A record with Cash 20 and Check 100 therefore sorts as
            ' 20.
            If DirectCast(x, strucCallDetail).Payment_Account > 0 Then
                pay_x = DirectCast(x, strucCallDetail).Payment_Account
            ElseIf DirectCast(x, strucCallDetail).Payment_Cash > 0 Then
                pay_x = DirectCast(x, strucCallDetail).Payment_Cash
            ElseIf DirectCast(x, strucCallDetail).Payment_CC > 0 Then
                pay_x = DirectCast(x, strucCallDetail).Payment_CC
            ElseIf DirectCast(x, strucCallDetail).Payment_Check > 0 Then
                pay_x = DirectCast(x, strucCallDetail).Payment_Check
            End If

            ' Same selection for the second record. For example, if x has Cash 50 and y has every
            ' field at 0, then pay_x is 50 and pay_y is 0, so Compare returns 1.
            If DirectCast(y, strucCallDetail).Payment_Account > 0 Then
                pay_y = DirectCast(y, strucCallDetail).Payment_Account
            ElseIf DirectCast(y, strucCallDetail).Payment_Cash > 0 Then
                pay_y = DirectCast(y, strucCallDetail).Payment_Cash
            ElseIf DirectCast(y, strucCallDetail).Payment_CC > 0 Then
                pay_y = DirectCast(y, strucCallDetail).Payment_CC
            ElseIf DirectCast(y, strucCallDetail).Payment_Check > 0 Then
                pay_y = DirectCast(y, strucCallDetail).Payment_Check
            End If

            ' Equal amounts return 0, so the relative order of tied rows is left to the sort
            ' routine that calls this comparer.
            If pay_x > pay_y Then
                Return 1
            ElseIf pay_x = pay_y Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' The remaining comparers all share one pattern. Each compares a single field with that field
    ''' type's own &gt; and = operators and gives ascending order. Reversing the sense means
    ''' swapping the 1 and -1 returns.
    ''' </summary>
    Public Class Sort_Account
        Implements IComparer
        ''' <summary>
        ''' A result of 1 means x belongs after y, and -1 means x belongs before y.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Account > DirectCast(y, strucCallDetail).Account Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Account = DirectCast(y, strucCallDetail).Account Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Public Class Sort_TC
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).TC > DirectCast(y, strucCallDetail).TC Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).TC = DirectCast(y, strucCallDetail).TC Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Sort_Pay reads the Pay field directly and does not use the payment selection that
    ''' Sort_Payment applies.
    ''' </summary>
    Public Class Sort_Pay
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Pay > DirectCast(y, strucCallDetail).Pay Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Pay = DirectCast(y, strucCallDetail).Pay Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Compares BasePay only, so two rows with equal base pay tie even when their other amounts
    ''' differ.
    ''' </summary>
    Public Class Sort_BasePay
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).BasePay > DirectCast(y, strucCallDetail).BasePay Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).BasePay = DirectCast(y, strucCallDetail).BasePay Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Public Class Sort_OOA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).OOA > DirectCast(y, strucCallDetail).OOA Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).OOA = DirectCast(y, strucCallDetail).OOA Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Public Class Sort_HolHaz
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).HolHaz > DirectCast(y, strucCallDetail).HolHaz Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).HolHaz = DirectCast(y, strucCallDetail).HolHaz Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Compares Tax as stored on the record.
    ''' </summary>
    Public Class Sort_Tax
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Tax > DirectCast(y, strucCallDetail).Tax Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Tax = DirectCast(y, strucCallDetail).Tax Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Public Class Sort_Parts
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Parts > DirectCast(y, strucCallDetail).Parts Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Parts = DirectCast(y, strucCallDetail).Parts Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Public Class Sort_Labor
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Labor > DirectCast(y, strucCallDetail).Labor Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Labor = DirectCast(y, strucCallDetail).Labor Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Orders rows by the Status field's own comparison, not by any display text.
    ''' </summary>
    Public Class Sort_Status
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Status > DirectCast(y, strucCallDetail).Status Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Status = DirectCast(y, strucCallDetail).Status Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Notes is compared with the VB &gt; and = operators on the field as stored. Records with
    ''' equal Notes return 0.
    ''' </summary>
    Public Class Sort_Notes
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If DirectCast(x, strucCallDetail).Notes > DirectCast(y, strucCallDetail).Notes Then
                Return 1
            ElseIf DirectCast(x, strucCallDetail).Notes = DirectCast(y, strucCallDetail).Notes Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class

    ''' <summary>
    ''' Delegate signature for a Sub that takes one Integer. An instance can wrap any method with
    ''' that single ByVal Integer parameter.
    ''' </summary>
    Private Delegate Sub Refresh_WO__Auth_Adj__Del(ByVal i As Integer)
    ''' <summary>
    ''' Delegate signature for a Sub that receives one WCF_Engine.Request_Details value.
    ''' </summary>
    Private Delegate Sub WCF_Data_Arrived__Delegate(ByVal r As WCF_Engine.Request_Details)
End Class
